' Builds part of the autofactura page's control tree. Each builder method creates one control or
' static HTML fragment, sets its ID and properties, and returns it. Panel and template builders
' call the smaller builders in markup order and add the results as children. Two conditional
' UpdatePanels hold most of the content: upRFC wraps pnlRFC, which holds the txtRFC box, its
' validator and the btnAltaEmpresa and btnValidarRFC buttons. upFacturaRealizada wraps the hidden
' pnlFacturaRealizada, which holds the PDF and XML image buttons, the file labels and the AQUI
' link. Named controls are stored in inherited fields so the page's own code can show, hide and
' fill them.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class autofactura_aspx
        Inherits Global.autofactura

        ''' <summary>
        ''' Ends the cell, row and table markup inside pnlRFC. It is added as the panel's last
        ''' child, so the HTML it closes has to be opened by the fragments added before it.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control68() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            ")
            ' Each builder passes the finished control to __PageInspector_SetTraceData in an
            ' object array whose first item is the control. Literal fragments end the array with
            ' True, and named controls end it with False.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24343, 162, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds pnlRFC and fills it with its thirteen children. The panel's contents exist only
        ''' once upRFC instantiates its template and __BuildControl__control61 calls this method.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlpnlRFC() As Panel
            Dim ctrl As New Panel()
            ' The inherited field is set as soon as the panel exists, so page code can use pnlRFC
            ' directly instead of searching the tree with FindControl.
            pnlRFC = ctrl
            ctrl.TemplateControl = Me
            ' The page's StyleSheetTheme skin is applied before ID and DefaultButton are assigned,
            ' so the values set below take precedence over anything the skin sets.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "pnlRFC"
            ' Pressing Enter inside the panel submits btnValidarRFC. The string must match the ID
            ' that __BuildControlbtnValidarRFC gives its button, because Panel fails at render
            ' time when it cannot find the named default button.
            ctrl.DefaultButton = "btnValidarRFC"
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control63()
            ' Children are added through IParserAccessor in markup order, and that order is also
            ' the render order. Literal fragments and server controls interleave to form the
            ' panel's HTML, so moving one call would split a tag or put a control in the wrong
            ' cell.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControllblMensaje3())
            parser.AddParsedSubObject(Me.__BuildControl__control64())
            parser.AddParsedSubObject(Me.__BuildControltxtRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control65())
            parser.AddParsedSubObject(Me.__BuildControlRFVRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control66())
            parser.AddParsedSubObject(Me.__BuildControllblMensaje2())
            parser.AddParsedSubObject(Me.__BuildControlbtnAltaEmpresa())
            parser.AddParsedSubObject(Me.__BuildControl__control67())
            parser.AddParsedSubObject(Me.__BuildControlbtnValidarRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control68())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22422, 2095, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Trailing whitespace that follows pnlRFC inside upRFC's content template.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control69() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24517, 26, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Template callback for upRFC. The container is the template container the UpdatePanel
        ''' supplies, and the callback adds the leading whitespace, pnlRFC and the trailing
        ''' whitespace. Each instantiation builds new controls and reassigns the inherited fields.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control61(container As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control62()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControlpnlRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control69())
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlupRFC() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            upRFC = ctrl
            ctrl.TemplateControl = Me
            ' Building the content is deferred. The delegate runs __BuildControl__control61 only
            ' when the UpdatePanel instantiates its ContentTemplate, not when this method returns.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control61))
            ctrl.ID = "upRFC"
            ' With Conditional mode, upRFC re-renders on an asynchronous postback only when one of
            ' its own children or triggers causes the postback, or when server code calls
            ' Update(). Other panels' postbacks leave it untouched.
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22279, 2322, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control70() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24601, 22, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control72() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24964, 30, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Opens the 782-pixel centred table and leaves the sentence "SU FACTURA ES LA "
        ''' unfinished. The text of lblFactura0, added next, completes the sentence inline before
        ''' __BuildControl__control74 closes the cell.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control73() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                <table style="" text-align:center; width: 782px; border-width: 0px;"">" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>SU FACTURA ES LA ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25061, 207, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' No Text is set here, so the sentence in the first cell ends blank until page code
        ''' assigns this label's text.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControllblFactura0() As Label
            Dim ctrl As New Label()
            lblFactura0 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblFactura0"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25268, 55, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control74() As LiteralControl
            ' Closes the message cell and opens a 100-pixel-high row. That row's single cell holds
            ' the download buttons and all the file and message labels until
            ' __BuildControl__control83 closes it.
            Dim ctrl As New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr style=""height: 100px;"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <br />" & vbCrLf & "                                            <br />" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25323, 309, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Starts hidden, and a server control with Visible set to False emits no markup at all.
        ''' Page code must set Visible to True before the button can appear. The ID "btnPDF" is also
        ''' named by the PostBackTrigger in __BuildControl__control86, so renaming one means
        ''' renaming the other.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlbtnPDF() As ImageButton
            Dim ctrl As New ImageButton()
            btnPDF = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnPDF"
            ' The leading slash makes this path relative to the site root, not the application
            ' root as a "~/" path would be.
            ctrl.ImageUrl = "/facturas/design/pdFile1.png"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25632, 151, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control75() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25783, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Same pattern as btnPDF. The button is hidden until page code shows it, and its ID
        ''' "btnXML" is the one the PostBackTrigger in __BuildControl__control87 refers to.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlbtnXML() As ImageButton
            Dim ctrl As New ImageButton()
            btnXML = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnXML"
            ctrl.ImageUrl = "/facturas/design/xmlFile1.png"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25829, 152, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control76() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25981, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' The four file labels (lblArchivoXML, lblArchivoXML0, lblArchivoPDF, lblArchivoPDF0) all
        ''' start hidden and render nothing until page code makes them visible.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControllblArchivoXML() As Label
            Dim ctrl As New Label()
            lblArchivoXML = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoXML"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26027, 73, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control77() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26100, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblArchivoXML0() As Label
            Dim ctrl As New Label()
            lblArchivoXML0 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoXML0"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26146, 74, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control78() As LiteralControl
            ' Adds a non-breaking space between the XML labels and the PDF labels, so the two
            ' groups do not run together when both are shown.
            Dim ctrl As New LiteralControl(vbCrLf & "                                            &nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26220, 52, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblArchivoPDF() As Label
            Dim ctrl As New Label()
            lblArchivoPDF = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoPDF"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26272, 73, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control79() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26345, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblArchivoPDF0() As Label
            Dim ctrl As New Label()
            lblArchivoPDF0 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivoPDF0"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26391, 74, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control80() As LiteralControl
            Dim ctrl As New LiteralControl("<br />" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26465, 52, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Unlike the file labels, lblArchivo starts visible. With no Text it renders an empty
        ''' span, which takes no visible space until page code writes to it.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControllblArchivo() As Label
            Dim ctrl As New Label()
            lblArchivo = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblArchivo"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26517, 54, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control81() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26571, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Also visible from the start, and placed after lblArchivo on the same line, with no
        ''' separator between them.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControllblMensaje() As Label
            Dim ctrl As New Label()
            lblMensaje = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26617, 54, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control82() As LiteralControl
            ' Adds two line breaks and the start of the sentence "PARA REALIZAR OTRA FACTURA ".
            ' The LinkButton that follows supplies the final word "AQUI".
            Dim ctrl As New LiteralControl(vbCrLf & "                                            <br />" & vbCrLf & "                                            <br />" & vbCrLf & "                                            PARA REALIZAR OTRA FACTURA ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26671, 177, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Renders as a link that posts back through script. As a child of upFacturaRealizada's
        ''' content, its click causes an asynchronous postback that refreshes that panel, unlike
        ''' btnPDF and btnXML, which have full-postback triggers.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlbtnNuevaFactura() As LinkButton
            Dim ctrl As New LinkButton()
            btnNuevaFactura = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnNuevaFactura"
            ctrl.Text = "AQUI"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26848, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control83() As LiteralControl
            Dim ctrl As New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26929, 120, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the result block. Because the panel itself starts hidden, none of its children
        ''' render even when they are visible, so page code must set pnlFacturaRealizada.Visible to
        ''' True as well as any child's Visible.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlpnlFacturaRealizada() As Panel
            Dim ctrl As New Panel()
            pnlFacturaRealizada = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "pnlFacturaRealizada"
            ctrl.Visible = False
            ' Children are added in markup order, which is also render order. The literal
            ' fragments between the controls open and close the table cells, so the sequence has
            ' to stay exactly as it is.
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control73()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControllblFactura0())
            parser.AddParsedSubObject(Me.__BuildControl__control74())
            parser.AddParsedSubObject(Me.__BuildControlbtnPDF())
            parser.AddParsedSubObject(Me.__BuildControl__control75())
            parser.AddParsedSubObject(Me.__BuildControlbtnXML())
            parser.AddParsedSubObject(Me.__BuildControl__control76())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoXML())
            parser.AddParsedSubObject(Me.__BuildControl__control77())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoXML0())
            parser.AddParsedSubObject(Me.__BuildControl__control78())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoPDF())
            parser.AddParsedSubObject(Me.__BuildControl__control79())
            parser.AddParsedSubObject(Me.__BuildControllblArchivoPDF0())
            parser.AddParsedSubObject(Me.__BuildControl__control80())
            parser.AddParsedSubObject(Me.__BuildControllblArchivo())
            parser.AddParsedSubObject(Me.__BuildControl__control81())
            parser.AddParsedSubObject(Me.__BuildControllblMensaje())
            parser.AddParsedSubObject(Me.__BuildControl__control82())
            parser.AddParsedSubObject(Me.__BuildControlbtnNuevaFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control83())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24994, 2067, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control84() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27061, 26, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Template callback for upFacturaRealizada. It adds the leading whitespace,
        ''' pnlFacturaRealizada and the trailing whitespace to the container each time the template
        ''' is instantiated.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control71(container As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control72()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControlpnlFacturaRealizada())
            parser.AddParsedSubObject(Me.__BuildControl__control84())
        End Sub

        ''' <summary>
        ''' A PostBackTrigger makes btnPDF cause a full page postback even though it sits inside an
        ''' UpdatePanel. Its handler's response is then delivered as an ordinary page response
        ''' rather than being parsed as a partial update.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control86() As PostBackTrigger
            Dim trigger As New PostBackTrigger()
            trigger.ControlID = "btnPDF"
            Return trigger
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control87() As PostBackTrigger
            Dim trigger As New PostBackTrigger()
            trigger.ControlID = "btnXML"
            Return trigger
        End Function

        ''' <summary>
        ''' Registers both full-postback triggers on the collection passed in, which is
        ''' upFacturaRealizada's Triggers. The ControlIDs are resolved later, when the UpdatePanel
        ''' initializes, so btnPDF and btnXML must exist in its content by then.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control85(triggers As UpdatePanelTriggerCollection)
            Dim pdfTrigger As PostBackTrigger = Me.__BuildControl__control86()
            triggers.Add(pdfTrigger)
            Dim xmlTrigger As PostBackTrigger = Me.__BuildControl__control87()
            triggers.Add(xmlTrigger)
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlupFacturaRealizada() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            upFacturaRealizada = ctrl
            ctrl.TemplateControl = Me
            ' As with upRFC, the content is built only when the template is instantiated, and this
            ' is when the btnPDF and btnXML fields get their controls.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control71))
            ctrl.ID = "upFacturaRealizada"
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' Triggers are added after ID and UpdateMode are set, and before the panel is returned
            ' to its parent.
            Me.__BuildControl__control85(ctrl.Triggers)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24623, 2522, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control88() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27145, 22, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control90() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27287, 30, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control91() As LiteralControl
            ' Opens a full-width table with a black header row spanning four columns that reads
            ' "Datos de la Empresa". It then starts a row whose first cell says "Razón Social" and
            ' opens the value cell that the next controls fill.
            Dim ctrl As New LiteralControl(vbCrLf & "                                <table width=""100%"">" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td bgcolor=""#000000"" colspan=""4""><font face=""Courier New"" color=""#ffffff"" size=""2""><b>Datos de la Empresa</b></font></td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Razón Social</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27380, 500, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' A bold label that shares the value cell with CRazonSocial. It starts visible, and it
        ''' shows nothing until page code sets its Text.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlLRazonSocial() As Label
            Dim ctrl As New Label()
            LRazonSocial = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LRazonSocial"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27880, 73, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control92() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27953, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Starts hidden, so no input box is rendered in the cell until page code shows it.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlCRazonSocial() As TextBox
            Dim ctrl As New TextBox()
            CRazonSocial = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CRazonSocial"
            ctrl.Visible = False
            ' Columns sets the box's display width to about 40 characters, while MaxLength stops
            ' the browser accepting more than 60 characters.
            ctrl.Columns = 40
            ctrl.MaxLength = 60
            ' The 1S suffix makes the literal a Short, which is the type of the TabIndex property.
            ctrl.TabIndex = 1S
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27999, 205, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Shows "*" beside the field when the box's value, after trimming, equals the validator's
        ''' InitialValue. No InitialValue is set here, so an empty box fails validation.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlRRazonSocial() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RRazonSocial = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RRazonSocial"
            ctrl.ErrorMessage = "*"
            ' Must match the ID set in __BuildControlCRazonSocial. The validator looks up its
            ' target by this ID in the same naming container.
            ctrl.ControlToValidate = "CRazonSocial"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28204, 140, False})
            Return ctrl
        End Function
    End Class
End Namespace
