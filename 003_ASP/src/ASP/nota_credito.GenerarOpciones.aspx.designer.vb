Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 16745
        traceData(3) = 70
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As Label
        Dim ctrl As Label = New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none")
        ctrl.ID = "lblImporteSR"
        ctrl.Font.Bold = True
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control94
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 16815
        traceData(3) = 252
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    Public Sub __DataBinding__control94(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "ImporteSR"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 17067
        traceData(3) = 66
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control92(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = Me.__BuildControl__control93()
        Dim lblCtrl As Label
        Dim literal2 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        lblCtrl = Me.__BuildControl__control94()
        parser.AddParsedSubObject(lblCtrl)
        literal2 = Me.__BuildControl__control95()
        parser.AddParsedSubObject(literal2)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control96(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control92))
        column.HeaderText = ""
        Me.__BuildControl__control96(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 17517
        traceData(3) = 70
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As Label
        Dim ctrl As Label = New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblImporte"
        ctrl.Font.Bold = True
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control100
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 17587
        traceData(3) = 227
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Importe"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 17814
        traceData(3) = 66
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control98(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = Me.__BuildControl__control99()
        Dim lblCtrl As Label
        Dim literal2 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        lblCtrl = Me.__BuildControl__control100()
        parser.AddParsedSubObject(lblCtrl)
        literal2 = Me.__BuildControl__control101()
        parser.AddParsedSubObject(literal2)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control102(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control98))
        column.HeaderText = "Importe"
        Me.__BuildControl__control102(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 18257
        traceData(3) = 70
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As Label
        Dim ctrl As Label = New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none")
        ctrl.ID = "lblImporteReal"
        ctrl.Font.Bold = True
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control106
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 18327
        traceData(3) = 256
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    Public Sub __DataBinding__control106(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As DataGridItem = CType(target.BindingContainer, DataGridItem)
        target.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "ImporteReal"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        ctrl.TemplateControl = Me
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 18583
        traceData(3) = 66
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control104(ByVal __ctrl As Control)
        Dim literal1 As LiteralControl = Me.__BuildControl__control105()
        Dim lblCtrl As Label
        Dim literal2 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        lblCtrl = Me.__BuildControl__control106()
        parser.AddParsedSubObject(lblCtrl)
        literal2 = Me.__BuildControl__control107()
        parser.AddParsedSubObject(literal2)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control108(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control104))
        column.HeaderText = ""
        Me.__BuildControl__control108(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control48(ByVal __ctrl As DataGridColumnCollection)
        Dim column1 As TemplateColumn = Me.__BuildControl__control49()
        __ctrl.Add(column1)
        Dim column10 As TemplateColumn
        Dim column2 As TemplateColumn = Me.__BuildControl__control55()
        __ctrl.Add(column2)
        Dim column3 As TemplateColumn = Me.__BuildControl__control61()
        __ctrl.Add(column3)
        Dim column4 As TemplateColumn = Me.__BuildControl__control67()
        __ctrl.Add(column4)
        Dim column5 As TemplateColumn = Me.__BuildControl__control73()
        __ctrl.Add(column5)
        Dim column6 As TemplateColumn = Me.__BuildControl__control79()
        __ctrl.Add(column6)
        Dim column7 As TemplateColumn = Me.__BuildControl__control85()
        __ctrl.Add(column7)
        Dim column8 As TemplateColumn = Me.__BuildControl__control91()
        __ctrl.Add(column8)
        Dim column9 As TemplateColumn = Me.__BuildControl__control97()
        __ctrl.Add(column9)
        column10 = Me.__BuildControl__control103()
        __ctrl.Add(column10)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldgDatosFactura() As DataGrid
        Dim grid As DataGrid = New DataGrid()
        Me.dgDatosFactura = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "dgDatosFactura"
        Dim size As Unit = New Unit(100.0R, UnitType.Percentage)
        grid.Width = size
        grid.ShowFooter = True
        grid.AutoGenerateColumns = False
        grid.Font.Size = FontUnit.XSmall
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        grid.Font.Names = fontNames
        grid.HorizontalAlign = HorizontalAlign.Center
        grid.BackColor = System.Drawing.Color.White
        grid.BorderColor = System.Drawing.Color.FromArgb(51, 102, 204)
        grid.BorderStyle = BorderStyle.None
        size = New Unit(1.0R, UnitType.Pixel)
        grid.BorderWidth = size
        grid.CellPadding = 4
        Me.__BuildControl__control43(grid.FooterStyle)
        Me.__BuildControl__control44(grid.SelectedItemStyle)
        Me.__BuildControl__control45(grid.PagerStyle)
        Me.__BuildControl__control46(grid.ItemStyle)
        Me.__BuildControl__control47(grid.HeaderStyle)
        Me.__BuildControl__control48(grid.Columns)
        Dim traceData(4) As Object
        traceData(0) = grid
        traceData(1) = Nothing
        traceData(2) = 9957
        traceData(3) = 8846
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return grid
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & StrDup(13, vbTab) & "</td>" & StrDup(13, vbTab) & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"" colspan=""2"">" & vbCrLf & Space(52))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 18803
        traceData(3) = 168
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtIncluyeIVA() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.txtIncluyeIVA = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtIncluyeIVA"
        ctrl.Visible = False
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 18971
        traceData(3) = 77
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(52))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19048
        traceData(3) = 54
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTasaIVA() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.txtTasaIVA = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtTasaIVA"
        ctrl.Visible = False
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19102
        traceData(3) = 74
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left""></td>" & vbCrLf & StrDup(11, vbTab) & "    <td align=""left"">")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19176
        traceData(3) = 128
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSubTotalSinIMP() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.txtSubTotalSinIMP = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtSubTotalSinIMP"
        ctrl.Visible = False
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19304
        traceData(3) = 81
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "    <td valign=""top"" colspan=""2"" align=""left"">" & vbCrLf & StrDup(11, vbTab) & "        <table>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19385
        traceData(3) = 255
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("Informacion Adicional")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19715
        traceData(3) = 21
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllbl2() As Label
        Dim ctrl As Label = New Label()
        Me.lbl2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lbl2"
        Dim literal As LiteralControl
        Dim parser As IParserAccessor
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = FontUnit.Large
        literal = Me.__BuildControl__control113()
        parser = ctrl
        parser.AddParsedSubObject(literal)
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19640
        traceData(3) = 108
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & Space(56) & "<tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 19748
        traceData(3) = 258
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInfoAdicional() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.txtInfoAdicional = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtInfoAdicional"
        ctrl.TextMode = TextBoxMode.MultiLine
        Dim size As Unit = New Unit(418.0R, UnitType.Pixel)
        ctrl.Width = size
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 20006
        traceData(3) = 169
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 20175
        traceData(3) = 225
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDesglosarIEPS() As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        Me.chkDesglosarIEPS = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkDesglosarIEPS"
        ctrl.Checked = False
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Desglosar IEPS"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 20400
        traceData(3) = 200
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 20600
        traceData(3) = 225
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkEnviarCorreo() As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        Me.chkEnviarCorreo = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkEnviarCorreo"
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = FontUnit.Large
        ctrl.Text = "Enviar Correo a "
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 20825
        traceData(3) = 185
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 21010
        traceData(3) = 66
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblEmail() As Label
        Dim ctrl As Label = New Label()
        Me.lblEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEmail"
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 21076
        traceData(3) = 91
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & Space(60) & "</td>" & vbCrLf & StrDup(11, vbTab) & "            </tr>" & vbCrLf & StrDup(11, vbTab) & "            <tr>" & vbCrLf & StrDup(11, vbTab) & "                <td>" & vbCrLf & Space(64))
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 21167
        traceData(3) = 225
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function
End Class
End Namespace
