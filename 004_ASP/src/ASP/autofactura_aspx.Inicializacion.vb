Namespace ASP

    Partial Public Class autofactura_aspx
        Inherits Global.autofactura

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlpnlListadoEmpresas() As Global.System.Web.UI.WebControls.Panel
            ' The panel is stored in pnlListadoEmpresas before its children are built, so page
            ' code can reach it once the template holding it has run. ApplyStyleSheetSkin is
            ' called before the ID and CSS class are assigned, so those explicit values win over
            ' anything a skin sets.
            Dim panel As New Global.System.Web.UI.WebControls.Panel()
            Me.pnlListadoEmpresas = panel
            panel.TemplateControl = Me
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "pnlListadoEmpresas"
            panel.CssClass = "mpe"
            ' Setting display: none through IAttributeAccessor writes a raw style attribute, so
            ' the panel reaches the browser hidden and becomes visible only when client script
            ' changes its display.
            CType(panel, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "display: none")
            Dim literal1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control135()
            Dim labelPrb As Global.System.Web.UI.WebControls.Label
            Dim literal2 As Global.System.Web.UI.LiteralControl
            Dim gridDatosEmpresa As Global.System.Web.UI.WebControls.DataGrid
            Dim literal3 As Global.System.Web.UI.LiteralControl
            Dim linkOk As Global.System.Web.UI.WebControls.LinkButton
            Dim literal4 As Global.System.Web.UI.LiteralControl
            ' Children render in the order of the AddParsedSubObject calls: static text, the prb
            ' label, more text, the DatosEmpresa grid, text, the btnOkmpe link, then closing text.
            ' Reordering the calls reorders the markup.
            Dim parser As Global.System.Web.UI.IParserAccessor = CType(panel, Global.System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(literal1)
            labelPrb = Me.__BuildControlprb()
            parser.AddParsedSubObject(labelPrb)
            literal2 = Me.__BuildControl__control136()
            parser.AddParsedSubObject(literal2)
            gridDatosEmpresa = Me.__BuildControlDatosEmpresa()
            parser.AddParsedSubObject(gridDatosEmpresa)
            literal3 = Me.__BuildControl__control154()
            parser.AddParsedSubObject(literal3)
            linkOk = Me.__BuildControlbtnOkmpe()
            parser.AddParsedSubObject(linkOk)
            literal4 = Me.__BuildControl__control155()
            parser.AddParsedSubObject(literal4)
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 40600, 2735, False})
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control156() As Global.System.Web.UI.LiteralControl
            ' Whitespace-only literal that keeps the line break and indentation between the list
            ' panel and the end of its template.
            Dim literal As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 43335, 10, True})
            Return literal
        End Function

        ''' <summary>
        ''' Template body for upListadoEmpresas, run each time its ContentTemplate is instantiated
        ''' with the container passed as __ctrl. It adds the mpeListadoEmpresas extender and then
        ''' the hidden list panel, each framed by whitespace literals, so the extender precedes the
        ''' panel in the container's child list.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control132(ByVal __ctrl As Global.System.Web.UI.Control)
            Dim literal1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control133()
            Dim extender As Global.AjaxControlToolkit.ModalPopupExtender
            Dim literal2 As Global.System.Web.UI.LiteralControl
            Dim panel As Global.System.Web.UI.WebControls.Panel
            Dim literal3 As Global.System.Web.UI.LiteralControl
            Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(literal1)
            extender = Me.__BuildControlmpeListadoEmpresas()
            parser.AddParsedSubObject(extender)
            literal2 = Me.__BuildControl__control134()
            parser.AddParsedSubObject(literal2)
            panel = Me.__BuildControlpnlListadoEmpresas()
            parser.AddParsedSubObject(panel)
            literal3 = Me.__BuildControl__control156()
            parser.AddParsedSubObject(literal3)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupListadoEmpresas() As Global.System.Web.UI.UpdatePanel
            Dim panel As New Global.System.Web.UI.UpdatePanel()
            Me.upListadoEmpresas = panel
            panel.TemplateControl = Me
            ' The content is supplied as a compiled template pointing at
            ' __BuildControl__control132, so the children are not built here but when the
            ' UpdatePanel instantiates its template.
            panel.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control132))
            panel.ID = "upListadoEmpresas"
            ' Conditional mode means this panel is refreshed in a partial postback only when one
            ' of its triggers fires or Update is called on it, not on every asynchronous postback.
            panel.UpdateMode = Global.System.Web.UI.UpdatePanelUpdateMode.Conditional
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 40271, 3116, False})
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control157() As Global.System.Web.UI.LiteralControl
            Dim literal As New Global.System.Web.UI.LiteralControl(vbCrLf & "    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 43387, 6, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control159() As Global.System.Web.UI.LiteralControl
            ' Static markup for the wait overlay: nested divs with ids overlay, modalprogress and
            ' theprogress around a Spanish please-wait message and a loading image. The image path
            ' is root-relative, so it resolves only where /facturas/design exists at the site
            ' root.
            Dim literal As New Global.System.Web.UI.LiteralControl(vbCrLf &
                "            <div id=""overlay"">" & vbCrLf &
                "                <div id=""modalprogress"">" & vbCrLf &
                "                    <div id=""theprogress"">" & vbCrLf &
                "                        <center>" & vbCrLf &
                "                            <table border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td align=""center"">Por Favor Espere...</td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        <img src=""/facturas/design/Cargando.gif"" style=""border-width: 0px;"" alt="""" /></td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                "                        </center>" & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 43489, 788, True})
            Return literal
        End Function

        ''' <summary>
        ''' Progress template body: the overlay literal is the only child added to the template
        ''' container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control158(ByVal __ctrl As Global.System.Web.UI.Control)
            Dim literal As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control159()
            Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupProgress() As Global.System.Web.UI.UpdateProgress
            Dim progress As New Global.System.Web.UI.UpdateProgress()
            Me.upProgress = progress
            progress.TemplateControl = Me
            ' The overlay markup is built through __BuildControl__control158 only when the
            ' progress template is instantiated. No AssociatedUpdatePanelID is set, so the control
            ' reacts to asynchronous postbacks from any UpdatePanel on the page.
            progress.ProgressTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control158))
            progress.ID = "upProgress"
            ' DisplayAfter 0 shows the overlay as soon as an asynchronous postback starts instead
            ' of after the default half-second delay.
            progress.DisplayAfter = 0
            Me.__PageInspector_SetTraceData(New Object() {progress, Nothing, 43393, 930, False})
            Return progress
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control160() As Global.System.Web.UI.LiteralControl
            Dim literal As New Global.System.Web.UI.LiteralControl(vbCrLf)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 44323, 2, True})
            Return literal
        End Function

        ''' <summary>
        ''' Content for ContentPlaceHolder1. The locals are declared in a different order from their
        ''' use; the rendered order follows the AddParsedSubObject calls: btnReiniciar, upFactura,
        ''' upRFC, upFacturaRealizada, upDatosEmpresa, upListadoEmpresas and upProgress, each
        ''' followed by a literal. Each builder assigns its page field, so those fields exist once
        ''' this template is instantiated into the master's placeholder.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Global.System.Web.UI.Control)
            Dim literal1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control2()
            Dim panelDatosEmpresa As Global.System.Web.UI.UpdatePanel
            Dim literal6 As Global.System.Web.UI.LiteralControl
            Dim panelListadoEmpresas As Global.System.Web.UI.UpdatePanel
            Dim literal7 As Global.System.Web.UI.LiteralControl
            Dim progress As Global.System.Web.UI.UpdateProgress
            Dim literal8 As Global.System.Web.UI.LiteralControl
            Dim buttonReiniciar As Global.System.Web.UI.WebControls.Button
            Dim literal2 As Global.System.Web.UI.LiteralControl
            Dim panelFactura As Global.System.Web.UI.UpdatePanel
            Dim literal3 As Global.System.Web.UI.LiteralControl
            Dim panelRFC As Global.System.Web.UI.UpdatePanel
            Dim literal4 As Global.System.Web.UI.LiteralControl
            Dim panelFacturaRealizada As Global.System.Web.UI.UpdatePanel
            Dim literal5 As Global.System.Web.UI.LiteralControl
            Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(literal1)
            buttonReiniciar = Me.__BuildControlbtnReiniciar()
            parser.AddParsedSubObject(buttonReiniciar)
            literal2 = Me.__BuildControl__control3()
            parser.AddParsedSubObject(literal2)
            panelFactura = Me.__BuildControlupFactura()
            parser.AddParsedSubObject(panelFactura)
            literal3 = Me.__BuildControl__control60()
            parser.AddParsedSubObject(literal3)
            panelRFC = Me.__BuildControlupRFC()
            parser.AddParsedSubObject(panelRFC)
            literal4 = Me.__BuildControl__control70()
            parser.AddParsedSubObject(literal4)
            panelFacturaRealizada = Me.__BuildControlupFacturaRealizada()
            parser.AddParsedSubObject(panelFacturaRealizada)
            literal5 = Me.__BuildControl__control88()
            parser.AddParsedSubObject(literal5)
            panelDatosEmpresa = Me.__BuildControlupDatosEmpresa()
            parser.AddParsedSubObject(panelDatosEmpresa)
            literal6 = Me.__BuildControl__control131()
            parser.AddParsedSubObject(literal6)
            panelListadoEmpresas = Me.__BuildControlupListadoEmpresas()
            parser.AddParsedSubObject(panelListadoEmpresas)
            literal7 = Me.__BuildControl__control157()
            parser.AddParsedSubObject(literal7)
            progress = Me.__BuildControlupProgress()
            parser.AddParsedSubObject(progress)
            literal8 = Me.__BuildControl__control160()
            parser.AddParsedSubObject(literal8)
        End Sub

        ''' <summary>
        ''' MasterPageFile is set first so the content template registered next can be matched to
        ''' the master. InitializeCulture runs during the build, before any content control is
        ''' created. The key ContentPlaceHolder1 must name a placeholder in MasterPage1.master.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As autofactura_aspx)
            __ctrl.MasterPageFile = "~/MasterPage1.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("ContentPlaceHolder1", New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
            ' Trailing line break added directly to the page after the content template
            ' registration.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf))
        End Sub

        ''' <summary>
        ''' Runs once per page instance before the lifecycle events. The base call comes first, then
        ''' the whole control tree is built, then __fileDependencies are registered.
        ''' Request.ValidateInput enables request validation, so form, query string and cookie
        ''' values are checked when they are first read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed constant, so every instance of this page type reports the same value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1196560665
        End Function

        ''' <summary>
        ''' Delegates straight to the base page handler; no extra per-request work is added here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
