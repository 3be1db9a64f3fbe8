Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class autofactura_aspx
    Inherits Global.autofactura

    <DebuggerNonUserCode()>
    Private Function __BuildControlpnlNumMov() As Panel
        Dim __ctrl As New Panel()
        Me.pnlNumMov = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "pnlNumMov"
        __ctrl.DefaultButton = "btnAgregarTicket"
        Dim literal19 As LiteralControl = Me.__BuildControl__control19()
        Dim numMovBox As TextBox
        Dim literal20 As LiteralControl
        Dim addTicketButton As Button
        Dim literal21 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal19)
        numMovBox = Me.__BuildControltxtNumMov()
        parser.AddParsedSubObject(numMovBox)
        literal20 = Me.__BuildControl__control20()
        parser.AddParsedSubObject(literal20)
        addTicketButton = Me.__BuildControlbtnAgregarTicket()
        parser.AddParsedSubObject(addTicketButton)
        literal21 = Me.__BuildControl__control21()
        parser.AddParsedSubObject(literal21)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9131, 685, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td rowspan=""4"">&nbsp;</td>" & vbCrLf & "                                                                <td rowspan=""4"" valign=""top"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9816, 329, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRFVNumFacturaE2() As RequiredFieldValidator
        Dim __ctrl As New RequiredFieldValidator()
        Me.RFVNumFacturaE2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RFVNumFacturaE2"
        __ctrl.ControlToValidate = "txtNumMov"
        __ctrl.ErrorMessage = "*"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10145, 213, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10358, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRFVNumMov0() As RangeValidator
        Dim __ctrl As New RangeValidator()
        Me.RFVNumMov0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RFVNumMov0"
        __ctrl.ControlToValidate = "txtNumMov"
        __ctrl.ErrorMessage = "ERROR EN FOLIO. Ejemplo 12458"
        __ctrl.MaximumValue = "99999999"
        __ctrl.MinimumValue = "1"
        __ctrl.Type = ValidationDataType.Integer
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10428, 349, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td rowspan=""4"" valign=""top"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10777, 236, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblFoliosAgregados() As Label
        Dim __ctrl As New Label()
        Me.lblFoliosAgregados = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblFoliosAgregados"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11013, 78, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td align=""right"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11091, 358, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCodigoTicket() As Label
        Dim __ctrl As New Label()
        Me.lblCodigoTicket = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblCodigoTicket"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.Text = "Codigo Ticket"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11449, 208, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""left"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11657, 224, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCodigoTicket() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCodigoTicket = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCodigoTicket"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.Width = New Unit(100.0R, UnitType.Pixel)
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11881, 205, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td align=""center"" colspan=""2"">&nbsp;</td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td align=""center"" colspan=""5"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12086, 612, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 0, 153)
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.ForeColor = System.Drawing.Color.White
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As BoundColumn
        Dim __ctrl As New BoundColumn()
        __ctrl.DataField = "Volumen"
        __ctrl.DataFormatString = "{0:n}"
        __ctrl.HeaderText = "Cantidad"
        Me.__BuildControl__control32(__ctrl.HeaderStyle)
        Me.__BuildControl__control33(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(60.0R, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As BoundColumn
        Dim __ctrl As New BoundColumn()
        __ctrl.DataField = "Descripcion"
        __ctrl.HeaderText = "Descripcion"
        Me.__BuildControl__control35(__ctrl.HeaderStyle)
        Me.__BuildControl__control36(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(10.0R, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As BoundColumn
        Dim __ctrl As New BoundColumn()
        __ctrl.DataField = "PrecioDesglosado"
        __ctrl.DataFormatString = "{0:c}"
        __ctrl.HeaderText = "Precio"
        Me.__BuildControl__control38(__ctrl.HeaderStyle)
        Me.__BuildControl__control39(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As BoundColumn
        Dim __ctrl As New BoundColumn()
        __ctrl.DataField = "MontoDesglosado"
        __ctrl.DataFormatString = "{0:c}"
        __ctrl.HeaderText = "Monto"
        Me.__BuildControl__control41(__ctrl.HeaderStyle)
        Me.__BuildControl__control42(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As DataGridColumnCollection)
        Dim quantityColumn As BoundColumn = Me.__BuildControl__control31()
        __ctrl.Add(quantityColumn)
        Dim descriptionColumn As BoundColumn = Me.__BuildControl__control34()
        __ctrl.Add(descriptionColumn)
        Dim priceColumn As BoundColumn = Me.__BuildControl__control37()
        __ctrl.Add(priceColumn)
        Dim amountColumn As BoundColumn = Me.__BuildControl__control40()
        __ctrl.Add(amountColumn)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDatosFactura() As DataGrid
        Dim __ctrl As New DataGrid()
        Me.DatosFactura = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DatosFactura"
        __ctrl.AutoGenerateColumns = False
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.ShowFooter = True
        __ctrl.Width = New Unit(95.0R, UnitType.Percentage)
        Me.__BuildControl__control28(__ctrl.ItemStyle)
        Me.__BuildControl__control29(__ctrl.HeaderStyle)
        Me.__BuildControl__control30(__ctrl.Columns)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12698, 2924, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15622, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDatosFacturaAux() As DataGrid
        Dim __ctrl As New DataGrid()
        Me.DatosFacturaAux = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DatosFacturaAux"
        __ctrl.Visible = False
        CType(__ctrl, IAttributeAccessor).SetAttribute("DESIGNTIMEDRAGDROP", "278")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15692, 106, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                        </table>" & vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td colspan=""2"">" & vbCrLf & "                                                        <table>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15798, 713, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel3() As Label
        Dim __ctrl As New Label()
        Me.Label3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label3"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.Text = "Forma de Pago"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16511, 110, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16621, 145, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddFormaPago() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddFormaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddFormaPago"
        __ctrl.DataTextField = "Descripcion"
        __ctrl.DataValueField = "TipoPago"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.AutoPostBack = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16766, 182, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16948, 145, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As LiteralControl
        Dim __ctrl As New LiteralControl("No. Cuenta Pago")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17193, 15, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNumCtaPago() As Label
        Dim __ctrl As New Label()
        Me.lblNumCtaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblNumCtaPago"
        __ctrl.Visible = False
        Dim captionLiteral As LiteralControl
        Dim parser As IParserAccessor
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        captionLiteral = Me.__BuildControl__control47()
        parser = __ctrl
        parser.AddParsedSubObject(captionLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17093, 127, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17220, 145, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNumCtaPago() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtNumCtaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtNumCtaPago"
        __ctrl.Visible = False
        __ctrl.Columns = 2
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17365, 128, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td colspan=""4"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17493, 290, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkEnviarCorreo() As CheckBox
        Dim __ctrl As New CheckBox()
        Me.chkEnviarCorreo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "chkEnviarCorreo"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.Text = "Enviar Correo a "
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17783, 188, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17971, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblEmail() As Label
        Dim __ctrl As New Label()
        Me.lblEmail = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblEmail"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18041, 91, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                        </table>" & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""right"" colspan=""2"">" & vbCrLf & "                                                        <table class=""TablaAngosta"" id=""Table6"">" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18132, 651, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel4() As Label
        Dim __ctrl As New Label()
        Me.Label4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label4"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.Text = "Subtotal"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18783, 178, False})
        Return __ctrl
    End Function

End Class
End Namespace
