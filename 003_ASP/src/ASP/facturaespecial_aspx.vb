' Builds part of the server-side control tree for an invoice page. Each builder creates one
' control or one run of literal HTML, stores it in the page field of the same name when there is
' one, styles it, and returns it to the caller that adds it to a parent. A panel that starts
' hidden collects, in this order, an opening literal, the control prb, another literal, the
' DatosEmpresa data grid and a closing literal. After it comes a long chain of literal fragments
' mixed with labels for name, address, colonia, town and RFC, an invoice label, an action label
' and a delete image button. The literal fragments open and close nested HTML tables across method
' boundaries, so the markup only balances when every fragment is emitted in the sequence its
' parent adds them.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class facturaespecial_aspx
        Inherits Global.facturaespecial

        ''' <summary>
        ''' Adds seven columns to the grid in a fixed order, which is also their left-to-right
        ''' display order, indexes 0 through 6. Any code that reaches a column by index depends on
        ''' this order staying the same.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal columns As DataGridColumnCollection)
            columns.Add(__BuildControl__control22())
            columns.Add(__BuildControl__control23())
            columns.Add(__BuildControl__control24())
            columns.Add(__BuildControl__control27())
            columns.Add(__BuildControl__control30())
            columns.Add(__BuildControl__control32())
            columns.Add(__BuildControl__control33())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlDatosEmpresa() As DataGrid
            Dim grid As New DataGrid()
            ' The field is assigned before any property is set, so page code that reads
            ' DatosEmpresa gets this same instance.
            DatosEmpresa = grid
            ' The skin is applied first, so every property set below overrides the value the skin
            ' gave it.
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "DatosEmpresa"
            grid.HorizontalAlign = HorizontalAlign.Center
            grid.Font.Names = New String() {"Verdana"}
            grid.Font.Size = FontUnit.Small
            grid.AutoGenerateColumns = False
            ' A percentage unit, so the grid takes 95.0 percent of its container's width rather
            ' than a fixed pixel size.
            grid.Width = New Unit(95.0R, UnitType.Percentage)
            grid.BackColor = System.Drawing.Color.White
            ' FromArgb(51, 102, 204) is the colour #3366CC.
            grid.BorderColor = System.Drawing.Color.FromArgb(51, 102, 204)
            grid.BorderStyle = BorderStyle.None
            grid.BorderWidth = New Unit(1.0R, UnitType.Pixel)
            grid.CellPadding = 4
            ' Each style object belongs to the grid and is set up in place by its builder, so
            ' nothing needs to be returned or assigned back.
            __BuildControl__control16(grid.FooterStyle)
            __BuildControl__control17(grid.SelectedItemStyle)
            __BuildControl__control18(grid.PagerStyle)
            __BuildControl__control19(grid.ItemStyle)
            __BuildControl__control20(grid.HeaderStyle)
            ' AutoGenerateColumns was set to False above, so these explicit columns are the only
            ' ones the grid shows, whatever fields the bound data holds.
            __BuildControl__control21(grid.Columns)
            ' Hands the grid and a fixed set of values to the page inspector hook. In this file
            ' the last flag is False for server controls and True for every literal builder.
            Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 3762, 2336, False})
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As LiteralControl
            ' Closes a cell, a row and a table. It is the last child the panel adds, so these
            ' closing tags come after the grid's markup.
            Dim literal As New LiteralControl(vbCrLf & Space(28) & "</td>" & vbCrLf & Space(24) & "</tr>" & vbCrLf & Space(20) & "</table>    " & vbCrLf & Space(16))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6098, 118, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpnlEmpresas() As Panel
            Dim panel As New Panel()
            pnlEmpresas = panel
            ' Sets the template owner to this page before the skin and children are handled, as
            ' the earlier builders do.
            panel.TemplateControl = Me
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "pnlEmpresas"
            ' While the panel is invisible, none of its children render, including the grid. They
            ' are still built and kept in the tree, so code can bind and fill them before turning
            ' the panel on.
            panel.Visible = False
            ' AddParsedSubObject appends each child to the panel's Controls in call order. That
            ' order is the render order, and the literals around the grid rely on it.
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(__BuildControl__control14())
            parser.AddParsedSubObject(__BuildControlprb())
            parser.AddParsedSubObject(__BuildControl__control15())
            parser.AddParsedSubObject(__BuildControlDatosEmpresa())
            parser.AddParsedSubObject(__BuildControl__control36())
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 3516, 2712, False})
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            ' Closes the current cell and row, then opens a new row and cell. It is one of only
            ' two controls in this file besides the panel that set TemplateControl.
            Dim literal As New LiteralControl(vbCrLf & Space(12) & "</td>" & vbCrLf & Space(8) & "</tr>" & vbCrLf & Space(8) & "<tr>" & vbCrLf & Space(12) & "<td>" & vbCrLf & Space(16))
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6228, 84, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As LiteralControl
            ' Opens an outer full-width table, row and cell, then an inner TablaSecAzul table with
            ' a #000099 row. It leaves a cell open after the word Factura, so later fragments must
            ' close it.
            Dim literal As New LiteralControl(vbCrLf & Space(16) & "<table width=""100%"">" & vbCrLf & Space(20) & "<tr>" & vbCrLf & Space(24) & "<td>" & vbCrLf & Space(24) & "<table class=""TablaSecAzul"" width=""100%"">" & vbCrLf & StrDup(8, vbTab) & "<tr bgColor=""#000099"">" & vbCrLf & StrDup(9, vbTab) & "<td>Factura")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6370, 215, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblNumEmpresa() As Label
            Dim lbl As New Label()
            ' lblNumEmpresa is hidden and has no text. It stays in the control tree, so code can
            ' still set its Text or show it, although it emits nothing while hidden.
            lblNumEmpresa = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblNumEmpresa"
            lbl.Font.Bold = True
            lbl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 6585, 136, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As LiteralControl
            ' Only a line break and 40 spaces, which separate the two hidden number labels in the
            ' HTML source.
            Dim literal As New LiteralControl(vbCrLf & Space(40))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6721, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblNumEmpresaTicket() As Label
            Dim lbl As New Label()
            ' Same setup as lblNumEmpresa: bold and hidden until code makes it visible.
            lblNumEmpresaTicket = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblNumEmpresaTicket"
            lbl.Font.Bold = True
            lbl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 6763, 142, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As LiteralControl
            ' Closes the heading cell and row, then opens a row, a cell, a TablaAncha table, its
            ' first row and its first cell. Every later row in this section belongs to that
            ' TablaAncha table.
            Dim literal As New LiteralControl(vbCrLf & Space(36) & "</td>" & vbCrLf & StrDup(8, vbTab) & "</tr>" & vbCrLf & StrDup(8, vbTab) & "<tr>" & vbCrLf & StrDup(9, vbTab) & "<td>" & vbCrLf & StrDup(10, vbTab) & "<table class=""TablaAncha"" width=""100%"">" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & Space(52))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6905, 227, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Label
            Dim lbl As New Label()
            Label7 = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Label7"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            ' The caption is fixed text. The value itself goes in lblRazonSocial, which sits in
            ' the next cell.
            lbl.Text = "Razón Social"
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 7132, 168, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As LiteralControl
            ' The two-column span matters for the grid layout. This row has 1 caption cell, 2
            ' spanned columns and 1 invoice cell, a total of 4, which matches the colSpan 4 rows
            ' that close the table.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td colspan=""2"">" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7300, 100, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRazonSocial() As Label
            Dim lbl As New Label()
            ' lblRazonSocial sets no Text, so it renders as an empty bold element until text is
            ' assigned.
            lblRazonSocial = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblRazonSocial"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 7400, 173, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & Space(52))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7573, 54, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnTipoEmpresa() As HiddenField
            ' The hidden field starts at "3" each time the tree is built. On a postback the value
            ' posted from the browser replaces it during post-data loading.
            Dim hidden As New HiddenField()
            hdnTipoEmpresa = hidden
            hidden.ID = "hdnTipoEmpresa"
            hidden.Value = "3"
            Me.__PageInspector_SetTraceData(New Object() {hidden, Nothing, 7627, 64, False})
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As LiteralControl
            ' Opens the fourth column of the first row, which holds the invoice label.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7691, 88, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblFactura() As Label
            Dim lbl As New Label()
            lblFactura = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblFactura"
            lbl.Font.Bold = True
            ' Large, bold and red, which sets the invoice label apart from the medium-sized
            ' captions and values.
            lbl.ForeColor = System.Drawing.Color.Red
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Large
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 7779, 184, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            ' Ends the first row and opens the second row's caption cell.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7963, 108, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel8() As Label
            Dim lbl As New Label()
            Label8 = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Label8"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            lbl.Text = "Direccion"
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 8071, 165, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As LiteralControl
            ' The value cell spans 3 columns. The address value, a non-breaking space, the Colonia
            ' caption, another space and the colonia value all share it, so the row totals 1 + 3 =
            ' 4 columns.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td colspan=""3"">" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8236, 100, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblDireccion() As Label
            Dim lbl As New Label()
            lblDireccion = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblDireccion"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 8336, 171, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As LiteralControl
            ' A single non-breaking space, so the address value and the Colonia caption don't run
            ' together inside the shared cell.
            Dim literal As New LiteralControl("&nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8507, 6, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel11() As Label
            Dim lbl As New Label()
            Label11 = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Label11"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            lbl.Text = "Colonia"
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 8513, 164, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            ' A line break, 52 spaces of source indentation, then a non-breaking space before the
            ' colonia value. Browsers collapse the indentation, so only the &nbsp; shows.
            Dim literal As New LiteralControl(vbCrLf & Space(52) & "&nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8677, 60, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblColonia() As Label
            Dim lbl As New Label()
            lblColonia = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblColonia"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 8737, 169, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As LiteralControl
            ' Same markup as control44. It ends the address row and opens the third row's first
            ' cell.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8906, 108, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel9() As Label
            Dim lbl As New Label()
            Label9 = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Label9"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            lbl.Text = "Poblacion"
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 9014, 165, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As LiteralControl
            ' Opens the second of four single cells in the third row: Poblacion caption, town
            ' value, RFC caption and RFC value.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9179, 88, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCiudad() As Label
            Dim lbl As New Label()
            lblCiudad = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblCiudad"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 9267, 168, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LiteralControl
            ' Starts directly with the closing tag, with no leading line break, so it follows
            ' lblCiudad's output on the same source line.
            Dim literal As New LiteralControl("</td>" & vbCrLf & StrDup(12, vbTab) & "<td>")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9435, 23, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel10() As Label
            Dim lbl As New Label()
            Label10 = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Label10"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            lbl.Text = "RFC"
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 9458, 160, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As LiteralControl
            ' Opens the last cell of the third row, which holds lblRFC.
            Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9618, 88, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRFC() As Label
            Dim lbl As New Label()
            lblRFC = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblRFC"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Medium
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 9706, 165, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As LiteralControl
            ' Closes the third row, adds a row whose single cell spans all 4 columns and holds a
            ' horizontal rule, then opens another 4-column cell that is top-left aligned and 100
            ' high. The action label and the delete button go in that cell.
            Dim literal As New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td colSpan=""4"">" & vbCrLf & StrDup(13, vbTab) & "<HR>" & vbCrLf & StrDup(12, vbTab) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td vAlign=""top"" align=""left"" colSpan=""4"" height=""100"">" & vbCrLf & StrDup(12, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9871, 226, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAccion() As Label
            Dim lbl As New Label()
            lblAccion = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblAccion"
            ' Italic, underlined and large, unlike the other labels. The lowercase font name is
            ' matched without regard to case in browsers.
            lbl.Font.Italic = True
            lbl.Font.Names = New String() {"verdana"}
            lbl.Font.Size = FontUnit.Large
            lbl.Font.Underline = True
            Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 10097, 191, False})
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As LiteralControl
            ' The line break puts the delete button on its own line under the action label, in the
            ' same cell.
            Dim literal As New LiteralControl("<br />" & vbCrLf & StrDup(13, vbTab))
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10288, 21, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnEliminar() As ImageButton
            Dim button As New ImageButton()
            btnEliminar = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "btnEliminar"
            ' With CausesValidation off, clicking the button posts back without running the page's
            ' validators.
            button.CausesValidation = False
            ' A root-relative path, so the image is requested from /facturas under the site root,
            ' whatever folder this page is in.
            button.ImageUrl = "/facturas/design/eliminar.gif"
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 10309, 175, False})
            Return button
        End Function

    End Class
End Namespace
