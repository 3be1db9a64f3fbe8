Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()>
    Private Function __BuildControldgDatosFacturaAplicar() As DataGrid
        Dim control As DataGrid = New DataGrid()
        Me.dgDatosFacturaAplicar = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "dgDatosFacturaAplicar"
        control.Width = New Unit(100.0R, UnitType.Percentage)
        control.ShowFooter = True
        control.AutoGenerateColumns = False
        control.Font.Size = FontUnit.XSmall
        control.Font.Names = New String() {"Verdana"}
        control.HorizontalAlign = HorizontalAlign.Center
        control.BackColor = Color.White
        control.BorderColor = Color.FromArgb(51, 102, 204)
        control.BorderStyle = BorderStyle.None
        control.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        control.CellPadding = 4
        Me.__BuildControl__control188(control.FooterStyle)
        Me.__BuildControl__control189(control.SelectedItemStyle)
        Me.__BuildControl__control190(control.PagerStyle)
        Me.__BuildControl__control191(control.ItemStyle)
        Me.__BuildControl__control192(control.HeaderStyle)
        Me.__BuildControl__control193(control.Columns)
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 39566, 8853, False})
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control254() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & StrDup(13, vbTab) & "</td>" & StrDup(13, vbTab) & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"" colspan=""2"">" & vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 48419, 168, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTextBox2() As TextBox
        Dim control As TextBox = New TextBox()
        Me.TextBox2 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TextBox2"
        control.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 48587, 72, False})
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control255() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 48659, 54, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTextBox3() As TextBox
        Dim control As TextBox = New TextBox()
        Me.TextBox3 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TextBox3"
        control.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 48713, 72, False})
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control256() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left""></td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"">")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 48785, 128, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTextBox4() As TextBox
        Dim control As TextBox = New TextBox()
        Me.TextBox4 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TextBox4"
        control.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 48913, 72, False})
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control257() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl("</td>" & vbCrLf &
            StrDup(11, vbTab) & "</tr>" & vbCrLf &
            StrDup(11, vbTab) & "<tr>" & vbCrLf &
            StrDup(11, vbTab) & "    <td valign=""top"" colspan=""2"" align=""left"">" & vbCrLf &
            StrDup(11, vbTab) & "        <table width=""100%"">" & vbCrLf &
            StrDup(11, vbTab) & "            <tr>" & vbCrLf &
            StrDup(11, vbTab) & "                <td colspan=""2"">" & vbCrLf &
            Space(64) & "&nbsp;</td>" & vbCrLf &
            StrDup(11, vbTab) & "            </tr>" & vbCrLf &
            StrDup(11, vbTab) & "            <tr>" & vbCrLf &
            StrDup(11, vbTab) & "                <td>" & vbCrLf &
            Space(64) & "&nbsp;</td>" & vbCrLf &
            StrDup(11, vbTab) & "                <td>" & vbCrLf &
            Space(64) & "&nbsp;</td>" & vbCrLf &
            StrDup(11, vbTab) & "            </tr>" & vbCrLf &
            StrDup(11, vbTab) & "            <tr>" & vbCrLf &
            StrDup(11, vbTab) & "                <td>" & vbCrLf &
            Space(64) & "&nbsp;</td>" & vbCrLf &
            StrDup(11, vbTab) & "                <td>" & vbCrLf &
            Space(64) & "&nbsp;</td>" & vbCrLf &
            StrDup(11, vbTab) & "            </tr>" & vbCrLf &
            StrDup(11, vbTab) & "        </table>" & vbCrLf &
            StrDup(11, vbTab) & "    </td>" & vbCrLf &
            Space(48) & "<td colspan=""2"" align=""right"" valign=""top"">" & vbCrLf &
            Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 48985, 1077, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control258(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control259(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 153, 153)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(204, 255, 153)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control260(ByVal __ctrl As DataGridPagerStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Mode = PagerMode.NumericPages
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control261(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.White
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control262(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 51, 153)
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.ForeColor = Color.FromArgb(204, 204, 255)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control266() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 51586, 70, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control267() As Label
        Dim control As Label = New Label()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblDescripcion"
        control.Font.Bold = True
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control267
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 51656, 235, False})
        Return control
    End Function

    Public Sub __DataBinding__control267(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Descripcion"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control268() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 51891, 66, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control265(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control266()
        Dim descriptionLabel As Label
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leadingLiteral)
        descriptionLabel = Me.__BuildControl__control267()
        parser.AddParsedSubObject(descriptionLabel)
        trailingLiteral = Me.__BuildControl__control268()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control269(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control264() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control265))
        Me.__BuildControl__control269(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control272() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 52320, 70, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control273() As TextBox
        Dim control As TextBox = New TextBox()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Medium
        CType(control, IAttributeAccessor).SetAttribute("style", "text-align:right")
        control.ID = "txtImporte"
        control.Font.Bold = True
        control.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control273
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 52390, 363, False})
        Return control
    End Function

    Public Sub __DataBinding__control273(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Importe"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control274() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 52753, 74, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control275() As TextBox
        Dim control As TextBox = New TextBox()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.Visible = False
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Medium
        CType(control, IAttributeAccessor).SetAttribute("style", "text-align:right")
        control.ID = "txtTipoAplicacionImpuesto"
        control.Font.Bold = True
        control.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control275
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 52827, 261, False})
        Return control
    End Function

    Public Sub __DataBinding__control275(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoAplicacionImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control276() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 53088, 74, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control277() As TextBox
        Dim control As TextBox = New TextBox()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.Visible = False
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Medium
        CType(control, IAttributeAccessor).SetAttribute("style", "text-align:right")
        control.ID = "txtTipoImpuesto"
        control.Font.Bold = True
        control.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control277
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 53162, 241, False})
        Return control
    End Function

    Public Sub __DataBinding__control277(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control278() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(72))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 53403, 74, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control279() As TextBox
        Dim control As TextBox = New TextBox()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.Visible = False
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Medium
        CType(control, IAttributeAccessor).SetAttribute("style", "text-align:right")
        control.ID = "txtTasa"
        control.Font.Bold = True
        control.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control279
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 53477, 225, False})
        Return control
    End Function

    Public Sub __DataBinding__control279(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Tasa"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control280() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 53702, 66, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control271(ByVal __ctrl As Control)
        Dim firstLiteral As LiteralControl = Me.__BuildControl__control272()
        Dim importeBox As TextBox
        Dim secondLiteral As LiteralControl
        Dim tipoAplicacionBox As TextBox
        Dim thirdLiteral As LiteralControl
        Dim tipoImpuestoBox As TextBox
        Dim fourthLiteral As LiteralControl
        Dim tasaBox As TextBox
        Dim lastLiteral As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(firstLiteral)
        importeBox = Me.__BuildControl__control273()
        parser.AddParsedSubObject(importeBox)
        secondLiteral = Me.__BuildControl__control274()
        parser.AddParsedSubObject(secondLiteral)
        tipoAplicacionBox = Me.__BuildControl__control275()
        parser.AddParsedSubObject(tipoAplicacionBox)
        thirdLiteral = Me.__BuildControl__control276()
        parser.AddParsedSubObject(thirdLiteral)
        tipoImpuestoBox = Me.__BuildControl__control277()
        parser.AddParsedSubObject(tipoImpuestoBox)
        fourthLiteral = Me.__BuildControl__control278()
        parser.AddParsedSubObject(fourthLiteral)
        tasaBox = Me.__BuildControl__control279()
        parser.AddParsedSubObject(tasaBox)
        lastLiteral = Me.__BuildControl__control280()
        parser.AddParsedSubObject(lastLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control281(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control270() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control271))
        Me.__BuildControl__control281(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control263(ByVal __ctrl As DataGridColumnCollection)
        Dim descriptionColumn As TemplateColumn = Me.__BuildControl__control264()
        __ctrl.Add(descriptionColumn)
        Dim amountColumn As TemplateColumn = Me.__BuildControl__control270()
        __ctrl.Add(amountColumn)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldgDatosTotalesAplicar() As DataGrid
        Dim control As DataGrid = New DataGrid()
        Me.dgDatosTotalesAplicar = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "dgDatosTotalesAplicar"
        control.AutoGenerateColumns = False
        control.BackColor = Color.White
        control.BorderColor = Color.FromArgb(51, 102, 204)
        control.BorderStyle = BorderStyle.None
        control.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        control.CellPadding = 4
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.XSmall
        control.ShowHeader = False
        Me.__BuildControl__control258(control.FooterStyle)
        Me.__BuildControl__control259(control.SelectedItemStyle)
        Me.__BuildControl__control260(control.PagerStyle)
        Me.__BuildControl__control261(control.ItemStyle)
        Me.__BuildControl__control262(control.HeaderStyle)
        Me.__BuildControl__control263(control.Columns)
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 50062, 3941, False})
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control282() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(49) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td colspan=""4"" align=""center"">" & vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 54003, 193, True})
        Return literal
    End Function
End Class
End Namespace
