Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControlpnlNotaCreditoE() As Global.System.Web.UI.WebControls.Panel
        Dim __ctrl As Global.System.Web.UI.WebControls.Panel = New Global.System.Web.UI.WebControls.Panel()
        Me.pnlNotaCreditoE = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "pnlNotaCreditoE"
        __ctrl.Visible = False
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control295()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel17()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control296()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel19()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control297()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel21()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control298()
        __parser.AddParsedSubObject(__ctrl7)
        Dim __ctrl8 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblRazonSocialNC()
        __parser.AddParsedSubObject(__ctrl8)
        Dim __ctrl9 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control299()
        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblNotaCreditoCancelar()
        __parser.AddParsedSubObject(__ctrl10)
        Dim __ctrl11 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control300()
        __parser.AddParsedSubObject(__ctrl11)
        Dim __ctrl12 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel24()
        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control301()
        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblDireccionNC()
        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control302()
        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel28()
        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control303()
        __parser.AddParsedSubObject(__ctrl17)
        Dim __ctrl18 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblColoniaNC()
        __parser.AddParsedSubObject(__ctrl18)
        Dim __ctrl19 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control304()
        __parser.AddParsedSubObject(__ctrl19)
        Dim __ctrl20 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel30()
        __parser.AddParsedSubObject(__ctrl20)
        Dim __ctrl21 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control305()
        __parser.AddParsedSubObject(__ctrl21)
        Dim __ctrl22 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblCiudadNC()
        __parser.AddParsedSubObject(__ctrl22)
        Dim __ctrl23 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control306()
        __parser.AddParsedSubObject(__ctrl23)
        Dim __ctrl24 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel32()
        __parser.AddParsedSubObject(__ctrl24)
        Dim __ctrl25 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control307()
        __parser.AddParsedSubObject(__ctrl25)
        Dim __ctrl26 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblRFCNC()
        __parser.AddParsedSubObject(__ctrl26)
        Dim __ctrl27 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control308()
        __parser.AddParsedSubObject(__ctrl27)
        Dim __ctrl28 As Global.System.Web.UI.WebControls.DataGrid = Me.__BuildControldgDatosNotaCredito()
        __parser.AddParsedSubObject(__ctrl28)
        Dim __ctrl29 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control375()
        __parser.AddParsedSubObject(__ctrl29)
        Dim __ctrl30 As Global.System.Web.UI.WebControls.TextBox = Me.__BuildControlTextBox6()
        __parser.AddParsedSubObject(__ctrl30)
        Dim __ctrl31 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control376()
        __parser.AddParsedSubObject(__ctrl31)
        Dim __ctrl32 As Global.System.Web.UI.WebControls.TextBox = Me.__BuildControlTextBox7()
        __parser.AddParsedSubObject(__ctrl32)
        Dim __ctrl33 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control377()
        __parser.AddParsedSubObject(__ctrl33)
        Dim __ctrl34 As Global.System.Web.UI.WebControls.TextBox = Me.__BuildControlTextBox8()
        __parser.AddParsedSubObject(__ctrl34)
        Dim __ctrl35 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control378()
        __parser.AddParsedSubObject(__ctrl35)
        Dim __ctrl36 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlAplicadaA()
        __parser.AddParsedSubObject(__ctrl36)
        Dim __ctrl37 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control391()
        __parser.AddParsedSubObject(__ctrl37)
        Dim __ctrl38 As Global.System.Web.UI.WebControls.DataGrid = Me.__BuildControldgTotalesNC()
        __parser.AddParsedSubObject(__ctrl38)
        Dim __ctrl39 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control416()
        __parser.AddParsedSubObject(__ctrl39)
        Dim __ctrl40 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblMensajeCancelarNotaCredito()
        __parser.AddParsedSubObject(__ctrl40)
        Dim __ctrl41 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control417()
        __parser.AddParsedSubObject(__ctrl41)
        Dim __ctrl42 As Global.System.Web.UI.WebControls.Button = Me.__BuildControlbtnCancelar3()
        __parser.AddParsedSubObject(__ctrl42)
        Dim __ctrl43 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control418()
        __parser.AddParsedSubObject(__ctrl43)
        Dim __ctrl44 As Global.System.Web.UI.WebControls.Button = Me.__BuildControlbtnCancelarNotaCredito()
        __parser.AddParsedSubObject(__ctrl44)
        Dim __ctrl45 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control419()
        __parser.AddParsedSubObject(__ctrl45)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 57776, 22851, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control420() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "</div>" & vbCrLf & "</div>" & vbCrLf & "</div>" & vbCrLf & "</div>" & vbCrLf & "</div>" & vbCrLf &
            "<script type=""text/javascript""> " & vbCrLf & "<!--" & vbCrLf &
            "    //var Accordion1 = new Spry.Widget.Accordion(""Accordion1"");" & vbCrLf &
            "    //var CollapsiblePanel1 = new Spry.Widget.CollapsiblePanel(""CollapsiblePanel1"", { contentIsOpen: false });" & vbCrLf &
            "    var CollapsiblePanel2 = new Spry.Widget.CollapsiblePanel(""CollapsiblePanel2"", { contentIsOpen: true });" & vbCrLf &
            "    var TabbedPanels1 = new Spry.Widget.TabbedPanels(""TabbedPanels1"");" & vbCrLf &
            "//-->" & vbCrLf & "</script>" & vbCrLf &
            "    <table style=""height:300px;width:782px;border-width:0px;"">    " & vbCrLf &
            "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                " & vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf &
            "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 80627, 658, True})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control421() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                    <table width=""100%"">" & vbCrLf &
            "                        <tr>" & vbCrLf & "                            <td>&nbsp;</td>" & vbCrLf & "                        </tr>" & vbCrLf &
            "                    </table>    " & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 81344, 200, True})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControlpnlEmpresas() As Global.System.Web.UI.WebControls.Panel
        Dim __ctrl As Global.System.Web.UI.WebControls.Panel = New Global.System.Web.UI.WebControls.Panel()
        Me.pnlEmpresas = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "pnlEmpresas"
        __ctrl.Visible = False
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control421()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 81285, 271, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control422() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf &
            "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                " & vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf &
            "        " & vbCrLf &
            "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                " & vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf &
            "</table>" & vbCrLf & "</fieldset>" & vbCrLf)
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 81556, 237, True})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control2()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLabel1()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control3()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As Global.System.Web.UI.WebControls.Label = Me.__BuildControllblEjecutar()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlBusquedaFactura()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control13()
        __parser.AddParsedSubObject(__ctrl7)
        Dim __ctrl8 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlFactura()
        __parser.AddParsedSubObject(__ctrl8)
        Dim __ctrl9 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control150()
        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlBusquedaFacturaAplicar()
        __parser.AddParsedSubObject(__ctrl10)
        Dim __ctrl11 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control164()
        __parser.AddParsedSubObject(__ctrl11)
        Dim __ctrl12 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlAplicarNotaCredito()
        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control286()
        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlBusquedaNotaCredito()
        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control294()
        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlNotaCreditoE()
        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control420()
        __parser.AddParsedSubObject(__ctrl17)
        Dim __ctrl18 As Global.System.Web.UI.WebControls.Panel = Me.__BuildControlpnlEmpresas()
        __parser.AddParsedSubObject(__ctrl18)
        Dim __ctrl19 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control422()
        __parser.AddParsedSubObject(__ctrl19)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControlTree(ByVal __ctrl As nota_credito_aspx)
        __ctrl.MasterPageFile = "~/MasterPage1.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("ContentPlaceHolder1", New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 497506867
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
