Option Strict On
Option Explicit On

Imports System.Reflection
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/nota_credito.aspx"
        If Not __initialized Then
            Dim dependencies(4) As String
            dependencies(0) = "~/nota_credito.aspx"
            dependencies(1) = "~/cuadro_acerca.asp"
            dependencies(2) = "~/MasterPage1.master"
            dependencies(3) = "~/MasterPage1.master.vb"
            dependencies(4) = "~/nota_credito.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <img id=""ctl00_imgSuperior"" src=""design/serv_fact3.jpg"" style=""width:782px;border-width:0px;"" />" & vbCrLf & "    <fieldset>" & vbCrLf & "<legend>" & vbCrLf & "            ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 230, 142, True})
        Return ctrl
    End Function

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal ParamArray parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Label
        Dim ctrl As Label = New Label()
        Me.Label1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Capture los datos Solicitados"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 372, 144, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "         ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 516, 11, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblEjecutar() As Label
        Dim ctrl As Label = New Label()
        Me.lblEjecutar = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEjecutar"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 527, 55, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</legend>" & vbCrLf & "         <div id=""CollapsiblePanel2"" class=""CollapsiblePanel"">" & vbCrLf & "            <div class=""CollapsiblePanelTab style10"" tabindex=""0"">NOTAS DE CREDITO</div>" & vbCrLf & "<div class=""CollapsiblePanelContent"">" & vbCrLf & "<div id=""TabbedPanels1"" class=""TabbedPanels"">" & vbCrLf & "<ul class=""TabbedPanelsTabGroup"">" & vbCrLf & "<li class=""TabbedPanelsTab"" tabindex=""0"">Generar Nota Credito</li>" & vbCrLf & "<li class=""TabbedPanelsTab"" tabindex=""0"">Aplicar Nota Credito</li>" & vbCrLf & "<li class=""TabbedPanelsTab"" tabindex=""0"">Cancelar Nota Credito</li>" & vbCrLf & "</ul>" & vbCrLf & "<div class=""TabbedPanelsContentGroup"">" & vbCrLf & "<div class=""TabbedPanelsContent"">" & vbCrLf & "<div align=""left"">" & vbCrLf)
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 582, 593, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "<table width=""100%"">" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"">&nbsp;</td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""right"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1225, 152, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje3() As Label
        Dim ctrl As Label = New Label()
        Me.lblMensaje3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensaje3"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Text = "No. Factura"
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1377, 144, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "        <td>" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1521, 83, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNumFacturaE() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.txtNumFacturaE = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtNumFacturaE"
        ctrl.Width = New Unit(160.0R, UnitType.Pixel)
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1604, 171, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1775, 34, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRFVNumFacturaE() As RequiredFieldValidator
        Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
        Me.RFVNumFacturaE = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RFVNumFacturaE"
        ctrl.ControlToValidate = "txtNumFacturaE"
        ctrl.ErrorMessage = "*"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1809, 182, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("                                    " & vbCrLf & "                            </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""right"">" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1991, 154, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje4() As Label
        Dim ctrl As Label = New Label()
        Me.lblMensaje4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensaje4"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Serie Electronica"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2145, 157, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "        <td>" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2302, 83, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddSerieE() As DropDownList
        Dim ctrl As DropDownList = New DropDownList()
        Me.ddSerieE = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddSerieE"
        ctrl.DataTextField = "Descripcion"
        ctrl.DataValueField = "Descripcion"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Width = New Unit(120.0R, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2385, 286, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"" align=""center"">" & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2671, 111, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje() As Label
        Dim ctrl As Label = New Label()
        Me.lblMensaje = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensaje"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2782, 111, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"" align=""center"">" & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2893, 91, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnBuscarFactura() As Button
        Dim ctrl As Button = New Button()
        Me.btnBuscarFactura = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnBuscarFactura"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Generar >>"
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2984, 229, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "    </tr>" & vbCrLf & "</table>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3213, 62, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlpnlBusquedaFactura() As Panel
        Dim ctrl As Panel = New Panel()
        Me.pnlBusquedaFactura = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "pnlBusquedaFactura"
        Dim literal5 As LiteralControl = Me.__BuildControl__control5()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal5)
        Dim mensaje3 As Label = Me.__BuildControllblMensaje3()
        parser.AddParsedSubObject(mensaje3)
        Dim literal6 As LiteralControl = Me.__BuildControl__control6()
        parser.AddParsedSubObject(literal6)
        Dim numFactura As TextBox = Me.__BuildControltxtNumFacturaE()
        parser.AddParsedSubObject(numFactura)
        Dim literal7 As LiteralControl = Me.__BuildControl__control7()
        parser.AddParsedSubObject(literal7)
        Dim validator As RequiredFieldValidator = Me.__BuildControlRFVNumFacturaE()
        parser.AddParsedSubObject(validator)
        Dim literal8 As LiteralControl = Me.__BuildControl__control8()
        parser.AddParsedSubObject(literal8)
        Dim mensaje4 As Label = Me.__BuildControllblMensaje4()
        parser.AddParsedSubObject(mensaje4)
        Dim literal9 As LiteralControl = Me.__BuildControl__control9()
        parser.AddParsedSubObject(literal9)
        Dim serie As DropDownList = Me.__BuildControlddSerieE()
        parser.AddParsedSubObject(serie)
        Dim literal10 As LiteralControl = Me.__BuildControl__control10()
        parser.AddParsedSubObject(literal10)
        Dim mensaje As Label = Me.__BuildControllblMensaje()
        parser.AddParsedSubObject(mensaje)
        Dim literal11 As LiteralControl = Me.__BuildControl__control11()
        parser.AddParsedSubObject(literal11)
        Dim buscar As Button = Me.__BuildControlbtnBuscarFactura()
        parser.AddParsedSubObject(buscar)
        Dim literal12 As LiteralControl = Me.__BuildControl__control12()
        parser.AddParsedSubObject(literal12)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1175, 2112, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf)
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3287, 2, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                <table width=""100%"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td>" & vbCrLf & "                        <table class=""TablaSecAzul"" width=""100%"">" & vbCrLf & New String(ControlChars.Tab, 8) & "<tr bgColor=""#000099"">" & vbCrLf & New String(ControlChars.Tab, 9) & "<td>Factura ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3347, 216, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNumFactura() As Label
        Dim ctrl As Label = New Label()
        Me.lblNumFactura = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNumFactura"
        ctrl.Font.Bold = True
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3563, 75, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & New String(ControlChars.Tab, 9) & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3638, 23, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNumSerie() As Label
        Dim ctrl As Label = New Label()
        Me.lblNumSerie = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNumSerie"
        ctrl.Font.Bold = True
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3661, 88, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & New String(ControlChars.Tab, 9) & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3749, 23, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNumEmpresa() As Label
        Dim ctrl As Label = New Label()
        Me.lblNumEmpresa = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNumEmpresa"
        ctrl.Font.Bold = True
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3772, 90, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3862, 50, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblPorcentaje() As Label
        Dim ctrl As Label = New Label()
        Me.lblPorcentaje = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblPorcentaje"
        ctrl.Text = "100"
        ctrl.Font.Bold = True
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3912, 101, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & New String(ControlChars.Tab, 8) & "</tr>" & vbCrLf & New String(ControlChars.Tab, 8) & "<tr>" & vbCrLf & New String(ControlChars.Tab, 9) & "<td>" & vbCrLf & New String(ControlChars.Tab, 10) & "<table class=""TablaAncha"" width=""100%"">" & vbCrLf & New String(ControlChars.Tab, 11) & "<tr>" & vbCrLf & New String(ControlChars.Tab, 12) & "<td>" & vbCrLf & "                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4013, 227, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel7() As Label
        Dim ctrl As Label = New Label()
        Me.Label7 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label7"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        ctrl.Text = "Razón Social"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4240, 168, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & New String(ControlChars.Tab, 12) & "<td colspan=""2"">" & vbCrLf & New String(ControlChars.Tab, 13))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4408, 100, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblRazonSocial() As Label
        Dim ctrl As Label = New Label()
        Me.lblRazonSocial = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblRazonSocial"
        ctrl.Font.Bold = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4508, 173, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & New String(ControlChars.Tab, 12) & "<td>" & vbCrLf & New String(ControlChars.Tab, 13))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4681, 38, True})
        Return ctrl
    End Function
End Class
End Namespace
