' Builds the server controls and the table markup for part of the autofactura form: rows for RFC,
' telephone, CURP, fax, password and email, then a row with two buttons, then the closing tags of
' the table. Each builder method creates one control, stores it in the page field of the same
' name, sets its properties, passes it to __PageInspector_SetTraceData and returns it. The
' LiteralControl builders return fixed pieces of table HTML that open and close cells around the
' server controls, so the table is well formed only when the pieces are added in the order they
' appear here. Most data fields come as a bold label plus a text box that starts hidden.
' Validators find their text box through its ID string, so each validator depends on the ID set in
' its text box's builder.
Option Explicit On
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class autofactura_aspx
        Inherits autofactura

        ''' <summary>
        ''' Creates the hidden postal-code field. It sits in the cell that the next literal closes
        ''' with its leading &lt;/td&gt;. Like hdnTipoEmpresa, it gets no skin applied, unlike the
        ''' visible controls.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnCodigoPostal() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            Me.hdnCodigoPostal = ctrl
            ctrl.ID = "hdnCodigoPostal"
            ' "0" is only the value rendered on the first request. On postback a HiddenField takes
            ' whatever string the browser sends back, so code that reads it must accept any text.
            ctrl.Value = "0"
            ' Every builder ends with this call before returning its control. The last array
            ' element is False for server controls and True for every LiteralControl builder; no
            ' other value in the array follows the kind of control.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34428, 65, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the hidden field's cell and starts the RFC pair: a header cell with the text RFC,
        ''' then an open value cell. The label, both RFC text boxes and both RFC validators go in
        ''' that cell until control115 closes it.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control111() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>RFC</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34493, 193, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Bold label in the RFC value cell. Because both RFC text boxes start invisible, this
        ''' label is the only visible part of the cell at first.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlLRFC() As Label
            Dim ctrl As Label = New Label()
            Me.LRFC = ctrl
            ' The skin is applied before any property is set, so the explicit ID and font settings
            ' below override anything the page's style sheet theme supplies. Moving this call
            ' after them would let the skin's values win.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LRFC"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34686, 65, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace-only literal that keeps the line breaks between sibling controls in the
        ''' rendered markup. The other short whitespace builders below do the same.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control112() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34751, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' RFC input, hidden at first. While Visible is False, ASP.NET renders no input element for
        ''' it at all.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlCRFC() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.CRFC = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CRFC"
            ctrl.Visible = False
            ' 13 characters fit the longest value the RFC pattern accepts: 4 letters, 6 digits and
            ' 3 characters, as in ABCD800101AB1. The 3-letter form is 12 characters long.
            ctrl.MaxLength = 13
            ' Tab order across this block is CRFC 7, CTelefono 8, CRFC2 and CCURP 9, CFax 10,
            ' CCodAccesoRem 11, CEmail 12. The two 9s share a slot, so browsers order them by
            ' document position, which puts CRFC2 first.
            ctrl.TabIndex = CType(7, Short)
            ctrl.Columns = 15
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34797, 148, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control113() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34945, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Second RFC box: one column wide, capped at 5 characters and left in the default font. It
        ''' starts hidden like CRFC and shares its cell.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlCRFC2() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.CRFC2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CRFC2"
            ctrl.Columns = 1
            ctrl.MaxLength = 5
            ctrl.TabIndex = CType(9, Short)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34991, 157, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Required check on CRFC, shown as a bare asterisk. An empty CRFC fails this check, while
        ''' the pattern check below skips empty input, so both are needed to demand a well-formed
        ''' RFC.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlRRFC() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RRFC = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RRFC"
            ctrl.ErrorMessage = "*"
            ' ControlToValidate holds an ID string, not a reference. If CRFC's ID changes without
            ' this string changing too, the validator points at no control.
            ctrl.ControlToValidate = "CRFC"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35148, 124, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control114() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35272, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' RFC format check, which the whole value must match. For example, ABCD800101AB1 splits
        ''' into ABCD for [A-Za-z&amp; ]{3,4}, 800101 for the six digits and AB1 for the last three
        ''' characters. The first group also allows &amp; and a space, and lowercase letters pass.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlRegularexpressionvalidator1() As RegularExpressionValidator
            Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
            Me.Regularexpressionvalidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Regularexpressionvalidator1"
            ' The failure message is a sample of a valid value rather than an explanation, so it
            ' also serves as a format hint; the CURP, telephone, fax and email checks follow the
            ' same approach.
            ctrl.ErrorMessage = "ABCD800101AB1"
            ctrl.ControlToValidate = "CRFC"
            ctrl.ValidationExpression = "[A-Za-z& ]{3,4}[0-9]{6}[A-Za-z0-9&]{3}"
            ' Dynamic display takes up no space until the check fails, so the cell keeps no gap
            ' beside the RFC box while the value is valid.
            ctrl.Display = ValidatorDisplay.Dynamic
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35318, 402, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control115() As LiteralControl
            ' Closes the RFC cell and its row, then starts the next row with a Teléfono header
            ' cell and an open value cell.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Teléfono</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35720, 241, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlLTelefono() As Label
            Dim ctrl As Label = New Label()
            Me.LTelefono = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LTelefono"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 35961, 70, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control116() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36031, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlCTelefono() As TextBox
            ' Telephone input, hidden at first and capped at 15 characters. Unlike CRFC it sets no
            ' Columns, so the browser's default width applies.
            Dim ctrl As TextBox = New TextBox()
            Me.CTelefono = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CTelefono"
            ctrl.Visible = False
            ctrl.MaxLength = 15
            ctrl.TabIndex = CType(8, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36077, 140, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Telephone format check. The pattern accepts any mix of digits and hyphens, so
        ''' 555-123-45-67 and 5551234567 both pass, while a value with a space or a parenthesis
        ''' fails because the whole value must match.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlVTelefono() As RegularExpressionValidator
            Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
            Me.VTelefono = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VTelefono"
            ctrl.ErrorMessage = "555-123-45-67"
            ' Display is left at its default, Static, so space for the message stays reserved even
            ' when the value is valid, unlike the RFC, CURP and email checks.
            ctrl.ControlToValidate = "CTelefono"
            ctrl.ValidationExpression = "((-)*\d*)*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36217, 188, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control117() As LiteralControl
            ' Closes the telephone cell and adds the CURP pair to the same row: a header cell and
            ' an open value cell.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                        <td>CURP</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36405, 152, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlLCURP() As Label
            Dim ctrl As Label = New Label()
            Me.LCURP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LCURP"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36557, 66, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control118() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36623, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlCCURP() As TextBox
            ' CURP input, hidden at first. It is capped at 18 characters, the length of the sample
            ' ABCD800101HDFRRR09 used as this field's error message.
            Dim ctrl As TextBox = New TextBox()
            Me.CCURP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CCURP"
            ctrl.Visible = False
            ctrl.Columns = 15
            ctrl.MaxLength = 18
            ctrl.TabIndex = CType(9, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36669, 149, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control119() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36818, 46, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' CURP check. \w* accepts any run of letters, digits and underscores, so the 18-character
        ''' sample passes, but so does a short value. Only a value holding a hyphen, space or other
        ''' symbol fails.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlRECURP() As RegularExpressionValidator
            Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
            Me.RECURP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RECURP"
            ctrl.ErrorMessage = "ABCD800101HDFRRR09"
            ctrl.ControlToValidate = "CCURP"
            ctrl.ValidationExpression = "\w*"
            ctrl.Display = ValidatorDisplay.Dynamic
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 36864, 295, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control120() As LiteralControl
            ' Closes the CURP cell and its row, then opens the Fax row with its header cell and an
            ' open value cell.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Fax</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37159, 236, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlLFax() As Label
            Dim ctrl As Label = New Label()
            Me.LFax = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LFax"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37395, 65, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control121() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37460, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlCFax() As TextBox
            ' Fax input set up like CTelefono: hidden, 15 characters, Verdana Large, with tab
            ' index 10.
            Dim ctrl As TextBox = New TextBox()
            Me.CFax = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CFax"
            ctrl.Visible = False
            ctrl.MaxLength = 15
            ctrl.TabIndex = CType(10, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37506, 136, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Uses the same digits-and-hyphens pattern and sample message as VTelefono, applied to
        ''' CFax. Changing one pattern without the other makes the two fields accept different
        ''' formats.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlVFax() As RegularExpressionValidator
            Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
            Me.VFax = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VFax"
            ctrl.ErrorMessage = "555-123-45-67"
            ctrl.ControlToValidate = "CFax"
            ctrl.ValidationExpression = "((-)*\d*)*"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37642, 178, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control122() As LiteralControl
            ' Closes the fax cell and adds the Contraseña pair to the same row: a header cell and
            ' an open value cell.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                        <td>Contraseña</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37820, 158, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Bold label for the password value, placed ahead of its text box in the same cell,
        ''' following the same pattern as the other fields.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlLCodAccesoRem() As Label
            Dim ctrl As Label = New Label()
            Me.LCodAccesoRem = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LCodAccesoRem"
            ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 37978, 74, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control123() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38052, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlCCodAccesoRem() As TextBox
            ' Password input, capped at 6 characters, hidden and disabled at first.
            Dim ctrl As TextBox = New TextBox()
            Me.CCodAccesoRem = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CCodAccesoRem"
            ctrl.MaxLength = 6
            ' Disabled boxes are not submitted by browsers, so while Enabled is False no value
            ' from this box arrives on postback. The grey background (224, 224, 224) marks that
            ' state visually.
            ctrl.Enabled = False
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Visible = False
            ctrl.Columns = 15
            ctrl.TabIndex = CType(11, Short)
            ctrl.BackColor = Color.FromArgb(224, 224, 224)
            ' In Password mode the TextBox does not write its Text into the rendered input. A
            ' stored value is never shown and has to be typed again after each postback.
            ctrl.TextMode = TextBoxMode.Password
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38098, 213, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control124() As LiteralControl
            ' Closes the password cell and its row, then opens the Email row with its header cell
            ' and an open value cell.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Email</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38311, 238, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlCEmail() As TextBox
            ' CEmail is the only text box in this block that starts visible and has no paired
            ' label, so it is the one field the user can type into without any change to Visible.
            ' It takes at most 70 characters.
            Dim ctrl As TextBox = New TextBox()
            Me.CEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CEmail"
            ctrl.MaxLength = 70
            ctrl.TabIndex = CType(12, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38549, 122, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control125() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38671, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlVFax0() As RegularExpressionValidator
            Dim ctrl As RegularExpressionValidator = New RegularExpressionValidator()
            Me.VFax0 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VFax0"
            ctrl.ErrorMessage = "mi_correo@servidor.com"
            ctrl.ControlToValidate = "CEmail"
            ctrl.ValidationExpression = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
            ctrl.Display = ValidatorDisplay.Dynamic
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 38717, 389, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control126() As LiteralControl
            ' The Email row uses its third cell for hdnTipoEmpresa and its fourth for &nbsp;,
            ' which keeps the row at four cells.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39106, 97, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnTipoEmpresa() As HiddenField
            ' Hidden company-type field in the Email row. "3" is only its initial value, and on
            ' postback it holds whatever the browser sends.
            Dim ctrl As HiddenField = New HiddenField()
            Me.hdnTipoEmpresa = ctrl
            ctrl.ID = "hdnTipoEmpresa"
            ctrl.Value = "3"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39203, 64, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control127() As LiteralControl
            ' Closes the hidden field's cell, fills the row's last cell with &nbsp; and ends the
            ' row. It then opens a final row whose single centred cell spans all four columns and
            ' holds the buttons.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>&nbsp;</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td align=""center"" colspan=""4"">" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39267, 308, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlbtnDatosIncorrectosModificar() As Button
            ' Modificar button. Its tab index of 20 places it after Continuar in tab order even
            ' though it comes first in the row. Since CausesValidation keeps its default of True,
            ' invalid field values also block this button's postback.
            Dim ctrl As Button = New Button()
            Me.btnDatosIncorrectosModificar = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnDatosIncorrectosModificar"
            ctrl.TabIndex = CType(20, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "Modificar"
            ctrl.Width = New Unit(190.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39575, 147, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control128() As LiteralControl
            ' Non-breaking space that keeps a visible gap between the two 190-pixel buttons in the
            ' centred cell.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            &nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39722, 52, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlbtnDatosCorrectosContinuar() As Button
            ' Continuar button, first of the two in tab order with index 19. Like Modificar, it
            ' runs the page validators before posting back.
            Dim ctrl As Button = New Button()
            Me.btnDatosCorrectosContinuar = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnDatosCorrectosContinuar"
            ctrl.TabIndex = CType(19, Short)
            ctrl.Font.Names = New String() {"Verdana"}
            ctrl.Font.Size = FontUnit.Large
            ctrl.Text = "Continuar >>"
            ctrl.Width = New Unit(190.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39774, 154, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control129() As LiteralControl
            ' Closes the button cell, the last row and the table. The trailing whitespace leads
            ' into the markup that follows the table.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 39928, 162, True})
            Return ctrl
        End Function
    End Class
End Namespace
