Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddSerieNCE() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddSerieNCE = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddSerieNCE"
        ctrl.DataTextField = "SerieBF"
        ctrl.DataValueField = "NumSerieNC"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Width = New Unit(120.0R, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31750, 283, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control161() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""center"" colspan=""2"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32033, 191, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMensajeAplicar() As Label
        Dim ctrl As New Label()
        Me.lblMensajeAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensajeAplicar"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32224, 138, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control162() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                                <td colspan=""2"" align=""center"">" & vbCrLf & "                                &nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32362, 201, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnBuscarFacturaAplicar() As Button
        Dim ctrl As New Button()
        Me.btnBuscarFacturaAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnBuscarFacturaAplicar"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Aplicar >>"
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32563, 236, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control163() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32799, 118, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlpnlBusquedaFacturaAplicar() As Panel
        Dim ctrl As New Panel()
        Me.pnlBusquedaFacturaAplicar = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "pnlBusquedaFacturaAplicar"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control151())
        parser.AddParsedSubObject(Me.__BuildControllblMensaje7())
        parser.AddParsedSubObject(Me.__BuildControl__control152())
        parser.AddParsedSubObject(Me.__BuildControltxtNumFacturaEAplicar())
        parser.AddParsedSubObject(Me.__BuildControl__control153())
        parser.AddParsedSubObject(Me.__BuildControlRFVNumFacturaE0())
        parser.AddParsedSubObject(Me.__BuildControl__control154())
        parser.AddParsedSubObject(Me.__BuildControllblMensaje8())
        parser.AddParsedSubObject(Me.__BuildControl__control155())
        parser.AddParsedSubObject(Me.__BuildControlddSerieEAplicar())
        parser.AddParsedSubObject(Me.__BuildControl__control156())
        parser.AddParsedSubObject(Me.__BuildControllblMensaje9())
        parser.AddParsedSubObject(Me.__BuildControl__control157())
        parser.AddParsedSubObject(Me.__BuildControltxtNumNotaCreditoE())
        parser.AddParsedSubObject(Me.__BuildControl__control158())
        parser.AddParsedSubObject(Me.__BuildControlRFVNumFacturaE2())
        parser.AddParsedSubObject(Me.__BuildControl__control159())
        parser.AddParsedSubObject(Me.__BuildControllblMensaje10())
        parser.AddParsedSubObject(Me.__BuildControl__control160())
        parser.AddParsedSubObject(Me.__BuildControlddSerieNCE())
        parser.AddParsedSubObject(Me.__BuildControl__control161())
        parser.AddParsedSubObject(Me.__BuildControllblMensajeAplicar())
        parser.AddParsedSubObject(Me.__BuildControl__control162())
        parser.AddParsedSubObject(Me.__BuildControlbtnBuscarFacturaAplicar())
        parser.AddParsedSubObject(Me.__BuildControl__control163())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28670, 4259, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control164() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32929, 18, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control165() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                <table width=""100%"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td>" & vbCrLf & "                        <table class=""TablaSecAzul"" width=""100%"">" & vbCrLf & StrDup(8, vbTab) & "<tr bgColor=""#000099"">" & vbCrLf & StrDup(9, vbTab) & "<td>Factura ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33016, 216, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblNumNotaCredito() As Label
        Dim ctrl As New Label()
        Me.lblNumNotaCredito = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNumNotaCredito"
        ctrl.Font.Bold = True
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33232, 79, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control166() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & StrDup(9, vbTab) & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33311, 23, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblNumSerieNC() As Label
        Dim ctrl As New Label()
        Me.lblNumSerieNC = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNumSerieNC"
        ctrl.Font.Bold = True
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33334, 90, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control167() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & StrDup(8, vbTab) & "</tr>" & vbCrLf & StrDup(8, vbTab) & "<tr>" & vbCrLf & StrDup(9, vbTab) & "<td>" & vbCrLf & StrDup(10, vbTab) & "<table class=""TablaAncha"" width=""100%"">" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & "                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33424, 227, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel6() As Label
        Dim ctrl As New Label()
        Me.Label6 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label6"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Razón Social"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33651, 168, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control168() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(12, vbTab) & "<td colspan=""2"">" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33819, 100, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblRazonSocialAplicar() As Label
        Dim ctrl As New Label()
        Me.lblRazonSocialAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblRazonSocialAplicar"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33919, 180, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control169() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab) & "&nbsp;</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34099, 102, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel16() As Label
        Dim ctrl As New Label()
        Me.Label16 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label16"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Direccion"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34201, 166, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control170() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(12, vbTab) & "<td colspan=""3"">" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34367, 100, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblDireccionAplicar() As Label
        Dim ctrl As New Label()
        Me.lblDireccionAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblDireccionAplicar"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34467, 178, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control171() As LiteralControl
        Dim ctrl As New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34645, 6, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel18() As Label
        Dim ctrl As New Label()
        Me.Label18 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label18"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Colonia"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34651, 164, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control172() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    &nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34815, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblColoniaAplicar() As Label
        Dim ctrl As New Label()
        Me.lblColoniaAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblColoniaAplicar"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34875, 176, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control173() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35051, 108, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel20() As Label
        Dim ctrl As New Label()
        Me.Label20 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label20"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Poblacion"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35159, 166, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control174() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35325, 88, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblCiudadAplicar() As Label
        Dim ctrl As New Label()
        Me.lblCiudadAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCiudadAplicar"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35413, 175, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control175() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35588, 23, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel22() As Label
        Dim ctrl As New Label()
        Me.Label22 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label22"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "RFC"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35611, 160, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control176() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35771, 88, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblRFCAplicar() As Label
        Dim ctrl As New Label()
        Me.lblRFCAplicar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblRFCAplicar"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35859, 172, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control177() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td colspan=""4""><hr /></td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36031, 140, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel25() As Label
        Dim ctrl As New Label()
        Me.Label25 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label25"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Factura:"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36171, 165, False})
        Return ctrl
    End Function
End Class
End Namespace
