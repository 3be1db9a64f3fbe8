Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensajeAplicarNotaCredito() As Label
        Dim ctrl As New Label()
        lblMensajeAplicarNotaCredito = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensajeAplicarNotaCredito"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.ForeColor = Global.System.Drawing.Color.Red
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 54196, 185, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control283() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf &
            New String(ControlChars.Tab, 11) & "</tr>" & New String(ControlChars.Tab, 11) & vbCrLf &
            New String(ControlChars.Tab, 10) & "</TABLE>" & vbCrLf &
            New String(ControlChars.Tab, 9) & "</td>" & vbCrLf &
            New String(ControlChars.Tab, 8) & "</tr>" & vbCrLf &
            New String(ControlChars.Tab, 7) & "</TABLE>" & vbCrLf &
            "                        </td>" & vbCrLf &
            "                    </tr>" & vbCrLf &
            "                    <tr>" & vbCrLf &
            "                        <td align=""center"">" & vbCrLf &
            "                            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 54381, 311, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnCancelarAplicar() As Button
        Dim ctrl As New Button()
        btnCancelarAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnCancelarAplicar"
        ctrl.Text = "CANCELAR"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 54692, 201, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control284() As LiteralControl
        Dim literal As New LiteralControl("&nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 54893, 36, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnAplicarNotaCredito() As Button
        Dim ctrl As New Button()
        btnAplicarNotaCredito = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnAplicarNotaCredito"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "APLICAR NOTA CREDITO"
        ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 54929, 182, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control285() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        </td>" & vbCrLf &
            "                    </tr>" & vbCrLf &
            "                </table>                    " & vbCrLf &
            "                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55111, 122, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlpnlAplicarNotaCredito() As Panel
        Dim ctrl As New Panel()
        pnlAplicarNotaCredito = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "pnlAplicarNotaCredito"
        ctrl.Visible = False
        Dim firstLiteral As LiteralControl = __BuildControl__control165()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(firstLiteral)
        parser.AddParsedSubObject(__BuildControllblNumNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control166())
        parser.AddParsedSubObject(__BuildControllblNumSerieNC())
        parser.AddParsedSubObject(__BuildControl__control167())
        parser.AddParsedSubObject(__BuildControlLabel6())
        parser.AddParsedSubObject(__BuildControl__control168())
        parser.AddParsedSubObject(__BuildControllblRazonSocialAplicar())
        parser.AddParsedSubObject(__BuildControl__control169())
        parser.AddParsedSubObject(__BuildControlLabel16())
        parser.AddParsedSubObject(__BuildControl__control170())
        parser.AddParsedSubObject(__BuildControllblDireccionAplicar())
        parser.AddParsedSubObject(__BuildControl__control171())
        parser.AddParsedSubObject(__BuildControlLabel18())
        parser.AddParsedSubObject(__BuildControl__control172())
        parser.AddParsedSubObject(__BuildControllblColoniaAplicar())
        parser.AddParsedSubObject(__BuildControl__control173())
        parser.AddParsedSubObject(__BuildControlLabel20())
        parser.AddParsedSubObject(__BuildControl__control174())
        parser.AddParsedSubObject(__BuildControllblCiudadAplicar())
        parser.AddParsedSubObject(__BuildControl__control175())
        parser.AddParsedSubObject(__BuildControlLabel22())
        parser.AddParsedSubObject(__BuildControl__control176())
        parser.AddParsedSubObject(__BuildControllblRFCAplicar())
        parser.AddParsedSubObject(__BuildControl__control177())
        parser.AddParsedSubObject(__BuildControlLabel25())
        parser.AddParsedSubObject(__BuildControl__control178())
        parser.AddParsedSubObject(__BuildControllblFacturaAplicar())
        parser.AddParsedSubObject(__BuildControl__control179())
        parser.AddParsedSubObject(__BuildControlLabel27())
        parser.AddParsedSubObject(__BuildControl__control180())
        parser.AddParsedSubObject(__BuildControllblNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control181())
        parser.AddParsedSubObject(__BuildControlLabel34())
        parser.AddParsedSubObject(__BuildControl__control182())
        parser.AddParsedSubObject(__BuildControllblMontoAdeudoAplicar())
        parser.AddParsedSubObject(__BuildControl__control183())
        parser.AddParsedSubObject(__BuildControlLabel36())
        parser.AddParsedSubObject(__BuildControl__control184())
        parser.AddParsedSubObject(__BuildControllblMontoNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control185())
        parser.AddParsedSubObject(__BuildControlLabel37())
        parser.AddParsedSubObject(__BuildControl__control186())
        parser.AddParsedSubObject(__BuildControllblMontoAplicar())
        parser.AddParsedSubObject(__BuildControl__control187())
        parser.AddParsedSubObject(__BuildControldgDatosFacturaAplicar())
        parser.AddParsedSubObject(__BuildControl__control254())
        parser.AddParsedSubObject(__BuildControlTextBox2())
        parser.AddParsedSubObject(__BuildControl__control255())
        parser.AddParsedSubObject(__BuildControlTextBox3())
        parser.AddParsedSubObject(__BuildControl__control256())
        parser.AddParsedSubObject(__BuildControlTextBox4())
        parser.AddParsedSubObject(__BuildControl__control257())
        parser.AddParsedSubObject(__BuildControldgDatosTotalesAplicar())
        parser.AddParsedSubObject(__BuildControl__control282())
        parser.AddParsedSubObject(__BuildControllblMensajeAplicarNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control283())
        parser.AddParsedSubObject(__BuildControlbtnCancelarAplicar())
        parser.AddParsedSubObject(__BuildControl__control284())
        parser.AddParsedSubObject(__BuildControlbtnAplicarNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control285())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32947, 22298, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control286() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "</div></div>" & vbCrLf &
            "<div class=""TabbedPanelsContent"">" & vbCrLf)
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55245, 51, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control287() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                    <table style=""width:782px;border-width:0px;""> " & vbCrLf &
            "                        <tr>" & vbCrLf &
            "                            <td style=""width:50%"" colspan=""2"" align=""center"">" & vbCrLf &
            "                                &nbsp;</td>" & vbCrLf &
            "                        </tr>" & vbCrLf &
            "                         <tr>" & vbCrLf &
            "                            <td align=""right"">" & vbCrLf &
            "                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55350, 366, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel4() As Label
        Dim ctrl As New Label()
        Label4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label4"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "No. Nota Credito"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 55716, 151, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control288() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                             </td>" & vbCrLf &
            "                            <td>" & vbCrLf &
            "                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55867, 104, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNumNotaCreditoECancelar() As TextBox
        Dim ctrl As New TextBox()
        txtNumNotaCreditoECancelar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtNumNotaCreditoECancelar"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Width = New Unit(160.0, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 55971, 165, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control289() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                             </td>" & vbCrLf &
            "                        </tr>" & vbCrLf &
            "                        <tr>" & vbCrLf &
            "                            <td align=""right"">" & vbCrLf &
            "                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 56136, 179, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel5() As Label
        Dim ctrl As New Label()
        Label5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label5"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Serie Electronica"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 56315, 152, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control290() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                             </td>" & vbCrLf &
            "                            <td>" & vbCrLf &
            "                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 56467, 104, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddSerieNCECancelar() As DropDownList
        Dim ctrl As New DropDownList()
        ddSerieNCECancelar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddSerieNCECancelar"
        ctrl.DataTextField = "SerieBF"
        ctrl.DataValueField = "NumSerieNC"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Width = New Unit(120.0, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 56571, 291, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control291() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf &
            "                        </tr>" & vbCrLf &
            "                        <tr>" & vbCrLf &
            "                            <td align=""center"" colspan=""2"">" & vbCrLf &
            "                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 56862, 191, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensajeCancelar() As Label
        Dim ctrl As New Label()
        lblMensajeCancelar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensajeCancelar"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 57053, 139, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control292() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf &
            "                        </tr>" & vbCrLf &
            "                        <tr>" & vbCrLf &
            "                                <td colspan=""2"" align=""center"">" & vbCrLf &
            "                                &nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 57192, 201, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnBuscarNotaCredito() As Button
        Dim ctrl As New Button()
        btnBuscarNotaCredito = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnBuscarNotaCredito"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Buscar Nota Credito >>"
        ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 57393, 235, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control293() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                </td>" & vbCrLf &
            "                        </tr>" & vbCrLf &
            "                    </table>" & vbCrLf &
            "                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 57628, 118, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlpnlBusquedaNotaCredito() As Panel
        Dim ctrl As New Panel()
        pnlBusquedaNotaCredito = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "pnlBusquedaNotaCredito"
        Dim firstLiteral As LiteralControl = __BuildControl__control287()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(firstLiteral)
        parser.AddParsedSubObject(__BuildControlLabel4())
        parser.AddParsedSubObject(__BuildControl__control288())
        parser.AddParsedSubObject(__BuildControltxtNumNotaCreditoECancelar())
        parser.AddParsedSubObject(__BuildControl__control289())
        parser.AddParsedSubObject(__BuildControlLabel5())
        parser.AddParsedSubObject(__BuildControl__control290())
        parser.AddParsedSubObject(__BuildControlddSerieNCECancelar())
        parser.AddParsedSubObject(__BuildControl__control291())
        parser.AddParsedSubObject(__BuildControllblMensajeCancelar())
        parser.AddParsedSubObject(__BuildControl__control292())
        parser.AddParsedSubObject(__BuildControlbtnBuscarNotaCredito())
        parser.AddParsedSubObject(__BuildControl__control293())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 55296, 2462, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control294() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 57758, 18, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control295() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                <table width=""100%"">" & vbCrLf &
            "                    <tr>" & vbCrLf &
            "                        <td>" & vbCrLf &
            "                        <table class=""TablaSecAzul"" width=""100%"">" & vbCrLf &
            New String(ControlChars.Tab, 8) & "<tr bgColor=""#000099"">" & vbCrLf &
            New String(ControlChars.Tab, 9) & "<td>Nota Credito ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 57839, 221, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel17() As Label
        Dim ctrl As New Label()
        Label17 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label17"
        ctrl.Font.Bold = True
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 58060, 69, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control296() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & New String(ControlChars.Tab, 9) & "            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 58129, 23, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel19() As Label
        Dim ctrl As New Label()
        Label19 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label19"
        ctrl.Font.Bold = True
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 58152, 84, False})
        Return ctrl
    End Function

End Class
End Namespace
