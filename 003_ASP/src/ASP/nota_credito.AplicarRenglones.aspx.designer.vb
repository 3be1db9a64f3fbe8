Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control215() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblDescripcion"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control215
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 43388
        traceData(3) = 141
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control215(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Descripcion"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control216() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(Space(53) & vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 43529
        traceData(3) = 119
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control213(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control214()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control215()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control216()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control217(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Center
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control212() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control213))
        Dim itemStyle As TableItemStyle = column.ItemStyle
        Dim width As Unit = New Unit(100.0R, UnitType.Pixel)
        itemStyle.Width = width
        column.HeaderText = "Descripcion"
        __BuildControl__control217(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control220() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 44025
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control221() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        DirectCast(lbl, IAttributeAccessor).SetAttribute("style", "display:none")
        lbl.ID = "lblTotalIEPS"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control221
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 44095
        traceData(3) = 252
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control221(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "TotalIEPS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control222() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 44347
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control219(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control220()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control221()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control222()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control223(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control218() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control219))
        column.HeaderText = ""
        __BuildControl__control223(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control226() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 44796
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control227() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblPrecio"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control227
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 44866
        traceData(3) = 225
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control227(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Precio"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control228() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 45091
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control225(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control226()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control227()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control228()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control229(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control224() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control225))
        column.HeaderText = "Precio"
        __BuildControl__control229(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control232() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 45594
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control233() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblPrecioReal"
        DirectCast(lbl, IAttributeAccessor).SetAttribute("style", "display:none")
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control233
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 45664
        traceData(3) = 254
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control233(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "PrecioReal"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control234() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 45918
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control231(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control232()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control233()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control234()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control235(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control230() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control231))
        column.HeaderText = ""
        __BuildControl__control235(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control238() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 46361
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control239() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        DirectCast(lbl, IAttributeAccessor).SetAttribute("style", "display:none")
        lbl.ID = "lblImporteSR"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control239
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 46431
        traceData(3) = 252
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control239(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "ImporteSR"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control240() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 46683
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control237(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control238()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control239()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control240()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control241(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control236() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control237))
        column.HeaderText = ""
        __BuildControl__control241(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control244() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 47133
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control245() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblImporte"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control245
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 47203
        traceData(3) = 227
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control245(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "Importe"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control246() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 47430
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control243(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control244()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control245()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control246()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control247(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control242() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control243))
        column.HeaderText = "Importe"
        __BuildControl__control247(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control250() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(68))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 47873
        traceData(3) = 70
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control251() As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        DirectCast(lbl, IAttributeAccessor).SetAttribute("style", "display:none")
        lbl.ID = "lblImporteReal"
        lbl.Font.Bold = True
        AddHandler lbl.DataBinding, AddressOf __DataBinding__control251
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = lbl
        traceData(1) = Nothing
        traceData(2) = 47943
        traceData(3) = 256
        traceData(4) = False
        page.__PageInspector_SetTraceData(traceData)
        Return lbl
    End Function

    Public Sub __DataBinding__control251(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As DataGridItem
        Dim lbl As Label = DirectCast(sender, Label)
        container = DirectCast(lbl.BindingContainer, DataGridItem)
        lbl.Text = Convert.ToString(DataBinder.Eval(container.DataItem, "ImporteReal"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control252() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & Space(64))
        literal.TemplateControl = Me
        Dim page As nota_credito_aspx = Me
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 48199
        traceData(3) = 66
        traceData(4) = True
        page.__PageInspector_SetTraceData(traceData)
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control249(ByVal ctrl As Control)
        Dim literalBefore As LiteralControl = __BuildControl__control250()
        Dim lbl As Label
        Dim literalAfter As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        lbl = __BuildControl__control251()
        parser.AddParsedSubObject(lbl)
        literalAfter = __BuildControl__control252()
        parser.AddParsedSubObject(literalAfter)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control253(ByVal ctrl As TableItemStyle)
        ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control248() As TemplateColumn
        Dim column As TemplateColumn = New TemplateColumn()
        column.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control249))
        column.HeaderText = ""
        __BuildControl__control253(column.ItemStyle)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control193(ByVal ctrl As DataGridColumnCollection)
        Dim column1 As TemplateColumn = __BuildControl__control194()
        ctrl.Add(column1)
        Dim column10 As TemplateColumn
        Dim column2 As TemplateColumn = __BuildControl__control200()
        ctrl.Add(column2)
        Dim column3 As TemplateColumn = __BuildControl__control206()
        ctrl.Add(column3)
        Dim column4 As TemplateColumn = __BuildControl__control212()
        ctrl.Add(column4)
        Dim column5 As TemplateColumn = __BuildControl__control218()
        ctrl.Add(column5)
        Dim column6 As TemplateColumn = __BuildControl__control224()
        ctrl.Add(column6)
        Dim column7 As TemplateColumn = __BuildControl__control230()
        ctrl.Add(column7)
        Dim column8 As TemplateColumn = __BuildControl__control236()
        ctrl.Add(column8)
        Dim column9 As TemplateColumn = __BuildControl__control242()
        ctrl.Add(column9)
        column10 = __BuildControl__control248()
        ctrl.Add(column10)
    End Sub

End Class
End Namespace
