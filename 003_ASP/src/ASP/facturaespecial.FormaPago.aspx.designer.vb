Namespace ASP
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    '''<summary>
    '''__BuildControl__control205 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control205(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        
        __parser.AddParsedSubObject(Me.__BuildControl__control206())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control207())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control208())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control209())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control210())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control211())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control212())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control213())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control214())
        
    End Sub
    
    '''<summary>
    '''__BuildControl__control215 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control215(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub
    
    '''<summary>
    '''__BuildControl__control204 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control204() As System.Web.UI.WebControls.TemplateColumn
        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control205)
        Me.__BuildControl__control215(__ctrl.ItemStyle)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control197 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control197(ByVal __ctrl As System.Web.UI.WebControls.DataGridColumnCollection)
        Dim tgc As System.Web.UI.WebControls.TemplateColumn
        tgc = Me.__BuildControl__control198()
        __ctrl.Add(tgc)
        tgc = Me.__BuildControl__control204()
        __ctrl.Add(tgc)
    End Sub
    
    '''<summary>
    '''__BuildControlDatosTotales control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control DatosTotales.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlDatosTotales() As System.Web.UI.WebControls.DataGrid
        Dim __ctrl As New System.Web.UI.WebControls.DataGrid
        Me.DatosTotales = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DatosTotales"
        __ctrl.AutoGenerateColumns = False
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.CellPadding = 4
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ShowHeader = False
        Me.__BuildControl__control192(__ctrl.FooterStyle)
        Me.__BuildControl__control193(__ctrl.SelectedItemStyle)
        Me.__BuildControl__control194(__ctrl.PagerStyle)
        Me.__BuildControl__control195(__ctrl.ItemStyle)
        Me.__BuildControl__control196(__ctrl.HeaderStyle)
        Me.__BuildControl__control197(__ctrl.Columns)
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 28723, 4015, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control216 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control216() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(49) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & Space(4) & "<td colspan=""4"" align=""LEFT"">" & vbCrLf & Space(52))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 32738, 191, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlchkEnviarCorreo control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control chkEnviarCorreo.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkEnviarCorreo() As System.Web.UI.WebControls.CheckBox
        Dim __ctrl As New System.Web.UI.WebControls.CheckBox
        Me.chkEnviarCorreo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "chkEnviarCorreo"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "Enviar Correo a "
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 32929, 173, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control217 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control217() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(52))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33102, 54, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllblEmail control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control lblEmail.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblEmail() As System.Web.UI.WebControls.Label
        Dim __ctrl As New System.Web.UI.WebControls.Label
        Me.lblEmail = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblEmail"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33156, 91, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control218 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control218() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & Space(4) & "<td colspan=""2"">" & vbCrLf & StrDup(11, vbTab) & Space(8) & "<table>" & vbCrLf & StrDup(11, vbTab) & Space(12) & "<tr>" & vbCrLf & StrDup(11, vbTab) & Space(16) & "<td>" & vbCrLf & Space(64))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33247, 279, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllblFormaPago control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control lblFormaPago.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblFormaPago() As System.Web.UI.WebControls.Label
        Dim __ctrl As New System.Web.UI.WebControls.Label
        Me.lblFormaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblFormaPago"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "Forma de Pago"
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33526, 186, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control219 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control219() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & StrDup(11, vbTab) & Space(16) & "<td>")
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33712, 100, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlddFormaPago control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control ddFormaPago.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddFormaPago() As System.Web.UI.WebControls.DropDownList
        Dim __ctrl As New System.Web.UI.WebControls.DropDownList
        Me.ddFormaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddFormaPago"
        __ctrl.DataTextField = "Descripcion"
        __ctrl.DataValueField = "TipoPago"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.AutoPostBack = True
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33812, 388, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control220 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control220() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl("</td>" & vbCrLf & Space(60) & "<td>" & vbCrLf & Space(64))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34200, 137, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control221 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control221() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl("No. Cuenta Pago")
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34507, 15, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllblNumCtaPago control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control lblNumCtaPago.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblNumCtaPago() As System.Web.UI.WebControls.Label
        Dim __ctrl As New System.Web.UI.WebControls.Label
        Me.lblNumCtaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblNumCtaPago"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Visible = False
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        
        __parser.AddParsedSubObject(Me.__BuildControl__control221())
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34337, 197, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control222 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control222() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & Space(60) & "<td>" & vbCrLf & Space(64))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34534, 199, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControltxtNumCtaPago control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control txtNumCtaPago.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtNumCtaPago() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As New System.Web.UI.WebControls.TextBox
        Me.txtNumCtaPago = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtNumCtaPago"
        __ctrl.Columns = 2
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Visible = False
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34733, 198, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control223 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control223() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td colspan=""4"">" & vbCrLf & _
            Space(64) & "&nbsp;</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(8) & "</table>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "</td>" & vbCrLf & _
            StrDup(12, vbTab) & "<td align=""right"" colSpan=""2"">" & vbCrLf & _
            StrDup(13, vbTab) & vbCrLf & _
            StrDup(12, vbTab) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(10, vbTab) & "</TABLE>" & vbCrLf & _
            StrDup(9, vbTab) & "</td>" & vbCrLf & _
            StrDup(8, vbTab) & "</tr>" & vbCrLf & _
            StrDup(7, vbTab) & "</TABLE>" & vbCrLf & _
            Space(24) & "</td>" & vbCrLf & _
            Space(20) & "</tr>" & vbCrLf & _
            Space(20) & "<tr>" & vbCrLf & _
            Space(24) & "<td align=""center"">" & vbCrLf & _
            Space(28))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34931, 652, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlbtnCancelar control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control btnCancelar.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnCancelar() As System.Web.UI.WebControls.Button
        Dim __ctrl As New System.Web.UI.WebControls.Button
        Me.btnCancelar = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnCancelar"
        __ctrl.Text = "CANCELAR"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.CausesValidation = False
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35583, 194, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control224 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control224() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl("&nbsp;" & vbCrLf & Space(28))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35777, 36, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlbtnRealizarFactura control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control btnRealizarFactura.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnRealizarFactura() As System.Web.UI.WebControls.Button
        Dim __ctrl As New System.Web.UI.WebControls.Button
        Me.btnRealizarFactura = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnRealizarFactura"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "REALIZAR FACTURA"
        __ctrl.CausesValidation = False
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35813, 175, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control225 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control225() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(28))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35988, 30, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlbtnAplicarImpuestos control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control btnAplicarImpuestos.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnAplicarImpuestos() As System.Web.UI.WebControls.Button
        Dim __ctrl As New System.Web.UI.WebControls.Button
        Me.btnAplicarImpuestos = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnAplicarImpuestos"
        __ctrl.CausesValidation = False
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "CONTINUAR >>"
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36018, 178, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control226 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control226() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(24) & "</td>" & vbCrLf & Space(20) & "</tr>" & vbCrLf & Space(16) & "</table>" & Space(20) & vbCrLf & Space(16))
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36196, 122, True})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlpnlFactura control.
    '''</summary>
    '''<remarks>
    '''This is the strongly typed builder for control pnlFactura.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlpnlFactura() As System.Web.UI.WebControls.Panel
        Dim __ctrl As New System.Web.UI.WebControls.Panel
        Me.pnlFactura = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "pnlFactura"
        __ctrl.Visible = False
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        
        __parser.AddParsedSubObject(Me.__BuildControl__control38())
        
        __parser.AddParsedSubObject(Me.__BuildControllblNumEmpresa())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control39())
        
        __parser.AddParsedSubObject(Me.__BuildControllblNumEmpresaTicket())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control40())
        
        __parser.AddParsedSubObject(Me.__BuildControlLabel7())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control41())
        
        __parser.AddParsedSubObject(Me.__BuildControllblRazonSocial())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control42())
        
        __parser.AddParsedSubObject(Me.__BuildControlhdnTipoEmpresa())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control43())
        
        __parser.AddParsedSubObject(Me.__BuildControllblFactura())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control44())
        
        __parser.AddParsedSubObject(Me.__BuildControlLabel8())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control45())
        
        __parser.AddParsedSubObject(Me.__BuildControllblDireccion())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control46())
        
        __parser.AddParsedSubObject(Me.__BuildControlLabel11())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control47())
        
        __parser.AddParsedSubObject(Me.__BuildControllblColonia())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control48())
        
        __parser.AddParsedSubObject(Me.__BuildControlLabel9())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control49())
        
        __parser.AddParsedSubObject(Me.__BuildControllblCiudad())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control50())
        
        __parser.AddParsedSubObject(Me.__BuildControlLabel10())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control51())
        
        __parser.AddParsedSubObject(Me.__BuildControllblRFC())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control52())
        
        __parser.AddParsedSubObject(Me.__BuildControllblAccion())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control53())
        
        __parser.AddParsedSubObject(Me.__BuildControlbtnEliminar())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control54())
        
        __parser.AddParsedSubObject(Me.__BuildControlchkAplicarIEPS())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control55())
        
        __parser.AddParsedSubObject(Me.__BuildControlchkDesglosarIEPS())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control56())
        
        __parser.AddParsedSubObject(Me.__BuildControlDatosFactura())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control147())
        
        __parser.AddParsedSubObject(Me.__BuildControltxtIncluyeIVA())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control148())
        
        __parser.AddParsedSubObject(Me.__BuildControltxtTasaIVA())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control149())
        
        __parser.AddParsedSubObject(Me.__BuildControltxtSubTotalSinIMP())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control150())
        
        __parser.AddParsedSubObject(Me.__BuildControlDatosImpuestos())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control191())
        
        __parser.AddParsedSubObject(Me.__BuildControlDatosTotales())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control216())
        
        __parser.AddParsedSubObject(Me.__BuildControlchkEnviarCorreo())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control217())
        
        __parser.AddParsedSubObject(Me.__BuildControllblEmail())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control218())
        
        __parser.AddParsedSubObject(Me.__BuildControllblFormaPago())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control219())
        
        __parser.AddParsedSubObject(Me.__BuildControlddFormaPago())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control220())
        
        __parser.AddParsedSubObject(Me.__BuildControllblNumCtaPago())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control222())
        
        __parser.AddParsedSubObject(Me.__BuildControltxtNumCtaPago())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control223())
        
        __parser.AddParsedSubObject(Me.__BuildControlbtnCancelar())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control224())
        
        __parser.AddParsedSubObject(Me.__BuildControlbtnRealizarFactura())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control225())
        
        __parser.AddParsedSubObject(Me.__BuildControlbtnAplicarImpuestos())
        
        __parser.AddParsedSubObject(Me.__BuildControl__control226())
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6312, 30018, False})
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control227 method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control227() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(12) & "</td>" & vbCrLf & Space(8) & "</tr>" & vbCrLf & "</table>" & vbCrLf & "</fieldset>" & vbCrLf)
        
        __ctrl.TemplateControl = Me
        
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36330, 59, True})
        
        Return __ctrl
    End Function
    
End Class
End Namespace
