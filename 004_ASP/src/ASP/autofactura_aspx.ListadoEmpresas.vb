' Builds the company-details form inside the upDatosEmpresa update panel and the company-list grid
' and modal popup for the autofactura page. Each builder creates one control, stores it in its
' page field where one exists, sets its properties and returns it. Container builders add their
' children in document order through IParserAccessor.AddParsedSubObject, so plain markup literals
' and server controls render interleaved exactly as listed. The update panel's content comes from
' a CompiledTemplateBuilder that calls __BuildControl__control89, which in turn builds
' pnlDatosEmpresa. The DataGrid DatosEmpresa gets its styles and seven columns from helper subs
' that receive the grid's own style and column objects, and the modal popup extender finds its
' target, popup and close controls by ID strings.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class autofactura_aspx
        Inherits Global.autofactura

        ''' <summary>
        ''' Builds the company-details panel and all of its labels, inputs, validators, hidden
        ''' fields and buttons. Visible = False means neither the panel nor anything inside it
        ''' renders until page code sets it visible. The children are added in the same order they
        ''' render, so moving a pair of build and add calls moves that control in the page output,
        ''' including where a validator's message appears relative to its input.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlpnlDatosEmpresa() As Panel
            Dim ctrl As New Panel()
            ' Assigning the field here lets page code reach the panel through pnlDatosEmpresa.
            ' This method runs each time the update panel's template is instantiated, and each run
            ' points the field at the new instance.
            pnlDatosEmpresa = ctrl
            ctrl.TemplateControl = Me
            ' The skin is applied before ID and Visible are assigned, so the properties set after
            ' this call take precedence over skin values.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "pnlDatosEmpresa"
            ctrl.Visible = False
            Dim literal91 As LiteralControl = __BuildControl__control91()
            ' Panel, like any Control, implements IParserAccessor. Each AddParsedSubObject call
            ' below appends one child, so the call order is the child order.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(literal91)
            ' Most fields follow the same sequence: a Label, a markup literal, the input, a
            ' RequiredFieldValidator, then a RegularExpressionValidator. The exceptions are noted
            ' where they occur.
            Dim ctlLRazonSocial As Label = __BuildControlLRazonSocial()
            parser.AddParsedSubObject(ctlLRazonSocial)
            Dim literal92 As LiteralControl = __BuildControl__control92()
            parser.AddParsedSubObject(literal92)
            Dim ctlCRazonSocial As TextBox = __BuildControlCRazonSocial()
            parser.AddParsedSubObject(ctlCRazonSocial)
            Dim ctlRRazonSocial As RequiredFieldValidator = __BuildControlRRazonSocial()
            parser.AddParsedSubObject(ctlRRazonSocial)
            Dim literal93 As LiteralControl = __BuildControl__control93()
            parser.AddParsedSubObject(literal93)
            Dim ctlVRazonSocial As RegularExpressionValidator = __BuildControlVRazonSocial()
            parser.AddParsedSubObject(ctlVRazonSocial)
            Dim literal94 As LiteralControl = __BuildControl__control94()
            parser.AddParsedSubObject(literal94)
            ' The Siglas text box is added right after a literal, with no Label of its own, unlike
            ' the fields around it.
            Dim ctlCSiglas As TextBox = __BuildControlCSiglas()
            parser.AddParsedSubObject(ctlCSiglas)
            Dim ctlRSiglas As RequiredFieldValidator = __BuildControlRSiglas()
            parser.AddParsedSubObject(ctlRSiglas)
            Dim literal95 As LiteralControl = __BuildControl__control95()
            parser.AddParsedSubObject(literal95)
            Dim ctlVSiglas As RegularExpressionValidator = __BuildControlVSiglas()
            parser.AddParsedSubObject(ctlVSiglas)
            Dim literal96 As LiteralControl = __BuildControl__control96()
            parser.AddParsedSubObject(literal96)
            Dim ctlLDireccion As Label = __BuildControlLDireccion()
            parser.AddParsedSubObject(ctlLDireccion)
            Dim literal97 As LiteralControl = __BuildControl__control97()
            parser.AddParsedSubObject(literal97)
            Dim ctlCDireccion As TextBox = __BuildControlCDireccion()
            parser.AddParsedSubObject(ctlCDireccion)
            Dim ctlRDireccion As RequiredFieldValidator = __BuildControlRDireccion()
            parser.AddParsedSubObject(ctlRDireccion)
            Dim literal98 As LiteralControl = __BuildControl__control98()
            parser.AddParsedSubObject(literal98)
            Dim ctlVDireccion As RegularExpressionValidator = __BuildControlVDireccion()
            parser.AddParsedSubObject(ctlVDireccion)
            Dim literal99 As LiteralControl = __BuildControl__control99()
            parser.AddParsedSubObject(literal99)
            Dim ctlLColonia As Label = __BuildControlLColonia()
            parser.AddParsedSubObject(ctlLColonia)
            Dim literal100 As LiteralControl = __BuildControl__control100()
            parser.AddParsedSubObject(literal100)
            Dim ctlCColonia As TextBox = __BuildControlCColonia()
            parser.AddParsedSubObject(ctlCColonia)
            Dim ctlRColonia As RequiredFieldValidator = __BuildControlRColonia()
            parser.AddParsedSubObject(ctlRColonia)
            Dim literal101 As LiteralControl = __BuildControl__control101()
            parser.AddParsedSubObject(literal101)
            Dim ctlVColonia As RegularExpressionValidator = __BuildControlVColonia()
            parser.AddParsedSubObject(ctlVColonia)
            Dim literal102 As LiteralControl = __BuildControl__control102()
            parser.AddParsedSubObject(literal102)
            Dim ctlLCiudad As Label = __BuildControlLCiudad()
            parser.AddParsedSubObject(ctlLCiudad)
            Dim literal103 As LiteralControl = __BuildControl__control103()
            parser.AddParsedSubObject(literal103)
            ' Ciudad has an extra literal between its text box and its required validator, so
            ' markup sits between the two in the output.
            Dim ctlCCiudad As TextBox = __BuildControlCCiudad()
            parser.AddParsedSubObject(ctlCCiudad)
            Dim literal104 As LiteralControl = __BuildControl__control104()
            parser.AddParsedSubObject(literal104)
            Dim ctlRCiudad As RequiredFieldValidator = __BuildControlRCiudad()
            parser.AddParsedSubObject(ctlRCiudad)
            Dim literal105 As LiteralControl = __BuildControl__control105()
            parser.AddParsedSubObject(literal105)
            Dim ctlVCiudad As RegularExpressionValidator = __BuildControlVCiudad()
            parser.AddParsedSubObject(ctlVCiudad)
            Dim literal106 As LiteralControl = __BuildControl__control106()
            parser.AddParsedSubObject(literal106)
            Dim ctlLEstado As Label = __BuildControlLEstado()
            parser.AddParsedSubObject(ctlLEstado)
            Dim literal107 As LiteralControl = __BuildControl__control107()
            parser.AddParsedSubObject(literal107)
            ' Estado is a DropDownList. Only a RequiredFieldValidator follows it, with no
            ' regular-expression validator.
            Dim ctlCEstado As DropDownList = __BuildControlCEstado()
            parser.AddParsedSubObject(ctlCEstado)
            Dim ctlREstado As RequiredFieldValidator = __BuildControlREstado()
            parser.AddParsedSubObject(ctlREstado)
            Dim literal108 As LiteralControl = __BuildControl__control108()
            parser.AddParsedSubObject(literal108)
            Dim ctlLCodigoPostal As Label = __BuildControlLCodigoPostal()
            parser.AddParsedSubObject(ctlLCodigoPostal)
            Dim literal109 As LiteralControl = __BuildControl__control109()
            parser.AddParsedSubObject(literal109)
            Dim ctlCCodigoPostal As TextBox = __BuildControlCCodigoPostal()
            parser.AddParsedSubObject(ctlCCodigoPostal)
            Dim ctlRCodigoPostal As RequiredFieldValidator = __BuildControlRCodigoPostal()
            parser.AddParsedSubObject(ctlRCodigoPostal)
            ' For the postal code, the regular-expression validator comes straight after the
            ' required validator, with no literal between them.
            Dim ctlVCodigoPostal As RegularExpressionValidator = __BuildControlVCodigoPostal()
            parser.AddParsedSubObject(ctlVCodigoPostal)
            Dim literal110 As LiteralControl = __BuildControl__control110()
            parser.AddParsedSubObject(literal110)
            ' hdnCodigoPostal does not display anything. A HiddenField's value travels with each
            ' postback, so page code can keep a postal-code value across requests without showing
            ' it.
            Dim ctlHdnCodigoPostal As HiddenField = __BuildControlhdnCodigoPostal()
            parser.AddParsedSubObject(ctlHdnCodigoPostal)
            Dim literal111 As LiteralControl = __BuildControl__control111()
            parser.AddParsedSubObject(literal111)
            Dim ctlLRFC As Label = __BuildControlLRFC()
            parser.AddParsedSubObject(ctlLRFC)
            Dim literal112 As LiteralControl = __BuildControl__control112()
            parser.AddParsedSubObject(literal112)
            ' RFC has two text boxes, CRFC and CRFC2, added in sequence. They are followed by one
            ' required validator and one regular-expression validator named
            ' Regularexpressionvalidator1.
            Dim ctlCRFC As TextBox = __BuildControlCRFC()
            parser.AddParsedSubObject(ctlCRFC)
            Dim literal113 As LiteralControl = __BuildControl__control113()
            parser.AddParsedSubObject(literal113)
            Dim ctlCRFC2 As TextBox = __BuildControlCRFC2()
            parser.AddParsedSubObject(ctlCRFC2)
            Dim ctlRRFC As RequiredFieldValidator = __BuildControlRRFC()
            parser.AddParsedSubObject(ctlRRFC)
            Dim literal114 As LiteralControl = __BuildControl__control114()
            parser.AddParsedSubObject(literal114)
            Dim ctlRegularexpressionvalidator1 As RegularExpressionValidator = __BuildControlRegularexpressionvalidator1()
            parser.AddParsedSubObject(ctlRegularexpressionvalidator1)
            Dim literal115 As LiteralControl = __BuildControl__control115()
            parser.AddParsedSubObject(literal115)
            Dim ctlLTelefono As Label = __BuildControlLTelefono()
            parser.AddParsedSubObject(ctlLTelefono)
            Dim literal116 As LiteralControl = __BuildControl__control116()
            parser.AddParsedSubObject(literal116)
            ' Telefono, like Fax and CURP below, gets only a regular-expression validator and no
            ' required validator in this sequence.
            Dim ctlCTelefono As TextBox = __BuildControlCTelefono()
            parser.AddParsedSubObject(ctlCTelefono)
            Dim ctlVTelefono As RegularExpressionValidator = __BuildControlVTelefono()
            parser.AddParsedSubObject(ctlVTelefono)
            Dim literal117 As LiteralControl = __BuildControl__control117()
            parser.AddParsedSubObject(literal117)
            Dim ctlLCURP As Label = __BuildControlLCURP()
            parser.AddParsedSubObject(ctlLCURP)
            Dim literal118 As LiteralControl = __BuildControl__control118()
            parser.AddParsedSubObject(literal118)
            Dim ctlCCURP As TextBox = __BuildControlCCURP()
            parser.AddParsedSubObject(ctlCCURP)
            Dim literal119 As LiteralControl = __BuildControl__control119()
            parser.AddParsedSubObject(literal119)
            Dim ctlRECURP As RegularExpressionValidator = __BuildControlRECURP()
            parser.AddParsedSubObject(ctlRECURP)
            Dim literal120 As LiteralControl = __BuildControl__control120()
            parser.AddParsedSubObject(literal120)
            Dim ctlLFax As Label = __BuildControlLFax()
            parser.AddParsedSubObject(ctlLFax)
            Dim literal121 As LiteralControl = __BuildControl__control121()
            parser.AddParsedSubObject(literal121)
            Dim ctlCFax As TextBox = __BuildControlCFax()
            parser.AddParsedSubObject(ctlCFax)
            Dim ctlVFax As RegularExpressionValidator = __BuildControlVFax()
            parser.AddParsedSubObject(ctlVFax)
            Dim literal122 As LiteralControl = __BuildControl__control122()
            parser.AddParsedSubObject(literal122)
            Dim ctlLCodAccesoRem As Label = __BuildControlLCodAccesoRem()
            parser.AddParsedSubObject(ctlLCodAccesoRem)
            Dim literal123 As LiteralControl = __BuildControl__control123()
            parser.AddParsedSubObject(literal123)
            ' CCodAccesoRem gets no validator. CEmail follows after a literal, and the validator
            ' added after it is named VFax0.
            Dim ctlCCodAccesoRem As TextBox = __BuildControlCCodAccesoRem()
            parser.AddParsedSubObject(ctlCCodAccesoRem)
            Dim literal124 As LiteralControl = __BuildControl__control124()
            parser.AddParsedSubObject(literal124)
            Dim ctlCEmail As TextBox = __BuildControlCEmail()
            parser.AddParsedSubObject(ctlCEmail)
            Dim literal125 As LiteralControl = __BuildControl__control125()
            parser.AddParsedSubObject(literal125)
            Dim ctlVFax0 As RegularExpressionValidator = __BuildControlVFax0()
            parser.AddParsedSubObject(ctlVFax0)
            Dim literal126 As LiteralControl = __BuildControl__control126()
            parser.AddParsedSubObject(literal126)
            ' hdnTipoEmpresa is another non-displayed value that is posted back along with the
            ' form.
            Dim ctlHdnTipoEmpresa As HiddenField = __BuildControlhdnTipoEmpresa()
            parser.AddParsedSubObject(ctlHdnTipoEmpresa)
            Dim literal127 As LiteralControl = __BuildControl__control127()
            parser.AddParsedSubObject(literal127)
            ' The two buttons are the last controls in the panel. This method sets none of their
            ' properties itself, so their text and behaviour come from their own builders.
            Dim ctlBtnDatosIncorrectosModificar As Button = __BuildControlbtnDatosIncorrectosModificar()
            parser.AddParsedSubObject(ctlBtnDatosIncorrectosModificar)
            Dim literal128 As LiteralControl = __BuildControl__control128()
            parser.AddParsedSubObject(literal128)
            Dim ctlBtnDatosCorrectosContinuar As Button = __BuildControlbtnDatosCorrectosContinuar()
            parser.AddParsedSubObject(ctlBtnDatosCorrectosContinuar)
            Dim literal129 As LiteralControl = __BuildControl__control129()
            parser.AddParsedSubObject(literal129)
            ' Every builder in this file that fills such an array puts the control at index 0,
            ' Nothing at index 1 and two integer constants at indexes 2 and 3. Index 4 is False
            ' for the control builders and True for the literal builders.
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 27317
            traceData(3) = 12785
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whitespace literal that follows the panel inside the update panel's template.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control130() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        ")
            ctrl.TemplateControl = Me
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40102
            traceData(3) = 26
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Template body for upDatosEmpresa. The CompiledTemplateBuilder calls it with the update
        ''' panel's content container whenever the template is instantiated. It adds a literal, then
        ''' a newly built pnlDatosEmpresa, then a closing literal, so every call creates a new panel
        ''' and reassigns the pnlDatosEmpresa field.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control89(__ctrl As Control)
            Dim literal90 As LiteralControl = __BuildControl__control90()
            ' __ctrl is typed as Control, and every Control implements IParserAccessor, so this
            ' conversion always succeeds.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal90)
            Dim datosEmpresaPanel As Panel = __BuildControlpnlDatosEmpresa()
            parser.AddParsedSubObject(datosEmpresaPanel)
            Dim literal130 As LiteralControl = __BuildControl__control130()
            parser.AddParsedSubObject(literal130)
        End Sub

        ''' <summary>
        ''' Builds the update panel that wraps the company-details form. Its content is supplied
        ''' through ContentTemplate, not added as direct children.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlupDatosEmpresa() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            upDatosEmpresa = ctrl
            ctrl.TemplateControl = Me
            ' The BuildTemplateMethod delegate wraps __BuildControl__control89, so the panel
            ' contents are created when the template is instantiated into the update panel, not at
            ' this point.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control89))
            ctrl.ID = "upDatosEmpresa"
            ' With Conditional mode, an asynchronous postback refreshes this panel only when one
            ' of its own child controls or a declared trigger caused it, or when page code calls
            ' Update. Other async postbacks leave its contents unchanged in the browser.
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 27167
            traceData(3) = 13019
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Emits closing tags for a cell, row, table and fieldset as raw text that renders
        ''' verbatim. Changing this string changes the page's HTML nesting.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control131() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "    </fieldset>" & vbCrLf & vbCrLf & "    ")
            ctrl.TemplateControl = Me
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40186
            traceData(3) = 85
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace literal placed before the modal popup extender.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control133() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40378
            traceData(3) = 14
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Configures the modal popup. The extender attaches to the control with ID prb and shows
        ''' pnlListadoEmpresas modally, with the mpeFondo CSS class on the backdrop and a drop
        ''' shadow. Clicking btnOkmpe closes it on the client. All three are matched by ID string,
        ''' so renaming prb, pnlListadoEmpresas or btnOkmpe requires changing these values too.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlmpeListadoEmpresas() As Global.AjaxControlToolkit.ModalPopupExtender
            Dim ctrl As New Global.AjaxControlToolkit.ModalPopupExtender()
            mpeListadoEmpresas = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "mpeListadoEmpresas"
            ctrl.TargetControlID = "prb"
            ctrl.PopupControlID = "pnlListadoEmpresas"
            ctrl.BackgroundCssClass = "mpeFondo"
            ctrl.DropShadow = True
            ctrl.OkControlID = "btnOkmpe"
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40392
            traceData(3) = 194
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace literal that follows the extender.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control134() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            ctrl.TemplateControl = Me
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40586
            traceData(3) = 14
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Opens the one-cell, full-width table that holds the prb label and the company grid.
        ''' Unlike the earlier literals, this one and the ones after it do not set TemplateControl.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control135() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                <table style=""width: 100%"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td>" & vbCrLf & "                            ")
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40687
            traceData(3) = 131
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' An empty label whose only role in this file is to be the extender's TargetControlID. Its
        ''' ID must therefore remain "prb".
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlprb() As Label
            Dim ctrl As New Label()
            prb = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "prb"
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40818
            traceData(3) = 47
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace literal between the prb label and the grid.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control136() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            ")
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40865
            traceData(3) = 30
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Applied to the grid's ItemStyle, so item cells do not wrap their text.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control137(__ctrl As TableItemStyle)
            __ctrl.Wrap = False
        End Sub

        ''' <summary>
        ''' Applied to the grid's HeaderStyle: bold, centered, non-wrapping Verdana in white.
        ''' FromArgb(0, 0, 153) with three arguments gives red 0, green 0, blue 153 at full opacity,
        ''' which is a dark blue background.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control138(__ctrl As TableItemStyle)
            Dim font As FontInfo = __ctrl.Font
            ' FontInfo.Names takes a string array, and a one-element array sets a single font
            ' family.
            Dim fontNames(0) As String
            fontNames(0) = "Verdana"
            font.Names = fontNames
            __ctrl.Font.Bold = True
            __ctrl.Wrap = False
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ForeColor = System.Drawing.Color.White
            __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 0, 153)
        End Sub

        ''' <summary>
        ''' Hidden column bound to NumEmpresa. It is still column index 0, so it shifts the index of
        ''' every later column.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control140() As BoundColumn
            Dim column As New BoundColumn()
            column.Visible = False
            column.DataField = "NumEmpresa"
            Return column
        End Function

        ''' <summary>
        ''' Hidden column bound to RFC at index 1.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control141() As BoundColumn
            Dim column As New BoundColumn()
            column.Visible = False
            column.DataField = "RFC"
            Return column
        End Function

        ''' <summary>
        ''' Sets a 10 percent header width. It is used only by the Siglas column.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control143(__ctrl As TableItemStyle)
            Dim style As TableItemStyle = __ctrl
            Dim width As New Unit(10.0R, UnitType.Percentage)
            style.Width = width
        End Sub

        ''' <summary>
        ''' Makes item cells bold and centered. It is used only by the Siglas column.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control144(__ctrl As TableItemStyle)
            __ctrl.Font.Bold = True
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        ''' <summary>
        ''' Siglas column at index 2. It is hidden, so its header text and styles take effect only
        ''' if page code makes it visible.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control142() As BoundColumn
            Dim column As New BoundColumn()
            column.Visible = False
            column.DataField = "Siglas"
            column.HeaderText = "Nombre Corto"
            __BuildControl__control143(column.HeaderStyle)
            __BuildControl__control144(column.ItemStyle)
            Return column
        End Function

        ''' <summary>
        ''' The 55 percent header width for the Nombre column. The visible widths set in this file
        ''' are 55, 35 and 10 percent, which total 100 with Poblacion given no width. Showing Siglas
        ''' would add another 10 percent.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control146(__ctrl As TableItemStyle)
            Dim style As TableItemStyle = __ctrl
            Dim width As New Unit(55.0R, UnitType.Percentage)
            style.Width = width
        End Sub

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control147(__ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        ''' <summary>
        ''' RazonSocial column at index 3, headed Nombre, with centered items.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control145() As BoundColumn
            Dim column As New BoundColumn()
            column.DataField = "RazonSocial"
            column.HeaderText = "Nombre"
            __BuildControl__control146(column.HeaderStyle)
            __BuildControl__control147(column.ItemStyle)
            Return column
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control149(__ctrl As TableItemStyle)
            Dim style As TableItemStyle = __ctrl
            Dim width As New Unit(35.0R, UnitType.Percentage)
            style.Width = width
        End Sub

        ''' <summary>
        ''' Direccion column at index 4, with a 35 percent header width and default item styling.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control148() As BoundColumn
            Dim column As New BoundColumn()
            column.DataField = "Direccion"
            column.HeaderText = "Direccion"
            __BuildControl__control149(column.HeaderStyle)
            Return column
        End Function

        ''' <summary>
        ''' Ciudad column at index 5, headed Poblacion, with no width or style set.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control150() As BoundColumn
            Dim column As New BoundColumn()
            column.DataField = "Ciudad"
            column.HeaderText = "Poblacion"
            Return column
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control152(__ctrl As TableItemStyle)
            Dim style As TableItemStyle = __ctrl
            Dim width As New Unit(10.0R, UnitType.Percentage)
            style.Width = width
        End Sub

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control153(__ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        ''' <summary>
        ''' Push-button column at index 6 labelled Elegir. Because CommandName is "Edit", a DataGrid
        ''' raises EditCommand as well as ItemCommand when a row's button is clicked, so row
        ''' selection is handled through those events.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control151() As ButtonColumn
            Dim column As New ButtonColumn()
            column.Text = "Elegir"
            column.ButtonType = ButtonColumnType.PushButton
            column.HeaderText = "Aceptar"
            column.CommandName = "Edit"
            __BuildControl__control152(column.HeaderStyle)
            __BuildControl__control153(column.ItemStyle)
            Return column
        End Function

        ''' <summary>
        ''' Fills the grid's Columns collection. The Add order fixes the indexes: 0 NumEmpresa, 1
        ''' RFC, 2 Siglas, 3 RazonSocial, 4 Direccion, 5 Ciudad, 6 the Elegir button. Code that
        ''' reads cells by position depends on this order.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control139(__ctrl As DataGridColumnCollection)
            Dim numEmpresaColumn As BoundColumn = __BuildControl__control140()
            __ctrl.Add(numEmpresaColumn)
            Dim rfcColumn As BoundColumn = __BuildControl__control141()
            __ctrl.Add(rfcColumn)
            Dim siglasColumn As BoundColumn = __BuildControl__control142()
            __ctrl.Add(siglasColumn)
            Dim razonSocialColumn As BoundColumn = __BuildControl__control145()
            __ctrl.Add(razonSocialColumn)
            Dim direccionColumn As BoundColumn = __BuildControl__control148()
            __ctrl.Add(direccionColumn)
            Dim ciudadColumn As BoundColumn = __BuildControl__control150()
            __ctrl.Add(ciudadColumn)
            Dim elegirColumn As ButtonColumn = __BuildControl__control151()
            __ctrl.Add(elegirColumn)
        End Sub

        ''' <summary>
        ''' Builds the company-list grid shown in the modal popup. With AutoGenerateColumns False,
        ''' only the seven declared columns appear, and any other fields in the bound data are
        ''' ignored.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlDatosEmpresa() As DataGrid
            Dim ctrl As New DataGrid()
            DatosEmpresa = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "DatosEmpresa"
            ctrl.HorizontalAlign = HorizontalAlign.Center
            Dim font As FontInfo = ctrl.Font
            Dim fontNames(0) As String
            fontNames(0) = "Verdana"
            font.Names = fontNames
            ctrl.Font.Size = FontUnit.Small
            ctrl.AutoGenerateColumns = False
            ' grid refers to the same object as ctrl, so setting its width sets the DataGrid's
            ' width to 95 percent.
            Dim grid As DataGrid = ctrl
            Dim width As New Unit(95.0R, UnitType.Percentage)
            grid.Width = width
            ' These helpers change the grid's existing ItemStyle, HeaderStyle and Columns objects
            ' in place rather than replacing them.
            __BuildControl__control137(ctrl.ItemStyle)
            __BuildControl__control138(ctrl.HeaderStyle)
            __BuildControl__control139(ctrl.Columns)
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 40895
            traceData(3) = 2211
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the cell, row and table opened before prb, leaving the close link outside that
        ''' table.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control154() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & "                ")
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 43106
            traceData(3) = 102
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' The popup's close link, labelled Cerrar. CausesValidation False keeps the
        ''' company-details validators from running when it is clicked. Its ID matches the
        ''' extender's OkControlID, which is what closes the popup.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlbtnOkmpe() As LinkButton
            Dim ctrl As New LinkButton()
            btnOkmpe = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.CausesValidation = False
            ctrl.ID = "btnOkmpe"
            ctrl.Text = "Cerrar"
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 43208
            traceData(3) = 101
            traceData(4) = False
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function

        ''' <summary>
        ''' Trailing whitespace literal after the close link.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control155() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "            ")
            Dim traceData(4) As Object
            traceData(0) = ctrl
            traceData(1) = Nothing
            traceData(2) = 43309
            traceData(3) = 14
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return ctrl
        End Function
    End Class
End Namespace
