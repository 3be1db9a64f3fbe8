Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object
    Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/facturaespecial.aspx"
        If Not __initialized Then
            Dim dependencies As String() = New String() {"~/facturaespecial.aspx", "~/cuadro_acerca.asp", "~/MasterPage1.master", "~/MasterPage1.master.vb", "~/facturaespecial.aspx.vb"}
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Dim result As Boolean = False
            Return result
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <img id=""ctl00_imgSuperior"" src=""design/serv_fact2.jpg"" style=""width:782px;border-width:0px;"" />" & vbCrLf & "    <fieldset>" & vbCrLf & "<legend>" & vbCrLf & "            ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 236, 142, True})
        Return ctrl
    End Function

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
        Dim result As System.Reflection.MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            result = helperType.GetMethod(helperName)
        Else
            result = Nothing
        End If
        Return result
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal ParamArray parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Label
        Dim ctrl As Label = New Label()
        Label1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Capture los datos Solicitados"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 378, 144, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "         ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 522, 11, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblEjecutar() As Label
        Dim ctrl As Label = New Label()
        lblEjecutar = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEjecutar"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 533, 55, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</legend>" & vbCrLf & "    <table style=""height:300px;width:782px;border-width:0px;"">    " & vbCrLf & "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 588, 127, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <table style=""width:782px;border-width:0px;""> " & vbCrLf & "                        <tr>" & vbCrLf & "                            <td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 753, 132, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje3() As Label
        Dim ctrl As Label = New Label()
        lblMensaje3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensaje3"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Text = "RFC"
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 885, 136, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("<br />&nbsp;" & vbCrLf & "                            </td>" & vbCrLf & "                            <td align=""left"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1021, 128, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRFC() As TextBox
        Dim ctrl As TextBox = New TextBox()
        txtRFC = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtRFC"
        ctrl.Width = New Unit(160.0, UnitType.Pixel)
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1149, 145, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1294, 34, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRFVRFC() As RequiredFieldValidator
        Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
        RFVRFC = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RFVRFC"
        ctrl.ControlToValidate = "txtRFC"
        ctrl.ErrorMessage = "*"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1328, 166, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                    <br />" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1494, 78, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
        Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
        RegularExpressionValidator1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator1"
        ctrl.ControlToValidate = "txtRFC"
        ctrl.ErrorMessage = "ERROR EN RFC. Ejemplo XAXX010101000"
        ctrl.ValidationExpression = "[A-Za-z& ]{3,4}[0-9]{6}[A-Za-z0-9&]{3}"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1572, 337, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td align=""right"" rowspan=""3"" >" & vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""right"">&nbsp;</td>" & vbCrLf & "                            <td align=""left"">&nbsp;</td>" & vbCrLf & "                        </tr>" & vbCrLf & "                         <tr>" & vbCrLf & "                            <td align=""right"">&nbsp;</td>" & vbCrLf & "                            <td align=""left"">&nbsp;</td>" & vbCrLf & "                        </tr>                        " & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""center"" colspan=""3"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1909, 668, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje2() As Label
        Dim ctrl As Label = New Label()
        lblMensaje2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensaje2"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2577, 132, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td colspan=""3"" align=""center"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2709, 191, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBtnAtrasTicket() As Button
        Dim ctrl As Button = New Button()
        BtnAtrasTicket = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BtnAtrasTicket"
        ctrl.CausesValidation = False
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "<< Atras"
        ctrl.Width = New Unit(130.0, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2900, 187, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                &nbsp;&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3087, 46, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnValidarRFC() As Button
        Dim ctrl As Button = New Button()
        btnValidarRFC = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnValidarRFC"
        ctrl.Text = "Siguiente >>"
        ctrl.Width = New Unit(130.0, UnitType.Pixel)
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3133, 203, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3336, 84, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlpnlRFC() As Panel
        Dim ctrl As Panel = New Panel()
        pnlRFC = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "pnlRFC"
        Dim firstLiteral As LiteralControl = __BuildControl__control5()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(firstLiteral)
        parser.AddParsedSubObject(__BuildControllblMensaje3())
        parser.AddParsedSubObject(__BuildControl__control6())
        parser.AddParsedSubObject(__BuildControltxtRFC())
        parser.AddParsedSubObject(__BuildControl__control7())
        parser.AddParsedSubObject(__BuildControlRFVRFC())
        parser.AddParsedSubObject(__BuildControl__control8())
        parser.AddParsedSubObject(__BuildControlRegularExpressionValidator1())
        parser.AddParsedSubObject(__BuildControl__control9())
        parser.AddParsedSubObject(__BuildControllblMensaje2())
        parser.AddParsedSubObject(__BuildControl__control10())
        parser.AddParsedSubObject(__BuildControlBtnAtrasTicket())
        parser.AddParsedSubObject(__BuildControl__control11())
        parser.AddParsedSubObject(__BuildControlbtnValidarRFC())
        parser.AddParsedSubObject(__BuildControl__control12())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 715, 2717, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3432, 84, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <table width=""100%"">" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3575, 106, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlprb() As Label
        Dim ctrl As Label = New Label()
        prb = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "prb"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3681, 47, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3728, 34, True})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 153, 153)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 255, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As DataGridPagerStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Mode = PagerMode.NumericPages
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
        __ctrl.Wrap = False
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Bold = True
        __ctrl.Wrap = False
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 204, 255)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 51, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.Visible = False
        column.DataField = "NumEmpresa"
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.Visible = False
        column.DataField = "RFC"
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(10.0, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As TableItemStyle)
        __ctrl.Font.Bold = True
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.Visible = False
        column.DataField = "Siglas"
        column.HeaderText = "Nombre Corto"
        __BuildControl__control25(column.HeaderStyle)
        __BuildControl__control26(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(55.0, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.DataField = "RazonSocial"
        column.HeaderText = "Nombre"
        __BuildControl__control28(column.HeaderStyle)
        __BuildControl__control29(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(35.0, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.DataField = "Direccion"
        column.HeaderText = "Direccion"
        __BuildControl__control31(column.HeaderStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As BoundColumn
        Dim column As BoundColumn = New BoundColumn()
        column.DataField = "Ciudad"
        column.HeaderText = "Poblacion"
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(10.0, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As ButtonColumn
        Dim column As ButtonColumn = New ButtonColumn()
        column.Text = "Elegir"
        column.ButtonType = ButtonColumnType.PushButton
        column.HeaderText = "Aceptar"
        column.CommandName = "Edit"
        __BuildControl__control34(column.HeaderStyle)
        __BuildControl__control35(column.ItemStyle)
        Return column
    End Function
End Class
End Namespace
