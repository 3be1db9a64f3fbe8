Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Builds the control tree of a page that sits inside MasterPage1.master. The page holds a form
    ''' that asks for an RFC, then either a password (Entrar) or a system, series and number
    ''' (Consultar), and has hidden PDF and XML result controls. It also holds a modal popup listing
    ''' RFC rows in a grid, inside a conditional update panel. FrameworkInitialize calls
    ''' __BuildControlTree, which sets the master and registers __BuildControlContent1 for
    ''' ContentPlaceHolder1; that method then calls one builder per piece, in render order,
    ''' alternating literal markup with server controls. Every builder of an ID'd control except the
    ''' per-row btnRFC link assigns the control to the field of the same name, and most builders
    ''' report their markup span to an optional trace helper. The shared fields hold the file
    ''' dependency list, built once by the first constructor, and the trace method looked up when
    ''' the type loads. No click or change handlers are attached here; only the RFC link gets a
    ''' DataBinding handler.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class default_aspx
        Inherits Global._Default

        ''' <summary>
        ''' Shared by all instances of the page type. It stays False until the first constructor has
        ''' stored the dependency list; after that, every later constructor skips that block.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the value returned by GetWrappedFileDependencies. It is typed Object because it is
        ''' only handed back to AddWrappedFileDependencies in FrameworkInitialize and never read
        ''' here. It is Nothing until the first constructor runs.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Resolved once when the type loads. If the trace helper assembly is absent, the lookup
        ''' gives Nothing and every trace call below does nothing.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' A new page instance serves each request, so this runs once per request. Besides the page
        ''' path and the timeout, the first instance of the type also builds the shared dependency
        ''' list that FrameworkInitialize later reads.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Relative URLs resolved by this page use this app-relative path, and the same path is
            ' the first entry of the dependency list below.
            Me.AppRelativeVirtualPath = "~/default.aspx"
            ' __initialized is Shared, so the dependency list is built once for the type and
            ' reused by every later instance.
            If Not __initialized Then
                ' An upper bound of 4 gives five slots, 0 to 4. Adding a dependency means raising
                ' the bound.
                Dim dependencies(4) As String
                ' Each entry starts with ~/, so it is resolved from the application root rather
                ' than from the page's folder. The list holds the page's own markup and code file
                ' and both files of its master.
                dependencies(0) = "~/default.aspx"
                dependencies(1) = "~/cuadro_acerca.asp"
                dependencies(2) = "~/MasterPage1.master"
                dependencies(3) = "~/MasterPage1.master.vb"
                dependencies(4) = "~/default.aspx.vb"
                ' A change to any of these five files invalidates the cached page type.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set only after the list is stored. If GetWrappedFileDependencies
                ' throws, the flag stays False and the next instance repeats the whole block.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds. 30,000,000 s is about 347 days (30,000,000 / 86,400).
            ' It is enforced only when debug compilation is off.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False means Page_Load-style methods are not wired up by name. Handlers in _Default run
        ''' only through Handles or AddHandler.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' DebuggerNonUserCode marks this builder and the others as non-user code, so a debugger
        ''' set to skip such code steps over them. This piece writes the opening image, fieldset,
        ''' legend and outer table, and ends inside an open cell where txtRFC is rendered next.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' The image id is fixed HTML, not a server control. Server code cannot reach it, and
            ' the id does not follow the naming container.
            Dim ctrl As New LiteralControl(vbCrLf & "    <img id=""ctl00_imgSuperior"" src=""design/serv_fact.jpg"" style=""width:782px;border-width:0px;"" />" & vbCrLf &
                "    <fieldset>" & vbCrLf &
                "<legend>Capture los datos Solicitados</legend>" & vbCrLf &
                "    <table style=""background-color:#F0F0F0"" width=""750px"">" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td align=""center"" colspan=""3"">" & vbCrLf &
                "                <table>" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td>RFC</td>" & vbCrLf &
                "                        <td>")
            ' LiteralControl writes its text as written, with no encoding or parsing. A markup
            ' change has to be made in the string itself, and the closing tags for what it opens
            ' come only from the later literal pieces.
            ctrl.TemplateControl = Me
            ' The two numbers are a start and a length. Each control's start is the previous start
            ' plus its length: 315 + 403 = 718 for txtRFC, and 718 + 86 = 804 for the next piece.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 315, 403, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Called only from the shared field initializer, so the lookup runs once per type load. If
        ''' the type is found but has no public method with the given name, GetMethod also returns
        ''' Nothing, and the caller ends on the same do-nothing path as when the assembly is absent.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' With throwOnError set to False, a missing assembly or type returns Nothing instead
            ' of throwing.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Forwards one trace record to the helper. In every call in this class the array holds
        ''' five items: the control, Nothing, the start and length of its span, and a flag. The flag
        ''' is True for LiteralControl pieces and False for server controls, and the values are
        ''' passed on unchanged.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            ' With no helper found, tracing is skipped and the page output is the same either way.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                ' Invoke with Nothing as its target calls the helper as a shared method. An
                ' exception raised inside the helper reaches the caller wrapped in a
                ' TargetInvocationException, and nothing in this method catches it.
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Builds the RFC text box in this order: field assignment, template control, skin, ID and
        ''' width. It renders into the table cell that __control2 leaves open.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRFC() As TextBox
            Dim ctrl As New TextBox()
            ' Assigning the field lets handlers in _Default reach the control by name.
            Me.txtRFC = ctrl
            ctrl.TemplateControl = Me
            ' The skin is applied first, so the properties set below override any skin value for
            ' this control.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtRFC"
            ' 120 pixels, the same width set on txtCodAccesoRemLogin, ddSistema1, ddSerieE and
            ' txtNumFacturaE.
            ctrl.Width = New Unit(120.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 718, 86, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As LiteralControl
            ' Whitespace only. It keeps the line break and indent of the markup between the text
            ' box and its validators and affects nothing beyond spacing.
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            ' The length 14 is the string's own length: 2 for vbCrLf plus 12 spaces. Every
            ' whitespace piece of this shape on the page has length 14, and here 804 + 14 = 818 is
            ' where RFVRFC's span starts.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 804, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRFVRFC() As RequiredFieldValidator
            ' Watches the same box as RegularExpressionValidator1. It fails only when txtRFC is
            ' empty or holds just white space, because the required check trims the value before
            ' comparing it with InitialValue.
            Dim ctrl As New RequiredFieldValidator()
            Me.RFVRFC = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RFVRFC"
            ' ControlToValidate holds the ID as a string. Renaming txtRFC means changing it here
            ' and in RegularExpressionValidator1.
            ctrl.ControlToValidate = "txtRFC"
            ' Text is left empty, so the validator shows ErrorMessage in its own place, and the
            ' user sees a single asterisk beside the box.
            ctrl.ErrorMessage = "*"
            ' 818 + 146 = 964, where __control4 begins. 964 + 14 = 978 then starts
            ' RegularExpressionValidator1.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 818, 146, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 964, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
            ' The pattern is checked in the browser and again on the server when Page.Validate
            ' runs, so input that bypasses the browser check is still tested on postback.
            Dim ctrl As New RegularExpressionValidator()
            Me.RegularExpressionValidator1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RegularExpressionValidator1"
            ctrl.ControlToValidate = "txtRFC"
            ' With no Text set, ERROR is shown beside the box whenever a non-empty value does not
            ' fit the pattern below.
            ctrl.ErrorMessage = "ERROR"
            ' The validator needs the whole input to match, not just a part of it. That means 3 or
            ' 4 letters, '&' or spaces, then 6 digits, then 3 letters, digits or '&'. The total
            ' length is 12 or 13, e.g. "ABC" + "010203" + "XY1" is 12 characters. An empty box
            ' passes this check, so RFVRFC also watches txtRFC.
            ctrl.ValidationExpression = "[A-Za-z& ]{3,4}[0-9]{6}[A-Za-z0-9&]{3}"
            ' 978 + 267 = 1245 is the start of __control5. Its 457 positions end at 1702, where
            ' txtCodAccesoRemLogin begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 978, 267, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            ' Closes the RFC row and its tables, adds the centred instruction row, and opens the
            ' left-hand table of 240 pixels' height with its Contraseña row. It leaves the cell
            ' open for the password box.
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                </table>" & vbCrLf &
                "            </td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td align=""center"" colspan=""3"">Indique su contraseña o los datos&nbsp; de la factura</td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td align=""center""><table  style=""height:240px;width:100%;border-width:0px;"">    " & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""right"">Contraseña</td>" & vbCrLf &
                "        <td align=""left"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1245, 457, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCodAccesoRemLogin() As TextBox
            ' Password box of the left-hand table. None of the six validators on this page names
            ' txtCodAccesoRemLogin in ControlToValidate, so it has no validator of its own.
            Dim ctrl As New TextBox()
            Me.txtCodAccesoRemLogin = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCodAccesoRemLogin"
            ctrl.Width = New Unit(120.0, UnitType.Pixel)
            ' In password mode the typed value is not written back into the box after a postback,
            ' so the box is empty again on every round trip.
            ctrl.TextMode = TextBoxMode.Password
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1702, 102, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1804, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnCodAccesoRemLogin() As HiddenField
            ' A HiddenField renders as a hidden input and keeps whatever Value it holds across
            ' postbacks. The password box beside it comes back empty instead. Nothing here sets a
            ' starting Value.
            Dim ctrl As New HiddenField()
            Me.hdnCodAccesoRemLogin = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnCodAccesoRemLogin"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1818, 60, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1878, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            ' One of two RequiredFieldValidators on txtNumFacturaE; the other is RFVNumFacturaE1.
            ' On an empty or blank box both fail and each shows its own asterisk.
            Dim ctrl As New RequiredFieldValidator()
            Me.RequiredFieldValidator2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator2"
            ' Names txtNumFacturaE, which is built later in the content. The ID is looked up when
            ' the validator's properties are checked and validation runs, not at construction, so
            ' the box may come after the validator.
            ctrl.ControlToValidate = "txtNumFacturaE"
            ctrl.ErrorMessage = "*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1892, 171, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2063, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRangeValidator1() As RangeValidator
            ' Applies the integer range to txtNumFacturaE. RFVNumFacturaE sets the same bounds and
            ' type on the same box.
            Dim ctrl As New RangeValidator()
            Me.RangeValidator1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RangeValidator1"
            ctrl.ControlToValidate = "txtNumFacturaE"
            ctrl.ErrorMessage = "ERROR"
            ' Eight nines, 99,999,999, is far below Int32's limit of 2,147,483,647, so both bounds
            ' convert as Integer. A bound that did not convert to the chosen Type would make the
            ' validator throw when its properties are checked.
            ctrl.MaximumValue = "99999999"
            ' MinimumValue and MaximumValue are strings, but Type below makes them compare as
            ' Integer. Compared as String, "9" would rank above "10".
            ctrl.MinimumValue = "1"
            ' Values are compared as whole integers. "0", "100000000" and "12a" all fail, while
            ' "00000001" passes as 1. An empty box is not checked here; the required validators
            ' cover that case.
            ctrl.Type = ValidationDataType.Integer
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2077, 243, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""right"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2320, 78, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblSistema1() As Label
            ' A fixed caption, rendered as a span beside ddSistema1. lblSistema2 repeats the same
            ' text for the right-hand list.
            Dim ctrl As New Label()
            Me.lblSistema1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSistema1"
            ctrl.Text = "Sistema"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2398, 70, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "        <td align=""left"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2468, 56, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddSistema1() As DropDownList
            ' Left-hand system list. No items are declared and AutoPostBack stays off, so its
            ' items have to come from server code. Its selection reaches the server only with some
            ' later postback, such as a click on Entrar.
            Dim ctrl As New DropDownList()
            Me.ddSistema1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddSistema1"
            ctrl.Width = New Unit(120.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2524, 96, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""center"" colspan=""2"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2620, 95, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMensajeLogin() As Label
            ' Empty until server code sets its Text. An empty Label still renders an empty span in
            ' this cell.
            Dim ctrl As New Label()
            Me.lblMensajeLogin = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensajeLogin"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2715, 59, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            ' Closes the message row, adds a spacer row 120 pixels high, and opens the centred
            ' cell that holds btnLogin after a non-breaking space.
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "     <tr>" & vbCrLf &
                "        <td style=""height:120px"" align=""center"" colspan=""2"">" & vbCrLf &
                "            &nbsp;</td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td colspan=""2"" align=""center"">" & vbCrLf &
                "            &nbsp;")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2774, 206, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnLogin() As Button
            ' The Entrar button of the left-hand table. No click handler is wired in this class.
            Dim ctrl As New Button()
            Me.btnLogin = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnLogin"
            ctrl.Text = "Entrar"
            ' 130 pixels, the same width as btnConsultar; btnBorrarCampos is wider at 150.
            ctrl.Width = New Unit(130.0, UnitType.Pixel)
            ' Clicking Entrar skips every page validator. On this path an empty invoice number or
            ' a badly formed RFC still reaches the server.
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2980, 114, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            ' Closes the left table and its cell, draws a 200 pixel vertical rule in the middle
            ' column, and opens the right-hand table on its gray background. That makes three
            ' columns, matching the colspan of 3 used in the outer table.
            Dim ctrl As New LiteralControl("</td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "</table></td>" & vbCrLf &
                "            <td><hr style=""height:200px"" /></td>" & vbCrLf &
                "            <td align=""center""><table   style=""height:240px;background-color:#F0F0F0;width:100%;border-width:0px;"">    " & vbCrLf &
                "                <tr>" & vbCrLf &
                "        <td align=""right"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3094, 266, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblSistema2() As Label
            Dim ctrl As New Label()
            Me.lblSistema2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSistema2"
            ctrl.Text = "Sistema"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3360, 70, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    </td>" & vbCrLf &
                "        <td align=""left"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3430, 68, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddSistema2() As DropDownList
            ' Right-hand system list. Unlike ddSistema1, it sets no fixed width, and its items
            ' also have to come from server code.
            Dim ctrl As New DropDownList()
            Me.ddSistema2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddSistema2"
            ' Any change of selection posts the page back at once, with no separate button.
            ctrl.AutoPostBack = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3498, 103, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""right"">Serie</td>" & vbCrLf &
                "        <td align=""left"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3601, 115, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddSerieE() As DropDownList
            Dim ctrl As New DropDownList()
            Me.ddSerieE = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddSerieE"
            ' Text and value both come from Descripcion, so SelectedValue is the displayed
            ' description itself.
            ctrl.DataTextField = "Descripcion"
            ' DataBind throws if a bound row has no Descripcion field, because both properties
            ' name it.
            ctrl.DataValueField = "Descripcion"
            ctrl.Width = New Unit(120.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3716, 169, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""right"">No. Factura</td>" & vbCrLf &
                "        <td align=""left"">")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3885, 107, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtNumFacturaE() As TextBox
            ' Four of the six validators watch this box: RequiredFieldValidator2, RangeValidator1,
            ' RFVNumFacturaE1 and RFVNumFacturaE. Renaming it means changing the ControlToValidate
            ' string in all four.
            Dim ctrl As New TextBox()
            Me.txtNumFacturaE = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtNumFacturaE"
            ctrl.Width = New Unit(120.0, UnitType.Pixel)
            ' 3992 + 76 = 4068, where the whitespace piece __control17 starts.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3992, 76, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4068, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRFVNumFacturaE1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Me.RFVNumFacturaE1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RFVNumFacturaE1"
            ctrl.ControlToValidate = "txtNumFacturaE"
            ctrl.ErrorMessage = "*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4082, 163, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4245, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRFVNumFacturaE() As RangeValidator
            ' RFVNumFacturaE is a RangeValidator with the same bounds and Integer type as
            ' RangeValidator1. On any out-of-range value both of them report.
            Dim ctrl As New RangeValidator()
            Me.RFVNumFacturaE = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RFVNumFacturaE"
            ctrl.ControlToValidate = "txtNumFacturaE"
            ctrl.ErrorMessage = "ERROR"
            ctrl.MaximumValue = "99999999"
            ctrl.MinimumValue = "1"
            ' Accepts 1 to 99999999 as an integer. Empty input is left to the required validators.
            ctrl.Type = ValidationDataType.Integer
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4259, 242, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td align=""center"" colspan=""2"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4501, 91, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMensaje() As Label
            Dim ctrl As New Label()
            Me.lblMensaje = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4592, 54, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Closes the message row and opens a spacer cell 120 pixels high. That cell holds the
            ' result buttons and file labels that follow.
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "     <tr>" & vbCrLf &
                "        <td style=""height:120px"" align=""center"" colspan=""2"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4646, 113, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnPDF() As ImageButton
            Dim ctrl As New ImageButton()
            ' An ImageButton keeps CausesValidation at its default of True. A click on it
            ' therefore runs every validator on the page before the postback, just as btnConsultar
            ' does.
            Me.btnPDF = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnPDF"
            ' A root-relative path, not an app-relative ~/ path. It is used as written and is not
            ' adjusted for the application's virtual path.
            ctrl.ImageUrl = "/facturas/design/pdFile1.png"
            ' Nothing is rendered while Visible is False. The result buttons appear only once
            ' server code sets Visible to True, and the same holds for btnXML and the file labels
            ' below.
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4759, 120, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4879, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnXML() As ImageButton
            Dim ctrl As New ImageButton()
            Me.btnXML = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnXML"
            ctrl.ImageUrl = "/facturas/design/xmlFile1.png"
            ' Visible is kept in view state. Once server code shows this button, it stays shown on
            ' later postbacks until code hides it again.
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4893, 121, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5014, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblArchivoXML() As Label
            ' The first of four file labels in a row: lblArchivoXML, lblArchivoXML0, lblArchivoPDF
            ' and lblArchivoPDF0. Each starts hidden and without text.
            Dim ctrl As New Label()
            Me.lblArchivoXML = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoXML"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5028, 73, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5101, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblArchivoXML0() As Label
            Dim ctrl As New Label()
            Me.lblArchivoXML0 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoXML0"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5115, 74, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            ' Length 16 is 2 for vbCrLf, 8 spaces and the 6 characters of &nbsp;. The non-breaking
            ' space separates the XML labels from the PDF labels.
            Dim ctrl As New LiteralControl(vbCrLf & "        &nbsp;")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5189, 16, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblArchivoPDF() As Label
            Dim ctrl As New Label()
            Me.lblArchivoPDF = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoPDF"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5205, 73, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5278, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblArchivoPDF0() As Label
            Dim ctrl As New Label()
            Me.lblArchivoPDF0 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoPDF0"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5292, 74, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            ' Length 20 is the 6 characters of <br />, 2 for vbCrLf and 12 spaces. The break puts
            ' lblArchivo on a line of its own.
            Dim ctrl As New LiteralControl("<br />" & vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5366, 20, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblArchivo() As Label
            Dim ctrl As New Label()
            ' Unlike the four file labels above, this one starts visible. It shows nothing until
            ' its Text is set.
            Me.lblArchivo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivo"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5386, 54, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    <tr>" & vbCrLf &
                "        <td colspan=""2"" align=""center"">" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5440, 91, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnBorrarCampos() As Button
            Dim ctrl As New Button()
            ' Keeps CausesValidation at its default of True. Once shown, a click on it runs every
            ' validator on the page before posting back.
            Me.btnBorrarCampos = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnBorrarCampos"
            ' Hidden until server code sets Visible to True; until then nothing of it reaches the
            ' browser.
            ctrl.Visible = False
            ctrl.Text = "Consultar Otra Factura"
            ctrl.Width = New Unit(150.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5531, 128, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            ' Six characters, matching its trace length of 6. It puts one non-breaking space
            ' between btnBorrarCampos and btnConsultar.
            Dim ctrl As New LiteralControl("&nbsp;")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5659, 6, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnConsultar() As Button
            Dim ctrl As New Button()
            Me.btnConsultar = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnConsultar"
            ' CausesValidation is left at its default of True and no validator sets a
            ' ValidationGroup. The browser therefore holds the postback until every validator on
            ' the page passes, the RFC ones included. On the server, Page.Validate runs before the
            ' click event fires.
            ctrl.Text = "Consultar"
            ctrl.Width = New Unit(130.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5665, 78, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            ' Closes both inner tables and their shared row, then opens an Informacion fieldset
            ' whose Sistema cell receives lblBD.
            Dim ctrl As New LiteralControl("</td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "</table></td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td colspan=""3"">" & vbCrLf &
                "            <fieldset>" & vbCrLf &
                "            <legend>Informacion</legend>" & vbCrLf &
                "            <table>" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td>Sistema</td>" & vbCrLf &
                "                    <td>" & vbCrLf &
                "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5743, 277, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblBD() As Label
            Dim ctrl As New Label()
            Me.lblBD = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblBD"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6020, 49, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            ' Closes the Informacion table and fieldset, then the outer table and the fieldset
            ' opened by __control2. Everything added after this piece sits outside that form
            ' layout.
            Dim ctrl As New LiteralControl(vbCrLf & "                    </td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td></td>" & vbCrLf &
                "                    <td></td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td></td>" & vbCrLf &
                "                    <td></td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "            </table></fieldset>" & vbCrLf &
                "            </td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "    </table>" & vbCrLf &
                "    " & vbCrLf &
                "</fieldset>" & vbCrLf)
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6069, 366, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            ' Opens a full-width table inside the update panel. Its first centred cell holds
            ' Label1, and the next row holds the hidden trigger button.
            Dim ctrl As New LiteralControl(vbCrLf & "            <table width=""100%"">" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td align=""center"">" & vbCrLf &
                "                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6558, 123, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As New Label()
            ' Lives inside UpdatePanel2, which is Conditional. A change made to it during a
            ' partial postback started outside that panel shows only if Update is called.
            Me.Label1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6681, 50, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    </td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td align=""center"">" & vbCrLf &
                "                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6731, 139, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBtnAgregarNotaEntrada() As Button
            Dim ctrl As New Button()
            Me.BtnAgregarNotaEntrada = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' Hidden by style rather than by Visible=False so the button is still rendered and can
            ' serve as the popup extender's target. The user never sees it, but it keeps its place
            ' in the layout.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "visibility: hidden;")
            ctrl.ID = "BtnAgregarNotaEntrada"
            ctrl.CausesValidation = False
            ctrl.Text = "ReLogin"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6870, 124, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            ' Closes the table around Label1 and the trigger button, then writes two style blocks.
            ' FondoAplicacion gives the popup backdrop a gray color at 70 percent opacity, set
            ' twice, as filter: alpha(opacity=70) and as opacity: 0.7.
            Dim ctrl As New LiteralControl(vbCrLf & "                    </td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "            </table>            " & vbCrLf &
                "<style type=""text/css"">" & vbCrLf &
                "    .CajaDialogo" & vbCrLf &
                "    {" & vbCrLf &
                "        background-color: #99ffcc;" & vbCrLf &
                "        border-width: 4px;" & vbCrLf &
                "        border-style: outset;" & vbCrLf &
                "        border-color: Yellow;" & vbCrLf &
                "        padding: 0px;" & vbCrLf &
                "        width: 200px;" & vbCrLf &
                "        font-weight: bold;" & vbCrLf &
                "        font-style: italic;" & vbCrLf &
                "    }" & vbCrLf &
                "    .CajaDialogo div" & vbCrLf &
                "    {" & vbCrLf &
                "        margin: 5px;" & vbCrLf &
                "        text-align: center;" & vbCrLf &
                "    }" & vbCrLf &
                "</style>" & vbCrLf &
                "<style type=""text/css"">" & vbCrLf &
                "    /* " & vbCrLf &
                "    " & vbCrLf &
                "    .... */" & vbCrLf &
                "    .FondoAplicacion" & vbCrLf &
                "    {" & vbCrLf &
                "        background-color: Gray;" & vbCrLf &
                "        filter: alpha(opacity=70);" & vbCrLf &
                "        opacity: 0.7;    " & vbCrLf &
                "    }" & vbCrLf &
                "</style>" & vbCrLf &
                vbCrLf)
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6994, 666, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            ' Opens the white div and table that frame the popup's heading and grid; __control51
            ' closes them. Unlike most literals here, it is built without setting TemplateControl.
            Dim ctrl As New LiteralControl(vbCrLf & "    <div style=""background-color:White"">" & vbCrLf &
                "        <table>" & vbCrLf &
                "            <tr>" & vbCrLf &
                "                <td>SELECCIONE SU RFC</td>" & vbCrLf &
                "            </tr>" & vbCrLf &
                "            <tr>" & vbCrLf &
                "                <td>")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7733, 180, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            ' FooterStyle colors. The grid leaves ShowFooter at its default of False, so no footer
            ' row uses them. FromArgb with three arguments gives an opaque color; 153, 204, 204 is
            ' #99CCCC.
            __ctrl.BackColor = System.Drawing.Color.FromArgb(153, 204, 204)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
            ' SelectedItemStyle applies only to the row at SelectedIndex, which starts at -1. No
            ' row uses it until server code selects one.
            __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 153, 153)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 255, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As DataGridPagerStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(153, 204, 204)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            ' Takes effect only when paging is on. This grid leaves AllowPaging at its default of
            ' False, so no pager row appears.
            __ctrl.Mode = PagerMode.NumericPages
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
            ' No AlternatingItemStyle is set, so every data row gets this white background and the
            ' dark blue text 0, 51, 153, which is #003399.
            __ctrl.BackColor = System.Drawing.Color.White
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
            ' ShowHeader stays at its default of True, so the header row with the column titles
            ' uses this style, with light text on the #003399 background.
            __ctrl.Font.Names = New String() {"Verdana"}
            __ctrl.Font.Bold = True
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 204, 255)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As BoundColumn
            Dim column As New BoundColumn()
            ' A hidden column sends no cell to the browser but still counts in the cell index.
            column.Visible = False
            ' Binding throws if the data source has no RFC field. The link column's DataBinding
            ' handler reads the same field.
            column.DataField = "RFC"
            column.HeaderText = "RFC"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As BoundColumn
            Dim column As New BoundColumn()
            ' Like RFC, RazonSocial and Direccion below must exist in every bound row, or binding
            ' throws.
            column.DataField = "RazonSocial"
            column.HeaderText = "Razon Social"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As BoundColumn
            Dim column As New BoundColumn()
            column.DataField = "Direccion"
            column.HeaderText = "Direccion"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            ' Length 22 is 2 for vbCrLf, 8 tabs and 12 spaces. __control49 is built the same way
            ' with 8 spaces, giving 18.
            Dim ctrl As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9333, 22, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As LinkButton
            ' CommandArgument is left empty. A handler of the grid's ItemCommand tells the rows
            ' apart by the DataGridItem carried in its event arguments, not by the argument.
            Dim ctrl As New LinkButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' Clicking the link raises the grid's ItemCommand with CommandName "RFC".
            ctrl.CommandName = "RFC"
            ' Picking a row does not run the page validators, so empty form fields do not block
            ' the choice.
            ctrl.CausesValidation = False
            ctrl.ID = "btnRFC"
            ' Text is filled in during row binding, so the links have no text until the grid is
            ' data-bound.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control48
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9355, 160, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As EventArgs)
            ' The cast holds because this handler is attached only to the link built in
            ' __control48.
            Dim target As LinkButton = CType(sender, LinkButton)
            ' The template is instantiated inside each row, so BindingContainer is that row's
            ' DataGridItem. For a row whose RFC is ABC010203XY1, the link text becomes
            ' ABC010203XY1.
            Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
            ' DataItem is set only while the row is being bound. The data source must expose an
            ' RFC field, or Eval throws. A DBNull value becomes empty link text.
            target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "RFC"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9515, 18, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As Control)
            ' These three pieces make up one cell of the RFC column and are built again for each
            ' row.
            Dim parser As IParserAccessor = __ctrl
            ' Added in this order, the link sits between two whitespace literals inside its cell.
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            parser.AddParsedSubObject(Me.__BuildControl__control48())
            parser.AddParsedSubObject(Me.__BuildControl__control49())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As TemplateColumn
            Dim column As New TemplateColumn()
            ' The template is instantiated once per data row, so each row gets its own btnRFC
            ' link. Each row is its own naming container, so the repeated ID does not clash.
            column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control46))
            column.HeaderText = "RFC"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As DataGridColumnCollection)
            ' Cell order follows the add order: 0 is the hidden RFC column, 1 Razon Social, 2
            ' Direccion, 3 the RFC link. Any code reading cells by index depends on this order.
            __ctrl.Add(Me.__BuildControl__control42())
            __ctrl.Add(Me.__BuildControl__control43())
            __ctrl.Add(Me.__BuildControl__control44())
            __ctrl.Add(Me.__BuildControl__control45())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDatosRFC() As DataGrid
            ' No data source is set here. Rows appear only after server code assigns one and calls
            ' DataBind.
            Dim ctrl As New DataGrid()
            Me.DatosRFC = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "DatosRFC"
            ctrl.HorizontalAlign = HorizontalAlign.Center
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Small
            ' Only the four columns added below are shown. Other fields of the data source are
            ' ignored.
            ctrl.AutoGenerateColumns = False
            ctrl.Width = New Unit(95.0, UnitType.Percentage)
            ctrl.BackColor = System.Drawing.Color.White
            ctrl.BorderColor = System.Drawing.Color.FromArgb(51, 102, 204)
            ctrl.BorderStyle = BorderStyle.None
            ctrl.BorderWidth = New Unit(1.0, UnitType.Pixel)
            ' Four pixels of padding inside every cell, header cells included.
            ctrl.CellPadding = 4
            ' Each of these subs fills one of the grid's own style objects in place.
            Me.__BuildControl__control36(ctrl.FooterStyle)
            Me.__BuildControl__control37(ctrl.SelectedItemStyle)
            Me.__BuildControl__control38(ctrl.PagerStyle)
            Me.__BuildControl__control39(ctrl.ItemStyle)
            Me.__BuildControl__control40(ctrl.HeaderStyle)
            Me.__BuildControl__control41(ctrl.Columns)
            ' 7913 + 1732 = 9645, where __control50 starts right after the grid.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7913, 1732, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LiteralControl
            ' Closes the grid's cell and row, and opens the right-aligned cell for the Cerrar X
            ' button.
            Dim ctrl As New LiteralControl("</td>" & vbCrLf &
                "            </tr>" & vbCrLf &
                "            <tr>" & vbCrLf &
                "                <td align=""right"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9645, 78, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancelarNotaEntrada() As Button
            Dim ctrl As New Button()
            Me.btnCancelarNotaEntrada = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnCancelarNotaEntrada"
            ' Closing does not run the page validators. The extender sets neither OkControlID nor
            ' CancelControlID, so this button is an ordinary postback rather than a client-side
            ' close.
            ctrl.CausesValidation = False
            ctrl.BorderStyle = BorderStyle.None
            ' A white background matches the white div opened by __control35. With BorderStyle set
            ' to None as well, the button shows as plain text on the popup.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color:White;")
            ctrl.Text = "Cerrar X"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9723, 149, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                </td>" & vbCrLf &
                "            </tr>" & vbCrLf &
                "        </table>" & vbCrLf &
                "    </div>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9872, 74, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlpnlSeleccionarDatos() As Panel
            ' Renders as a div. mpeSeleccion names it in PopupControlID, so its ID must stay
            ' pnlSeleccionarDatos.
            Dim ctrl As New Panel()
            Me.pnlSeleccionarDatos = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' Starts hidden so the panel does not show in the page flow before the popup extender
            ' takes it over and shows it as a dialog.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none")
            ctrl.ID = "pnlSeleccionarDatos"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            ' The panel children render in this order: heading, grid, the Cerrar X button, then
            ' closing tags. __control35 opens the div and table that __control51 closes.
            parser.AddParsedSubObject(Me.__BuildControlDatosRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            parser.AddParsedSubObject(Me.__BuildControlbtnCancelarNotaEntrada())
            parser.AddParsedSubObject(Me.__BuildControl__control51())
            ' 7660 + 2298 = 9958, the start of __control52. The panel's span encloses the spans of
            ' its children, the first of which, __control35, starts 73 positions later at 7733.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7660, 2298, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "    " & vbCrLf & "           ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9958, 21, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlmpeSeleccion() As AjaxControlToolkit.ModalPopupExtender
            Dim ctrl As New AjaxControlToolkit.ModalPopupExtender()
            Me.mpeSeleccion = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' TargetControlID and PopupControlID hold server IDs, not client IDs. The button, the
            ' panel and this extender are all built in the same template, so the IDs are matched
            ' within one naming container.
            ctrl.ID = "mpeSeleccion"
            ' The popup opens from a button hidden with CSS visibility, not with Visible=False. A
            ' control with Visible=False is not rendered at all, and the extender would have no
            ' element to attach to. Renaming BtnAgregarNotaEntrada means changing this ID too.
            ctrl.TargetControlID = "BtnAgregarNotaEntrada"
            ctrl.PopupControlID = "pnlSeleccionarDatos"
            ' Draws a shadow around the popup panel when it is shown.
            ctrl.DropShadow = True
            ' Must match the .FondoAplicacion rule in the style block written before the panel.
            ' Renaming only one of them leaves the backdrop unstyled.
            ctrl.BackgroundCssClass = "FondoAplicacion"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9979, 213, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As LiteralControl
            ' Length 10 is 2 for vbCrLf plus 8 spaces.
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10192, 10, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As Control)
            ' Fills UpdatePanel2's content. The style block is added before the panel and the
            ' extender, so the backdrop class is defined earlier in the page than the popup that
            ' uses it.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlLabel1())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControlBtnAgregarNotaEntrada())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlpnlSeleccionarDatos())
            parser.AddParsedSubObject(Me.__BuildControl__control52())
            parser.AddParsedSubObject(Me.__BuildControlmpeSeleccion())
            parser.AddParsedSubObject(Me.__BuildControl__control53())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            ' An UpdatePanel, like the extender inside it, throws unless the page has a
            ' ScriptManager, and this content declares none.
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanel2 = ctrl
            ctrl.TemplateControl = Me
            ' The popup, the grid and the hidden trigger button are all built inside this panel's
            ' template, so they are refreshed together with it.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control31))
            ctrl.ID = "UpdatePanel2"
            ' Inline makes the panel render as a span rather than a div.
            ctrl.RenderMode = UpdatePanelRenderMode.Inline
            ' Conditional: the panel refreshes only when one of its own controls posts back or
            ' when Update is called. A partial postback from outside leaves its content as it was.
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' 6435 + 3809 = 10244, where the script piece __control54 starts. __control32, the
            ' panel's first child, starts at 6558, which is 123 positions into the panel's span.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6435, 3809, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As LiteralControl
            ' When the first control has text, the other two are disabled and grayed. When it is
            ' empty, they are enabled again. Disabled inputs are not posted, so the server sees
            ' those fields as empty. A second or third ID with no element is skipped, because
            ' getElementById returns null and null != undefined is false.
            Dim ctrl As New LiteralControl(vbCrLf & "    " & vbCrLf &
                "    <script >" & vbCrLf &
                "        function inabilitar(controlConFocus, controlInabilitar1, controlInabilitar2) {// controlHabilitar1, controlHabilitar2, controlInabilitar1, controlInabilitar2) {" & vbCrLf &
                "            var ConFocus = document.getElementById(controlConFocus);" & vbCrLf &
                "           // var Habilitar1 = document.getElementById(controlHabilitar1);" & vbCrLf &
                "            //var Habilitar2 = document.getElementById(controlHabilitar2);" & vbCrLf &
                "            var Inabilitar1 = document.getElementById(controlInabilitar1);" & vbCrLf &
                "            var Inabilitar2 = document.getElementById(controlInabilitar2);" & vbCrLf &
                vbCrLf &
                "            if (ConFocus.value != '') {" & vbCrLf &
                "               /* Habilitar1.disabled = false;" & vbCrLf &
                "                Habilitar1.style.backgroundColor = ""#FFFFFF"";" & vbCrLf &
                "                Habilitar2.disabled = false;" & vbCrLf &
                "                Habilitar2.style.backgroundColor = ""#FFFFFF"";*/" & vbCrLf &
                vbCrLf &
                "                if (Inabilitar1 != undefined) {" & vbCrLf &
                "                    Inabilitar1.disabled = true;" & vbCrLf &
                "                    Inabilitar1.style.backgroundColor = ""#CCCCCC"";" & vbCrLf &
                "                }                " & vbCrLf &
                vbCrLf &
                "                if (Inabilitar2 != undefined) {" & vbCrLf &
                "                    Inabilitar2.disabled = true;" & vbCrLf &
                "                    Inabilitar2.style.backgroundColor = ""#CCCCCC"";" & vbCrLf &
                "                }" & vbCrLf &
                "            }" & vbCrLf &
                "            else {" & vbCrLf &
                "                if (Inabilitar1 != undefined) {" & vbCrLf &
                "                    Inabilitar1.disabled = false;                " & vbCrLf &
                "                    Inabilitar1.style.backgroundColor = ""#FFFFFF"";" & vbCrLf &
                "                }" & vbCrLf &
                "                " & vbCrLf &
                "                if (Inabilitar2 != undefined) {" & vbCrLf &
                "                    Inabilitar2.disabled = false;" & vbCrLf &
                "                    Inabilitar2.style.backgroundColor = ""#FFFFFF"";" & vbCrLf &
                "                }" & vbCrLf &
                "            }" & vbCrLf &
                "        }" & vbCrLf &
                "</script>" & vbCrLf)
            ' This is the last span of the content, ending at 10244 + 1704 = 11948.
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10244, 1704, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            ' The order here is the render order. The literal pieces carry raw opening and closing
            ' tags of the fieldset and tables: __control2 opens them and __control30 closes them.
            ' Moving or dropping one piece breaks the nesting.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControltxtRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControlRFVRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControlRegularExpressionValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControltxtCodAccesoRemLogin())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControlhdnCodAccesoRemLogin())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator2())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlRangeValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.__BuildControllblSistema1())
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            parser.AddParsedSubObject(Me.__BuildControlddSistema1())
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(Me.__BuildControllblMensajeLogin())
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(Me.__BuildControlbtnLogin())
            parser.AddParsedSubObject(Me.__BuildControl__control13())
            parser.AddParsedSubObject(Me.__BuildControllblSistema2())
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControlddSistema2())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControlddSerieE())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControltxtNumFacturaE())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlRFVNumFacturaE1())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlRFVNumFacturaE())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControllblMensaje())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlbtnPDF())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            parser.AddParsedSubObject(Me.__BuildControlbtnXML())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoXML())
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoXML0())
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoPDF())
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoPDF0())
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(Me.__BuildControllblArchivo())
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            parser.AddParsedSubObject(Me.__BuildControlbtnBorrarCampos())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControlbtnConsultar())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControllblBD())
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            ' The update panel and the script come after __control30 has closed the fieldset, so
            ' the popup area renders outside the form tables.
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel2())
            parser.AddParsedSubObject(Me.__BuildControl__control54())
        End Sub

        ''' <summary>
        ''' Called only from FrameworkInitialize with this page as its argument, so __ctrl and Me
        ''' are the same object here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As default_aspx)
            ' Must be set before the content template below is added. AddContentTemplate fills the
            ' master's ContentPlaceHolder1, and a master without that ID makes the request fail.
            __ctrl.MasterPageFile = "~/MasterPage1.master"
            ' Culture is set before any control is built, so culture-dependent formatting in the
            ' controls follows it.
            Me.InitializeCulture()
            ' CompiledTemplateBuilder only holds a delegate to __BuildControlContent1. The content
            ' controls are created later, when the master instantiates ContentPlaceHolder1, not
            ' during this call.
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base setup runs first, then the control tree is built, then the file
            ' dependencies are added. The tree must exist before later lifecycle steps reach the
            ' controls.
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            ' Reads the list the constructor stored. FrameworkInitialize runs after construction,
            ' so the list is already in place when it is added for this instance.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation. Form, query string and cookie values are checked when
            ' first read, and markup-like input makes that read throw.
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' A fixed value, so every instance of the page reports the same type hash.
            Return 1943995207
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Passes the context unchanged to the base handler, which runs the whole page
            ' lifecycle for the request, from init through render.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
