' Builds part of a credit-note web page's control tree. Each builder method creates one control,
' stores it in the page field the code-behind reads, applies the page's stylesheet skin, sets ID,
' font and text, reports the control to the page-inspector trace helper and returns it. The
' pnlFactura builder calls dozens of these builders and appends their results to the panel in a
' fixed order, so call order is render order. LiteralControl builders carry raw HTML fragments
' that open and close table rows and cells around the server controls, which is why server
' controls and literals alternate. Validators find their text boxes by ID string, so the IDs set
' here and the ControlToValidate values must stay matched.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class nota_credito_aspx
        Inherits Global.nota_credito

        ''' <summary>
        ''' Builds the cancel button, and DebuggerNonUserCode makes the debugger step over it as it
        ''' does every builder here. The field is assigned before any property is set, so the page's
        ''' field refers to this exact instance. ApplyStyleSheetSkin runs before the explicit
        ''' settings, so the Verdana font, Large size and text below override whatever the skin
        ''' supplies.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancelar() As Button
            Dim ctrl As Button = New Button()
            Me.btnCancelar = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnCancelar"
            ctrl.Text = "CANCELAR"
            ' Font.Names takes an array, and this one has a single entry, so only Verdana is named
            ' with no fallback family.
            ctrl.Font.Names = New String() {"Verdana"}
            ' FontUnit.Large is a named size that renders as the CSS keyword rather than a fixed
            ' point size, and every sized control in this class uses it.
            ctrl.Font.Size = FontUnit.Large
            ' With CausesValidation off, a click posts back without running the page's validators,
            ' so the empty-field checks on the invoice-number and note-number boxes cannot block
            ' cancelling.
            ctrl.CausesValidation = False
            ' The object array pairs the control with values passed unchanged to the trace helper.
            ' Its last element is False for server controls and True for literal fragments
            ' throughout this class.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28051, 194, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control148() As LiteralControl
            ' Emits a non-breaking space, then a line break and indentation, between the two
            ' buttons so they do not render flush against each other.
            Dim ctrl As LiteralControl = New LiteralControl("&nbsp;" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28245, 36, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the action button with the same sequence as the cancel button: assign the field,
        ''' apply the skin, then set ID, font and text so the explicit values win over the skin.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnRealizarNotaCredito() As Button
            Dim ctrl As Button = New Button()
            Me.btnRealizarNotaCredito = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnRealizarNotaCredito"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "REALIZAR NOTA CREDITO"
            ' Like the cancel button, this one skips validation, so a click reaches the server
            ' even while validated fields such as the note-number box are empty.
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28281, 184, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control149() As LiteralControl
            ' Closes the cell, row and table that hold the two buttons. It is the last child added
            ' to pnlFactura, so any builder call placed after it would put that control outside
            ' the table.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>                    " & vbCrLf & "                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28465, 122, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the invoice panel that holds the credit-note form: every label, input, grid,
        ''' checkbox and button for the selected invoice comes from its own builder and is appended
        ''' here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpnlFactura() As Panel
            Dim ctrl As Panel = New Panel()
            Me.pnlFactura = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "pnlFactura"
            ' The panel starts hidden. It and all its children are still in the control tree, and
            ' their fields are usable from the first request, but no markup for any of them is
            ' sent until Visible is set to True.
            ctrl.Visible = False
            ' AddParsedSubObject through IParserAccessor appends each result to the panel's
            ' Controls collection in call order, and children render in that order. Each literal
            ' fragment must stay between the same two server controls, or the table markup it
            ' opens and closes will wrap the wrong controls.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControllblNumFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControllblNumSerie())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControllblNumEmpresa())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControllblPorcentaje())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlLabel7())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControllblRazonSocial())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlddNumNotaCredito())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            parser.AddParsedSubObject(Me.__BuildControlLabel8())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(Me.__BuildControllblDireccion())
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(Me.__BuildControlLabel11())
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControllblColonia())
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControlLabel9())
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(Me.__BuildControllblCiudad())
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            parser.AddParsedSubObject(Me.__BuildControlLabel10())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControllblRFC())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControllblFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControlLabel12())
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(Me.__BuildControllblMonto())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlLabel13())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControllblMontoAdeudo())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlLabel14())
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControllblMontoMaximo())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControlrbTipo())
            parser.AddParsedSubObject(Me.__BuildControl__control40())
            parser.AddParsedSubObject(Me.__BuildControltxtRazonAplicar())
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            parser.AddParsedSubObject(Me.__BuildControlbtnReCalcular())
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            parser.AddParsedSubObject(Me.__BuildControldgDatosFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control109())
            parser.AddParsedSubObject(Me.__BuildControltxtIncluyeIVA())
            parser.AddParsedSubObject(Me.__BuildControl__control110())
            parser.AddParsedSubObject(Me.__BuildControltxtTasaIVA())
            parser.AddParsedSubObject(Me.__BuildControl__control111())
            parser.AddParsedSubObject(Me.__BuildControltxtSubTotalSinIMP())
            parser.AddParsedSubObject(Me.__BuildControl__control112())
            parser.AddParsedSubObject(Me.__BuildControllbl2())
            parser.AddParsedSubObject(Me.__BuildControl__control114())
            parser.AddParsedSubObject(Me.__BuildControltxtInfoAdicional())
            parser.AddParsedSubObject(Me.__BuildControl__control115())
            parser.AddParsedSubObject(Me.__BuildControlchkDesglosarIEPS())
            parser.AddParsedSubObject(Me.__BuildControl__control116())
            parser.AddParsedSubObject(Me.__BuildControlchkEnviarCorreo())
            parser.AddParsedSubObject(Me.__BuildControl__control117())
            parser.AddParsedSubObject(Me.__BuildControllblEmail())
            parser.AddParsedSubObject(Me.__BuildControl__control118())
            parser.AddParsedSubObject(Me.__BuildControlchkAplicarEstaFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control119())
            parser.AddParsedSubObject(Me.__BuildControlDatosTotales())
            parser.AddParsedSubObject(Me.__BuildControl__control144())
            parser.AddParsedSubObject(Me.__BuildControllblMensajeNC())
            parser.AddParsedSubObject(Me.__BuildControl__control145())
            parser.AddParsedSubObject(Me.__BuildControllblFormaPago())
            parser.AddParsedSubObject(Me.__BuildControl__control146())
            parser.AddParsedSubObject(Me.__BuildControlddFormaPago())
            parser.AddParsedSubObject(Me.__BuildControl__control147())
            parser.AddParsedSubObject(Me.__BuildControlbtnCancelar())
            parser.AddParsedSubObject(Me.__BuildControl__control148())
            parser.AddParsedSubObject(Me.__BuildControlbtnRealizarNotaCredito())
            parser.AddParsedSubObject(Me.__BuildControl__control149())
            ' The panel is reported to the trace helper only after all of its children have been
            ' attached.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3289, 25310, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Unlike the fragments inside pnlFactura, this literal sets TemplateControl to the page,
        ''' as pnlFactura itself does. It closes two open div elements and starts a new left-aligned
        ''' div with the TabbedPanelsContent class, which begins the section holding the fields
        ''' below.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control150() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "</div></div>" & vbCrLf & "<div class=""TabbedPanelsContent"">" & vbCrLf & "<div align=""left"">" & vbCrLf)
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28599, 71, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control151() As LiteralControl
            ' Opens a 782-pixel borderless table whose first row is a centered spacer cell
            ' spanning two columns. It then opens the right-aligned cell that holds the
            ' invoice-number caption.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <table style=""width:782px;border-width:0px;""> " & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""width:50%"" colspan=""2"" align=""center"">" & vbCrLf & "                                &nbsp;</td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""right"" >" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 28727, 366, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption for the invoice-number box that follows. It differs from the other captions in
        ''' this section only in ID and text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblMensaje7() As Label
            Dim ctrl As Label = New Label()
            Me.lblMensaje7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje7"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "No. Factura"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29093, 151, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control152() As LiteralControl
            ' Closes the caption cell and opens the neighbouring cell where the input and its
            ' validator sit side by side.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                &nbsp;</td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29244, 121, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Text box for the invoice number. Its ID must keep matching the ControlToValidate string
        ''' of RFVNumFacturaE0, since the validator finds it only by that string.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtNumFacturaEAplicar() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtNumFacturaEAplicar = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtNumFacturaEAplicar"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ' 160.0R is a Double literal, and the resulting Unit is 160 pixels, the same width as
            ' txtNumNotaCreditoE.
            ctrl.Width = New Unit(160.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29365, 164, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control153() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29529, 38, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Makes the invoice-number box required. On validation it trims the box's text and fails
        ''' when the result equals InitialValue, which is empty by default, so a value of three
        ''' spaces counts as empty and shows the "*" ErrorMessage next to the box. If
        ''' ControlToValidate no longer names a control in the same naming container, the validator
        ''' raises an error at run time instead of validating.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVNumFacturaE0() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RFVNumFacturaE0 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RFVNumFacturaE0"
            ctrl.ControlToValidate = "txtNumFacturaEAplicar"
            ctrl.ErrorMessage = "*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29567, 194, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control154() As LiteralControl
            ' Closes the invoice-number row and opens the next row with a right-aligned caption
            ' cell.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""right"">" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29761, 178, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMensaje8() As Label
            Dim ctrl As Label = New Label()
            Me.lblMensaje8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje8"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "Serie Electronica"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 29939, 157, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control155() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30096, 103, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Drop-down for the series. Its items come only from data binding, since none are added
        ''' here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddSerieEAplicar() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.ddSerieEAplicar = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddSerieEAplicar"
            ' Text and Value both read the Descripcion field. After DataBind, a source row whose
            ' Descripcion is "A" becomes an item with Text "A" and Value "A", so SelectedValue
            ' returns the shown text. A data source without a Descripcion field makes binding
            ' fail.
            ctrl.DataTextField = "Descripcion"
            ctrl.DataValueField = "Descripcion"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ' At 120 pixels this list is narrower than the 160-pixel text boxes in the
            ' neighbouring rows.
            ctrl.Width = New Unit(120.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30199, 293, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control156() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                         <tr>" & vbCrLf & "                            <td align=""right"">" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30492, 179, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption for the credit-note number box in the next row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblMensaje9() As Label
            Dim ctrl As Label = New Label()
            Me.lblMensaje9 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje9"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "No. Nota Credito"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30671, 156, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control157() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                             </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30827, 104, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Text box for the credit-note number, built like txtNumFacturaEAplicar. Its ID is the
        ''' string RFVNumFacturaE2 looks up, so renaming one requires renaming the other.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtNumNotaCreditoE() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtNumNotaCreditoE = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtNumNotaCreditoE"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Width = New Unit(160.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 30931, 157, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control158() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31088, 34, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Despite its name, this validator checks txtNumNotaCreditoE rather than the
        ''' invoice-number box. The same trimming rule applies, so an empty or all-space note number
        ''' shows the "*" marker. Neither action button triggers it, because both have
        ''' CausesValidation off.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVNumFacturaE2() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RFVNumFacturaE2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RFVNumFacturaE2"
            ctrl.ControlToValidate = "txtNumNotaCreditoE"
            ctrl.ErrorMessage = "*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31122, 187, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control159() As LiteralControl
            ' Closes the note-number row and begins the next row with its right-aligned caption
            ' cell.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                             </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td align=""right"">" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31309, 179, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Second "Serie Electronica" caption, for the row after the note number. Its text matches
        ''' lblMensaje8, but the distinct ID lets both labels sit in the same naming container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblMensaje10() As Label
            Dim ctrl As Label = New Label()
            Me.lblMensaje10 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMensaje10"
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "Serie Electronica"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31488, 158, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control160() As LiteralControl
            ' Closes the caption cell and opens the input cell for this row's field, leaving that
            ' cell open for the control added after this fragment.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                             </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31646, 104, True})
            Return ctrl
        End Function

    End Class
End Namespace
