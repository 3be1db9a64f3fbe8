Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkAplicarEstaFactura() As CheckBox
        Dim result As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        chkAplicarEstaFactura = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkAplicarEstaFactura"
        ctrl.Checked = True
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Aplicar Nota de Credito a Esta Factura"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21392, 298, False})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td></td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "        </table>" & vbCrLf & "                                                    </td>" & vbCrLf & "                                                <td colspan=""2"" align=""right"" valign=""top"">" & vbCrLf & "                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21690, 429, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control120(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control121(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 153, 153)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(204, 255, 153)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control122(ByVal __ctrl As DataGridPagerStyle)
        __ctrl.BackColor = Color.FromArgb(153, 204, 204)
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Mode = PagerMode.NumericPages
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control123(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.White
        __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        __ctrl.Wrap = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control124(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(0, 51, 153)
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.ForeColor = Color.FromArgb(204, 204, 255)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Wrap = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                    ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23717, 70, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblDescripcion"
        ctrl.Font.Bold = True
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control129
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23787, 235, False})
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control129(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Descripcion"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24022, 66, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control127(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = __BuildControl__control128()
        Dim descripcionLabel As Label
        Dim literal2 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        descripcionLabel = __BuildControl__control129()
        parser.AddParsedSubObject(descripcionLabel)
        literal2 = __BuildControl__control130()
        parser.AddParsedSubObject(literal2)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control131(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As TemplateColumn
        Dim result As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control127))
        __BuildControl__control131(column.ItemStyle)
        result = column
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control134() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                    ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24451, 70, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control135() As TextBox
        Dim result As TextBox
        Dim ctrl As TextBox = New TextBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:right")
        ctrl.ID = "txtImporte"
        ctrl.Font.Bold = True
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control135
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24521, 363, False})
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control135(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Importe"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control136() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                        ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24884, 74, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As TextBox
        Dim result As TextBox
        Dim ctrl As TextBox = New TextBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Visible = False
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:right")
        ctrl.ID = "txtTipoAplicacionImpuesto"
        ctrl.Font.Bold = True
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control137
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24958, 261, False})
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control137(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoAplicacionImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control138() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                        ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25219, 74, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control139() As TextBox
        Dim result As TextBox
        Dim ctrl As TextBox = New TextBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Visible = False
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:right")
        ctrl.ID = "txtTipoImpuesto"
        ctrl.Font.Bold = True
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control139
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25293, 241, False})
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control139(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TipoImpuesto"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control140() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                        ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25534, 74, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control141() As TextBox
        Dim result As TextBox
        Dim ctrl As TextBox = New TextBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Visible = False
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Medium
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:right")
        ctrl.ID = "txtTasa"
        ctrl.Font.Bold = True
        ctrl.Width = New Unit(130.0R, UnitType.Pixel)
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control141
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25608, 225, False})
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control141(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim target As TextBox = CType(sender, TextBox)
        container = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Tasa"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control142() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25833, 66, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control133(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = __BuildControl__control134()
        Dim importeBox As TextBox
        Dim literal2 As LiteralControl
        Dim tipoAplicacionBox As TextBox
        Dim literal3 As LiteralControl
        Dim tipoImpuestoBox As TextBox
        Dim literal4 As LiteralControl
        Dim tasaBox As TextBox
        Dim literal5 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        importeBox = __BuildControl__control135()
        parser.AddParsedSubObject(importeBox)
        literal2 = __BuildControl__control136()
        parser.AddParsedSubObject(literal2)
        tipoAplicacionBox = __BuildControl__control137()
        parser.AddParsedSubObject(tipoAplicacionBox)
        literal3 = __BuildControl__control138()
        parser.AddParsedSubObject(literal3)
        tipoImpuestoBox = __BuildControl__control139()
        parser.AddParsedSubObject(tipoImpuestoBox)
        literal4 = __BuildControl__control140()
        parser.AddParsedSubObject(literal4)
        tasaBox = __BuildControl__control141()
        parser.AddParsedSubObject(tasaBox)
        literal5 = __BuildControl__control142()
        parser.AddParsedSubObject(literal5)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control143(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control132() As TemplateColumn
        Dim result As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control133))
        __BuildControl__control143(column.ItemStyle)
        result = column
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control125(ByVal __ctrl As DataGridColumnCollection)
        Dim descripcionColumn As TemplateColumn = __BuildControl__control126()
        __ctrl.Add(descripcionColumn)
        Dim importeColumn As TemplateColumn = __BuildControl__control132()
        __ctrl.Add(importeColumn)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDatosTotales() As DataGrid
        Dim result As DataGrid
        Dim ctrl As DataGrid = New DataGrid()
        DatosTotales = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DatosTotales"
        ctrl.AutoGenerateColumns = False
        ctrl.BackColor = Color.White
        ctrl.BorderColor = Color.FromArgb(51, 102, 204)
        ctrl.BorderStyle = BorderStyle.None
        ctrl.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        ctrl.CellPadding = 4
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.XSmall
        ctrl.HorizontalAlign = HorizontalAlign.Center
        ctrl.ShowHeader = False
        __BuildControl__control120(ctrl.FooterStyle)
        __BuildControl__control121(ctrl.SelectedItemStyle)
        __BuildControl__control122(ctrl.PagerStyle)
        __BuildControl__control123(ctrl.ItemStyle)
        __BuildControl__control124(ctrl.HeaderStyle)
        __BuildControl__control125(ctrl.Columns)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22119, 4015, False})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control144() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                 </td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td colspan=""4"" align=""center"">" & vbCrLf & "                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26134, 193, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMensajeNC() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        lblMensajeNC = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMensajeNC"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.ForeColor = Color.Red
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26327, 169, False})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control145() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td colspan=""2"">" & vbCrLf & StrDup(11, vbTab) & "        <table>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & "                                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26496, 279, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFormaPago() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        lblFormaPago = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblFormaPago"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Forma de Pago"
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26775, 202, False})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control146() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & StrDup(11, vbTab) & "                <td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26977, 100, True})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddFormaPago() As DropDownList
        Dim result As DropDownList
        Dim ctrl As DropDownList = New DropDownList()
        ddFormaPago = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddFormaPago"
        ctrl.DataTextField = "Descripcion"
        ctrl.DataValueField = "TipoPago"
        ctrl.Font.Names = New String() {"Verdana"}
        ctrl.Font.Size = FontUnit.Large
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27077, 384, False})
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td colspan=""2"">" & vbCrLf & "                                                                &nbsp;</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "        </table>" & vbCrLf & StrDup(11, vbTab) & "    </td>" & vbCrLf & StrDup(12, vbTab) & "<td align=""right"" colSpan=""2"">" & vbCrLf & StrDup(13, vbTab) & vbCrLf & StrDup(12, vbTab) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(10, vbTab) & "</TABLE>" & vbCrLf & StrDup(9, vbTab) & "</td>" & vbCrLf & StrDup(8, vbTab) & "</tr>" & vbCrLf & StrDup(7, vbTab) & "</TABLE>" & vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td align=""center"">" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27461, 590, True})
        result = ctrl
        Return result
    End Function
End Class
End Namespace
