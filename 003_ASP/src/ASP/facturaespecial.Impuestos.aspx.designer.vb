Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control138(ByVal __ctrl As Control)
        Dim leading As LiteralControl = Me.__BuildControl__control139()
        Dim label As Label
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leading)
        label = Me.__BuildControl__control140()
        parser.AddParsedSubObject(label)
        trailing = Me.__BuildControl__control141()
        parser.AddParsedSubObject(trailing)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control143() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21855, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control144() As TextBox
        Dim __ctrl As New TextBox()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtTotalIEPS"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display:none;TEXT-ALIGN: right")
        __ctrl.Width = New Unit(100.0R, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21925, 113, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control145() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22038, 66, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control142(ByVal __ctrl As Control)
        Dim leading As LiteralControl = Me.__BuildControl__control143()
        Dim textBox As TextBox
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leading)
        textBox = Me.__BuildControl__control144()
        parser.AddParsedSubObject(textBox)
        trailing = Me.__BuildControl__control145()
        parser.AddParsedSubObject(trailing)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control146(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As TemplateColumn
        Dim __ctrl As New TemplateColumn()
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control138))
        __ctrl.EditItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control142))
        __ctrl.HeaderText = ""
        Me.__BuildControl__control146(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control62(ByVal __ctrl As DataGridColumnCollection)
        Dim column1 As TemplateColumn = Me.__BuildControl__control63()
        __ctrl.Add(column1)
        Dim column2 As TemplateColumn = Me.__BuildControl__control73()
        __ctrl.Add(column2)
        Dim column3 As TemplateColumn = Me.__BuildControl__control87()
        __ctrl.Add(column3)
        Dim column4 As TemplateColumn = Me.__BuildControl__control97()
        __ctrl.Add(column4)
        Dim column5 As TemplateColumn = Me.__BuildControl__control111()
        __ctrl.Add(column5)
        Dim column6 As TemplateColumn = Me.__BuildControl__control121()
        __ctrl.Add(column6)
        Dim column7 As TemplateColumn = Me.__BuildControl__control127()
        __ctrl.Add(column7)
        Dim column8 As TemplateColumn = Me.__BuildControl__control137()
        __ctrl.Add(column8)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDatosFactura() As DataGrid
        Dim __ctrl As New DataGrid()
        Me.DatosFactura = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DatosFactura"
        __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        __ctrl.ShowFooter = True
        __ctrl.AutoGenerateColumns = False
        __ctrl.Font.Size = FontUnit.XSmall
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.BackColor = Color.White
        __ctrl.BorderColor = Color.FromArgb(51, 102, 204)
        __ctrl.BorderStyle = BorderStyle.None
        __ctrl.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        __ctrl.CellPadding = 4
        Me.__BuildControl__control57(__ctrl.FooterStyle)
        Me.__BuildControl__control58(__ctrl.SelectedItemStyle)
        Me.__BuildControl__control59(__ctrl.PagerStyle)
        Me.__BuildControl__control60(__ctrl.ItemStyle)
        Me.__BuildControl__control61(__ctrl.HeaderStyle)
        Me.__BuildControl__control62(__ctrl.Columns)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11055, 11207, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & StrDup(13, vbTab) & "</td>" & StrDup(13, vbTab) & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"" colspan=""2"">" & vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22262, 168, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtIncluyeIVA() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtIncluyeIVA = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtIncluyeIVA"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22430, 77, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control148() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22507, 54, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTasaIVA() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtTasaIVA = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtTasaIVA"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22561, 74, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left""></td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"">")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22635, 128, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSubTotalSinIMP() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtSubTotalSinIMP = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtSubTotalSinIMP"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22763, 81, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control150() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td valign=""top"" colspan=""2"" align=""left"">" & vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22844, 153, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control151(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control152(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 153, 153)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(204, 255, 153)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control153(ByVal __ctrl As DataGridPagerStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Mode = PagerMode.NumericPages
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control154(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.White
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control155(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 51, 153)
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.ForeColor = Color.FromArgb(204, 204, 255)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control159() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24618, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control160() As CheckBox
        Dim __ctrl As New CheckBox()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ChkAgregar"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24688, 47, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control161() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24735, 66, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control158(ByVal __ctrl As Control)
        Dim leading As LiteralControl = Me.__BuildControl__control159()
        Dim checkBox As CheckBox
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leading)
        checkBox = Me.__BuildControl__control160()
        parser.AddParsedSubObject(checkBox)
        trailing = Me.__BuildControl__control161()
        parser.AddParsedSubObject(trailing)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control162(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control157() As TemplateColumn
        Dim __ctrl As New TemplateColumn()
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control158))
        __ctrl.HeaderText = "Agregar"
        Me.__BuildControl__control162(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control165() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25197, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control166() As Label
        Dim __ctrl As New Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblTipoImpuestoD"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control166
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25267, 144, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control166(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoImpuestoD"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control167() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25411, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control168() As Label
        Dim __ctrl As New Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Visible = False
        __ctrl.ID = "lblTipoImpuesto"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control168
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25481, 159, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control168(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control169() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25640, 66, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control164(ByVal __ctrl As Control)
        Dim leading As LiteralControl = Me.__BuildControl__control165()
        Dim typeLabelD As Label
        Dim middle As LiteralControl
        Dim typeLabel As Label
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leading)
        typeLabelD = Me.__BuildControl__control166()
        parser.AddParsedSubObject(typeLabelD)
        middle = Me.__BuildControl__control167()
        parser.AddParsedSubObject(middle)
        typeLabel = Me.__BuildControl__control168()
        parser.AddParsedSubObject(typeLabel)
        trailing = Me.__BuildControl__control169()
        parser.AddParsedSubObject(trailing)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control170(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Width = New Unit(100.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control163() As TemplateColumn
        Dim __ctrl As New TemplateColumn()
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control164))
        __ctrl.HeaderText = "Tipo"
        Me.__BuildControl__control170(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control173() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26155, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control174() As Label
        Dim __ctrl As New Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblDescripcion"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control174
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26225, 235, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control174(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Descripcion"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control175() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26460, 66, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control172(ByVal __ctrl As Control)
        Dim leading As LiteralControl = Me.__BuildControl__control173()
        Dim label As Label
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(leading)
        label = Me.__BuildControl__control174()
        parser.AddParsedSubObject(label)
        trailing = Me.__BuildControl__control175()
        parser.AddParsedSubObject(trailing)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control176(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control171() As TemplateColumn
        Dim __ctrl As New TemplateColumn()
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control172))
        __ctrl.HeaderText = "Impuesto"
        Me.__BuildControl__control176(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control179() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26932, 70, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control180() As Label
        Dim __ctrl As New Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblTasa"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control180
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27002, 222, False})
        Return __ctrl
    End Function

End Class
End Namespace
