Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control369() As TemplateColumn
        Dim column As New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control370))
        column.HeaderText = ""
        __BuildControl__control374(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control314(ByVal columns As DataGridColumnCollection)
        Dim column0 As TemplateColumn = __BuildControl__control315()
        columns.Add(column0)
        Dim lastColumn As TemplateColumn
        Dim column1 As TemplateColumn = __BuildControl__control321()
        columns.Add(column1)
        Dim column2 As TemplateColumn = __BuildControl__control327()
        columns.Add(column2)
        Dim column3 As TemplateColumn = __BuildControl__control333()
        columns.Add(column3)
        Dim column4 As TemplateColumn = __BuildControl__control339()
        columns.Add(column4)
        Dim column5 As TemplateColumn = __BuildControl__control345()
        columns.Add(column5)
        Dim column6 As TemplateColumn = __BuildControl__control351()
        columns.Add(column6)
        Dim column7 As TemplateColumn = __BuildControl__control357()
        columns.Add(column7)
        Dim column8 As TemplateColumn = __BuildControl__control363()
        columns.Add(column8)
        lastColumn = __BuildControl__control369()
        columns.Add(lastColumn)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldgDatosNotaCredito() As DataGrid
        Dim grid As New DataGrid()
        dgDatosNotaCredito = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "dgDatosNotaCredito"
        grid.Width = New Unit(100.0, UnitType.Percentage)
        grid.ShowFooter = True
        grid.AutoGenerateColumns = False
        grid.Font.Size = FontUnit.XSmall
        grid.Font.Names = New String() {"Verdana"}
        grid.HorizontalAlign = HorizontalAlign.Center
        grid.BackColor = Color.White
        grid.BorderColor = Color.FromArgb(51, 102, 204)
        grid.BorderStyle = BorderStyle.None
        grid.BorderWidth = New Unit(1.0, UnitType.Pixel)
        grid.CellPadding = 4
        __BuildControl__control309(grid.FooterStyle)
        __BuildControl__control310(grid.SelectedItemStyle)
        __BuildControl__control311(grid.PagerStyle)
        __BuildControl__control312(grid.ItemStyle)
        __BuildControl__control313(grid.HeaderStyle)
        __BuildControl__control314(grid.Columns)
        Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 61282, 8850, False})
        Return grid
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control375() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & StrDup(13, vbTab) & "</td>" & StrDup(13, vbTab) & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & "    <td align=""left"" colspan=""2"">" & vbCrLf & _
            Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 70132, 168, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTextBox6() As TextBox
        Dim txt As New TextBox()
        TextBox6 = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "TextBox6"
        txt.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {txt, Nothing, 70300, 72, False})
        Return txt
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control376() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 70372, 54, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTextBox7() As TextBox
        Dim txt As New TextBox()
        TextBox7 = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "TextBox7"
        txt.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {txt, Nothing, 70426, 72, False})
        Return txt
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control377() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "    <td align=""left""></td>" & vbCrLf & _
            StrDup(11, vbTab) & "    <td align=""left"">")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 70498, 128, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTextBox8() As TextBox
        Dim txt As New TextBox()
        TextBox8 = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "TextBox8"
        txt.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {txt, Nothing, 70626, 72, False})
        Return txt
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control378() As LiteralControl
        Dim literal As New LiteralControl("</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & "    <td valign=""top"" colspan=""2"" align=""left"">" & vbCrLf & _
            StrDup(11, vbTab) & Space(8) & "<table width=""100%"">" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td colspan=""2"">" & vbCrLf & _
            StrDup(11, vbTab) & Space(20))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 70698, 247, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control379() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & _
            StrDup(11, vbTab) & Space(24) & "<table>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "<tr style=""background-color:#0000CC"">" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td align=""center"" colspan=""2"">" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 71005, 280, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control380() As LiteralControl
        Dim literal As New LiteralControl("Aplicado a la Factura")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 71484, 21, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel2() As Label
        Dim lbl As New Label()
        Label2 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label2"
        lbl.Font.Bold = True
        Dim literal As LiteralControl
        Dim parser As IParserAccessor
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        lbl.ForeColor = Color.White
        literal = __BuildControl__control380()
        parser = lbl
        parser.AddParsedSubObject(literal)
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 71285, 232, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control381() As LiteralControl
        Dim literal As New LiteralControl("</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "<tr>" & StrDup(11, vbTab) & Space(32) & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 71517, 270, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control382() As LiteralControl
        Dim literal As New LiteralControl("Factura")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 71980, 7, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFacturaAplicar0() As Label
        Dim lbl As New Label()
        lblFacturaAplicar0 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblFacturaAplicar0"
        lbl.Font.Bold = True
        Dim literal As LiteralControl
        Dim parser As IParserAccessor
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        literal = __BuildControl__control382()
        parser = lbl
        parser.AddParsedSubObject(literal)
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 71787, 212, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control383() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(76) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 71999, 214, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFacturaAplicada() As Label
        Dim lbl As New Label()
        lblFacturaAplicada = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblFacturaAplicada"
        lbl.Font.Bold = True
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 72213, 205, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control384() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(80) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 72418, 309, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control385() As LiteralControl
        Dim literal As New LiteralControl("Monto Pagado")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 72920, 12, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFacturaAplicar1() As Label
        Dim lbl As New Label()
        lblFacturaAplicar1 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblFacturaAplicar1"
        lbl.Font.Bold = True
        Dim literal As LiteralControl
        Dim parser As IParserAccessor
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        literal = __BuildControl__control385()
        parser = lbl
        parser.AddParsedSubObject(literal)
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 72727, 217, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control386() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(76) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 72944, 214, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMontoPagadoFacturaAplicada() As Label
        Dim lbl As New Label()
        lblMontoPagadoFacturaAplicada = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblMontoPagadoFacturaAplicada"
        lbl.Font.Bold = True
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 73158, 216, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control387() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(76) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 73374, 305, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control388() As LiteralControl
        Dim literal As New LiteralControl("Monto Total")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 73872, 11, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFacturaAplicar2() As Label
        Dim lbl As New Label()
        lblFacturaAplicar2 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblFacturaAplicar2"
        lbl.Font.Bold = True
        Dim literal As LiteralControl
        Dim parser As IParserAccessor
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        literal = __BuildControl__control388()
        parser = lbl
        parser.AddParsedSubObject(literal)
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 73679, 216, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control389() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(76) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(32) & "<td>" & vbCrLf & _
            Space(80))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 73895, 214, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMontoFacturaAplicada() As Label
        Dim lbl As New Label()
        lblMontoFacturaAplicada = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblMontoFacturaAplicada"
        lbl.Font.Bold = True
        lbl.Font.Names = New String() {"Verdana"}
        lbl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {lbl, Nothing, 74109, 210, False})
        Return lbl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control390() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(80) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(28) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(24) & "</table>" & vbCrLf & _
            StrDup(11, vbTab) & Space(20))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 74319, 211, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlpnlAplicadaA() As Panel
        Dim pnl As New Panel()
        pnlAplicadaA = pnl
        pnl.ApplyStyleSheetSkin(Me)
        pnl.ID = "pnlAplicadaA"
        pnl.Visible = False
        Dim headerLiteral As LiteralControl = __BuildControl__control379()
        Dim parser As IParserAccessor = pnl
        parser.AddParsedSubObject(headerLiteral)
        parser.AddParsedSubObject(__BuildControlLabel2())
        parser.AddParsedSubObject(__BuildControl__control381())
        parser.AddParsedSubObject(__BuildControllblFacturaAplicar0())
        parser.AddParsedSubObject(__BuildControl__control383())
        parser.AddParsedSubObject(__BuildControllblFacturaAplicada())
        parser.AddParsedSubObject(__BuildControl__control384())
        parser.AddParsedSubObject(__BuildControllblFacturaAplicar1())
        parser.AddParsedSubObject(__BuildControl__control386())
        parser.AddParsedSubObject(__BuildControllblMontoPagadoFacturaAplicada())
        parser.AddParsedSubObject(__BuildControl__control387())
        parser.AddParsedSubObject(__BuildControllblFacturaAplicar2())
        parser.AddParsedSubObject(__BuildControl__control389())
        parser.AddParsedSubObject(__BuildControllblMontoFacturaAplicada())
        parser.AddParsedSubObject(__BuildControl__control390())
        Me.__PageInspector_SetTraceData(New Object() {pnl, Nothing, 70945, 3597, False})
        Return pnl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control391() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & Space(64) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td>" & vbCrLf & _
            Space(64) & "&nbsp;</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td>" & vbCrLf & _
            Space(64) & "&nbsp;</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td>" & vbCrLf & _
            Space(64) & "&nbsp;</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(16) & "<td>" & vbCrLf & _
            Space(64) & "&nbsp;</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(12) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(8) & "</table>" & vbCrLf & _
            StrDup(11, vbTab) & "    </td>" & vbCrLf & _
            Space(48) & "<td colspan=""2"" align=""right"" valign=""top"">" & vbCrLf & _
            Space(52))
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 74542, 857, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control392(ByVal itemStyle As TableItemStyle)
        itemStyle.BackColor = Color.FromArgb(153, 204, 204)
        itemStyle.ForeColor = Color.FromArgb(0, 51, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control393(ByVal itemStyle As TableItemStyle)
        itemStyle.BackColor = Color.FromArgb(0, 153, 153)
        itemStyle.Font.Bold = True
        itemStyle.ForeColor = Color.FromArgb(204, 255, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control394(ByVal pagerStyle As DataGridPagerStyle)
        pagerStyle.BackColor = Color.FromArgb(153, 204, 204)
        pagerStyle.ForeColor = Color.FromArgb(0, 51, 153)
        pagerStyle.HorizontalAlign = HorizontalAlign.Left
        pagerStyle.Mode = PagerMode.NumericPages
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control395(ByVal itemStyle As TableItemStyle)
        itemStyle.BackColor = Color.White
        itemStyle.ForeColor = Color.FromArgb(0, 51, 153)
        itemStyle.Wrap = False
    End Sub
End Class
End Namespace
