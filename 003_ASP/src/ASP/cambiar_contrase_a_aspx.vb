' Builds the server-side content of a password-change page: a template for the master page's
' ContentPlaceHolder1 that interleaves static HTML fragments with two bold labels, a cancel link
' button, two password text boxes, a submit button and a red message label. The constructor
' records the page's virtual path and, only on the first construction, a shared list of file
' dependencies. FrameworkInitialize then calls BuildControlTree, which sets the master page and
' registers BuildContent1 as the content template. Each Build method creates one control, stores
' named controls in fields of the base page class, and reports the control to an optional tracing
' helper that is found by reflection and skipped when absent.
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Inherits the page class that declares lblRazonSocial, btnCancelar, lblRFC, the two password
    ''' boxes, btnCambiarContraseña and lblMensaje, which the Build methods below assign.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class cambiar_contraseña_aspx
        Inherits Global.cambiar_contraseña

        ''' <summary>
        ''' Shared by every instance. It becomes True once the first constructor has filled
        ''' fileDependencies, so later instances reuse that list instead of rebuilding it.
        ''' </summary>
        Private Shared initialized As Boolean
        Private Shared fileDependencies As Object
        ''' <summary>
        ''' Resolved once, when the class is first used. It stays Nothing if the helper type or
        ''' method cannot be found, and then every PageInspectorSetTraceData call does nothing.
        ''' </summary>
        Private Shared pageInspectorSetTraceDataMethod As MethodInfo = PageInspectorLoadHelper("SetTraceData")

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/cambiar_contraseña.aspx"
            If Not initialized Then
                ' New String(4) gives an upper bound of 4, so the array has five slots, one for
                ' each path assigned below.
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/cambiar_contraseña.aspx"
                dependencies(1) = "~/cuadro_acerca.asp"
                dependencies(2) = "~/MasterPage1.master"
                dependencies(3) = "~/MasterPage1.master.vb"
                dependencies(4) = "~/cambiar_contraseña.aspx.vb"
                ' Wrapped once and cached in the shared field. FrameworkInitialize attaches the
                ' same object to every page instance, so the framework tracks changes in all five
                ' files.
                fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            ' ScriptTimeout is measured in seconds. It is assigned on every construction, not only
            ' the first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off automatic wiring of handlers by method name, so any
        ''' Page_Load-style handler must be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        Private Shared Function PageInspectorLoadHelper(ByVal helperName As String) As MethodInfo
            ' Both flags are False, meaning throwOnError and ignoreCase are off. A missing
            ' assembly or type therefore yields Nothing instead of an exception.
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod returns Nothing when no public method has that name, and
                ' PageInspectorSetTraceData treats that the same as a missing type.
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        Private Sub PageInspectorSetTraceData(ByVal parameters As Object())
            If pageInspectorSetTraceDataMethod IsNot Nothing Then
                ' The target is Nothing because a shared method is invoked. The parameters array
                ' is passed on unchanged.
                pageInspectorSetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral2() As LiteralControl
            ' Opens the markup with the header image, the fieldset, the outer table and the first
            ' cell, which will hold lblRazonSocial. The tags are split across literals so each
            ' server control lands in its cell; the matching closing tags come in the later
            ' literals.
            Dim literal As New LiteralControl(vbCrLf & "    <img id=""ctl00_imgSuperior"" src=""design/serv_fact.jpg"" style=""width:782px;border-width:0px;"" />" & vbCrLf & "    <fieldset style=""text-align:center"">" & vbCrLf & "<legend>Seleccione la Factura a Consultar</legend>" & vbCrLf & "   <table width=""750px"" border=""1"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td>" & vbCrLf & "                        <table  style=""background-color:#F0F0F0;width:100%;border-width:0px;"">    " & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""white-space:nowrap;text-align:left"">" & vbCrLf & "                        ")
            literal.TemplateControl = Me
            ' The final flag is True for every literal fragment in this class and False for every
            ' server control.
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 242, 537, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLblRazonSocial() As Label
            Dim control As New Label()
            ' The inherited field is assigned before the rest of the setup, so the base page's
            ' code can reach the label by name.
            lblRazonSocial = control
            control.TemplateControl = Me
            ' The theme skin is applied before the explicit properties, so the Font.Bold set
            ' afterwards takes precedence over any skin value.
            control.ApplyStyleSheetSkin(Me)
            control.ID = "lblRazonSocial"
            control.Font.Bold = True
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 779, 75, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral3() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                    <td align=""right"">")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 854, 67, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildBtnCancelar() As LinkButton
            Dim control As New LinkButton()
            btnCancelar = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            Dim font As FontInfo = control.Font
            ' Wraps a 12-pixel Unit in a FontUnit, which is equivalent to font-size:12px.
            Dim size As New Unit(12.0R, UnitType.Pixel)
            Dim fontSize As New FontUnit(size)
            font.Size = fontSize
            control.ID = "btnCancelar"
            control.Text = "Cancelar"
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 921, 98, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral4() As LiteralControl
            ' Closes the header row and opens the next row, whose left cell is 40% wide and holds
            ' lblRFC.
            Dim literal As New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""left"" style=""width:40%"">" & vbCrLf & "            ")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 1019, 97, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLblRFC() As Label
            Dim control As New Label()
            lblRFC = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "lblRFC"
            control.Font.Bold = True
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 1116, 67, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral5() As LiteralControl
            ' Ends the RFC row with an empty right cell. It then opens a centered cell 120px high
            ' that contains a nested table; the first row of that table labels the new-password
            ' box.
            Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "        <td align=""right"">&nbsp;</td>" & vbCrLf & "    </tr>" & vbCrLf & "     <tr>" & vbCrLf & "        <td colspan=""2"" style=""height:120px"" align=""center"" >" & vbCrLf & "            <table>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td>Contraseña Nueva</td>" & vbCrLf & "                    <td>")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 1183, 255, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildTxtContaseñaNueva() As TextBox
            Dim control As New TextBox()
            txtContaseñaNueva = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "txtContaseñaNueva"
            ' In password mode the box renders as type=password and does not write its Text back
            ' into the markup after a postback. The value can only be read on the post that
            ' submits it.
            control.TextMode = TextBoxMode.Password
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 1438, 85, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral6() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td>Confirmar Contraseña</td>" & vbCrLf & "                    <td>")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 1523, 127, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildTxtContraseñaConfirmar() As TextBox
            Dim control As New TextBox()
            txtContraseñaConfirmar = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "txtContraseñaConfirmar"
            control.TextMode = TextBoxMode.Password
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 1650, 90, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral7() As LiteralControl
            ' Opens a row that spans both columns of the nested table and holds the submit button.
            Dim literal As New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td colspan=""2"">")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 1740, 88, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildBtnCambiarContraseña() As Button
            Dim control As New Button()
            btnCambiarContraseña = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "btnCambiarContraseña"
            control.Text = "Cambiar Contraseña"
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 1828, 81, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral8() As LiteralControl
            ' Closes the nested table and its cell, then opens a centered row spanning both
            ' columns for the message label.
            Dim literal As New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"" align=""center"">" & vbCrLf & "            ")
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 1909, 141, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLblMensaje() As Label
            Dim control As New Label()
            lblMensaje = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "lblMensaje"
            control.Font.Bold = True
            ' The label is red and bold but gets no Text here, so it shows nothing until other
            ' code sets it.
            control.ForeColor = System.Drawing.Color.Red
            Me.PageInspectorSetTraceData(New Object() {control, Nothing, 2050, 87, False})
            Return control
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildLiteral9() As LiteralControl
            ' Closes the inner table, the outer tables and the fieldset. It must stay balanced
            ' with the tags opened in BuildLiteral2 and BuildLiteral5, or the page markup breaks.
            Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "</table>" & vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & "    " & vbCrLf & "</fieldset>" & vbCrLf)
            literal.TemplateControl = Me
            Me.PageInspectorSetTraceData(New Object() {literal, Nothing, 2137, 141, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildContent1(ByVal container As Control)
            ' Children are added in the order of these calls, and that order is the render order.
            ' Moving a line moves the control between different HTML fragments and breaks the
            ' table nesting.
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(BuildLiteral2())
            parser.AddParsedSubObject(BuildLblRazonSocial())
            parser.AddParsedSubObject(BuildLiteral3())
            parser.AddParsedSubObject(BuildBtnCancelar())
            parser.AddParsedSubObject(BuildLiteral4())
            parser.AddParsedSubObject(BuildLblRFC())
            parser.AddParsedSubObject(BuildLiteral5())
            parser.AddParsedSubObject(BuildTxtContaseñaNueva())
            parser.AddParsedSubObject(BuildLiteral6())
            parser.AddParsedSubObject(BuildTxtContraseñaConfirmar())
            parser.AddParsedSubObject(BuildLiteral7())
            parser.AddParsedSubObject(BuildBtnCambiarContraseña())
            parser.AddParsedSubObject(BuildLiteral8())
            parser.AddParsedSubObject(BuildLblMensaje())
            parser.AddParsedSubObject(BuildLiteral9())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal page As cambiar_contraseña_aspx)
            ' Set before the content template is added. Whatever master this points to must still
            ' define ContentPlaceHolder1, or the content has nowhere to go.
            page.MasterPageFile = "~/MasterPage1.master"
            ' Runs before the content template is registered, so culture settings are in place by
            ' the time the controls are built.
            Me.InitializeCulture()
            ' Nothing is built at this point. The delegate runs BuildContent1 later, when the
            ' master page instantiates ContentPlaceHolder1 and passes it in as the container.
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildContent1)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base initialization runs first, and the control tree is added on top of it.
            MyBase.FrameworkInitialize()
            BuildControlTree(Me)
            ' Attaches the dependency list that the constructor cached. The constructor has
            ' already run on this instance, so the shared field is filled by this point.
            Me.AddWrappedFileDependencies(fileDependencies)
            ' Enables request validation, so form, query-string and cookie values are checked for
            ' markup when they are first read.
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 638587379
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            ' Hands the request to the base page pipeline, which calls FrameworkInitialize and
            ' runs the page lifecycle.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
