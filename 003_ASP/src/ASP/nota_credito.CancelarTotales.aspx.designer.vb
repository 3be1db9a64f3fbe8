Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control396(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 51, 153)
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 204, 255)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Wrap = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control400() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 76971, 70, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control401() As Label
        Dim descripcionLabel As Label = New Label()
        descripcionLabel.TemplateControl = Me
        descripcionLabel.ApplyStyleSheetSkin(Me)
        descripcionLabel.ID = "lblDescripcion"
        descripcionLabel.Font.Bold = True
        AddHandler descripcionLabel.DataBinding, AddressOf __DataBinding__control401
        Me.__PageInspector_SetTraceData(New Object() {descripcionLabel, Nothing, 77041, 235, False})
        Return descripcionLabel
    End Function

    Public Sub __DataBinding__control401(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Descripcion"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control402() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 77276, 66, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control399(ByVal __ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control400()
        Dim descripcionLabel As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literalBefore)
        descripcionLabel = __BuildControl__control401()
        parser.AddParsedSubObject(descripcionLabel)
        literalAfter = __BuildControl__control402()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control403(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control398() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control399))
        __BuildControl__control403(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control406() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 77705, 70, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control407() As TextBox
        Dim importeTextBox As TextBox = New TextBox()
        importeTextBox.TemplateControl = Me
        importeTextBox.ApplyStyleSheetSkin(Me)
        importeTextBox.Font.Names = New String() {"Verdana"}
        importeTextBox.Font.Size = FontUnit.Medium
        CType(importeTextBox, IAttributeAccessor).SetAttribute("style", "text-align:right")
        importeTextBox.ID = "txtImporte"
        importeTextBox.Font.Bold = True
        importeTextBox.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler importeTextBox.DataBinding, AddressOf __DataBinding__control407
        Me.__PageInspector_SetTraceData(New Object() {importeTextBox, Nothing, 77775, 363, False})
        Return importeTextBox
    End Function

    Public Sub __DataBinding__control407(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Importe"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control408() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 78138, 74, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control409() As TextBox
        Dim tipoAplicacionTextBox As TextBox = New TextBox()
        tipoAplicacionTextBox.TemplateControl = Me
        tipoAplicacionTextBox.ApplyStyleSheetSkin(Me)
        tipoAplicacionTextBox.Visible = False
        tipoAplicacionTextBox.Font.Names = New String() {"Verdana"}
        tipoAplicacionTextBox.Font.Size = FontUnit.Medium
        CType(tipoAplicacionTextBox, IAttributeAccessor).SetAttribute("style", "text-align:right")
        tipoAplicacionTextBox.ID = "txtTipoAplicacionImpuesto"
        tipoAplicacionTextBox.Font.Bold = True
        tipoAplicacionTextBox.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler tipoAplicacionTextBox.DataBinding, AddressOf __DataBinding__control409
        Me.__PageInspector_SetTraceData(New Object() {tipoAplicacionTextBox, Nothing, 78212, 261, False})
        Return tipoAplicacionTextBox
    End Function

    Public Sub __DataBinding__control409(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoAplicacionImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control410() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 78473, 74, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control411() As TextBox
        Dim tipoImpuestoTextBox As TextBox = New TextBox()
        tipoImpuestoTextBox.TemplateControl = Me
        tipoImpuestoTextBox.ApplyStyleSheetSkin(Me)
        tipoImpuestoTextBox.Visible = False
        tipoImpuestoTextBox.Font.Names = New String() {"Verdana"}
        tipoImpuestoTextBox.Font.Size = FontUnit.Medium
        CType(tipoImpuestoTextBox, IAttributeAccessor).SetAttribute("style", "text-align:right")
        tipoImpuestoTextBox.ID = "txtTipoImpuesto"
        tipoImpuestoTextBox.Font.Bold = True
        tipoImpuestoTextBox.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler tipoImpuestoTextBox.DataBinding, AddressOf __DataBinding__control411
        Me.__PageInspector_SetTraceData(New Object() {tipoImpuestoTextBox, Nothing, 78547, 241, False})
        Return tipoImpuestoTextBox
    End Function

    Public Sub __DataBinding__control411(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control412() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 78788, 74, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control413() As TextBox
        Dim tasaTextBox As TextBox = New TextBox()
        tasaTextBox.TemplateControl = Me
        tasaTextBox.ApplyStyleSheetSkin(Me)
        tasaTextBox.Visible = False
        tasaTextBox.Font.Names = New String() {"Verdana"}
        tasaTextBox.Font.Size = FontUnit.Medium
        CType(tasaTextBox, IAttributeAccessor).SetAttribute("style", "text-align:right")
        tasaTextBox.ID = "txtTasa"
        tasaTextBox.Font.Bold = True
        tasaTextBox.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler tasaTextBox.DataBinding, AddressOf __DataBinding__control413
        Me.__PageInspector_SetTraceData(New Object() {tasaTextBox, Nothing, 78862, 225, False})
        Return tasaTextBox
    End Function

    Public Sub __DataBinding__control413(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Tasa"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control414() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79087, 66, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control405(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = __BuildControl__control406()
        Dim importeTextBox As TextBox
        Dim literal2 As LiteralControl
        Dim tipoAplicacionTextBox As TextBox
        Dim literal3 As LiteralControl
        Dim tipoImpuestoTextBox As TextBox
        Dim literal4 As LiteralControl
        Dim tasaTextBox As TextBox
        Dim literal5 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        importeTextBox = __BuildControl__control407()
        parser.AddParsedSubObject(importeTextBox)
        literal2 = __BuildControl__control408()
        parser.AddParsedSubObject(literal2)
        tipoAplicacionTextBox = __BuildControl__control409()
        parser.AddParsedSubObject(tipoAplicacionTextBox)
        literal3 = __BuildControl__control410()
        parser.AddParsedSubObject(literal3)
        tipoImpuestoTextBox = __BuildControl__control411()
        parser.AddParsedSubObject(tipoImpuestoTextBox)
        literal4 = __BuildControl__control412()
        parser.AddParsedSubObject(literal4)
        tasaTextBox = __BuildControl__control413()
        parser.AddParsedSubObject(tasaTextBox)
        literal5 = __BuildControl__control414()
        parser.AddParsedSubObject(literal5)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control415(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control404() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control405))
        __BuildControl__control415(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control397(ByVal __ctrl As DataGridColumnCollection)
        Dim descripcionColumn As TemplateColumn = __BuildControl__control398()
        __ctrl.Add(descripcionColumn)
        Dim importeColumn As TemplateColumn = __BuildControl__control404()
        __ctrl.Add(importeColumn)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldgTotalesNC() As DataGrid
        Dim grid As DataGrid = New DataGrid()
        dgTotalesNC = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "dgTotalesNC"
        grid.AutoGenerateColumns = False
        grid.BackColor = System.Drawing.Color.White
        grid.BorderColor = System.Drawing.Color.FromArgb(51, 102, 204)
        grid.BorderStyle = BorderStyle.None
        grid.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        grid.CellPadding = 4
        grid.Font.Names = New String() {"Verdana"}
        grid.Font.Size = FontUnit.XSmall
        grid.ShowHeader = False
        __BuildControl__control392(grid.FooterStyle)
        __BuildControl__control393(grid.SelectedItemStyle)
        __BuildControl__control394(grid.PagerStyle)
        __BuildControl__control395(grid.ItemStyle)
        __BuildControl__control396(grid.HeaderStyle)
        __BuildControl__control397(grid.Columns)
        Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 75399, 3989, False})
        Return grid
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control416() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(49) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td colspan=""4"" align=""center"">" & vbCrLf & _
            Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79388, 193, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMensajeCancelarNotaCredito() As Label
        Dim mensajeLabel As Label = New Label()
        lblMensajeCancelarNotaCredito = mensajeLabel
        mensajeLabel.ApplyStyleSheetSkin(Me)
        mensajeLabel.ID = "lblMensajeCancelarNotaCredito"
        mensajeLabel.Font.Names = New String() {"Verdana"}
        mensajeLabel.Font.Size = FontUnit.Large
        mensajeLabel.ForeColor = System.Drawing.Color.Red
        Me.__PageInspector_SetTraceData(New Object() {mensajeLabel, Nothing, 79581, 186, False})
        Return mensajeLabel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control417() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & StrDup(11, vbTab) & vbCrLf & _
            StrDup(10, vbTab) & "</TABLE>" & vbCrLf & _
            StrDup(9, vbTab) & "</td>" & vbCrLf & _
            StrDup(8, vbTab) & "</tr>" & vbCrLf & _
            StrDup(7, vbTab) & "</TABLE>" & vbCrLf & _
            Space(24) & "</td>" & vbCrLf & _
            Space(20) & "</tr>" & vbCrLf & _
            Space(20) & "<tr>" & vbCrLf & _
            Space(24) & "<td align=""center"">" & vbCrLf & _
            Space(28))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79767, 311, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnCancelar3() As Button
        Dim cancelarButton As Button = New Button()
        btnCancelar3 = cancelarButton
        cancelarButton.ApplyStyleSheetSkin(Me)
        cancelarButton.ID = "btnCancelar3"
        cancelarButton.Text = "CANCELAR"
        cancelarButton.Font.Names = New String() {"Verdana"}
        cancelarButton.Font.Size = FontUnit.Large
        cancelarButton.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {cancelarButton, Nothing, 80078, 195, False})
        Return cancelarButton
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control418() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl("&nbsp;" & vbCrLf & Space(28))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80273, 36, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnCancelarNotaCredito() As Button
        Dim cancelarNotaButton As Button = New Button()
        btnCancelarNotaCredito = cancelarNotaButton
        cancelarNotaButton.ApplyStyleSheetSkin(Me)
        cancelarNotaButton.ID = "btnCancelarNotaCredito"
        cancelarNotaButton.Font.Names = New String() {"Verdana"}
        cancelarNotaButton.Font.Size = FontUnit.Large
        cancelarNotaButton.Text = "CANCELAR NOTA CREDITO"
        cancelarNotaButton.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {cancelarNotaButton, Nothing, 80309, 184, False})
        Return cancelarNotaButton
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control419() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(24) & "</td>" & vbCrLf & _
            Space(20) & "</tr>" & vbCrLf & _
            Space(16) & "</table>" & Space(20) & vbCrLf & _
            Space(16))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80493, 122, True})
        Return literal
    End Function

End Class
End Namespace
