Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    '''<summary>
    '''control330 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control330(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender,System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer,System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem,"IEPS"),System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__control331 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control331() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 64552, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control328(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control329)

        __parser.AddParsedSubObject(Me.__BuildControl__control330)

        __parser.AddParsedSubObject(Me.__BuildControl__control331)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control332(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control327() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control328)

        __ctrl.HeaderText = ""

        Me.__BuildControl__control332(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control335() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 65031, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control336() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblDescripcion"

        __ctrl.Font.Bold = true

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control336)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 65101, 141, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control336 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control336(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender,System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer,System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem,"Descripcion"),System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control337() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(Space(53) & vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 65242, 119, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control334(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control335)

        __parser.AddParsedSubObject(Me.__BuildControl__control336)

        __parser.AddParsedSubObject(Me.__BuildControl__control337)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control338(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control333() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control334)

        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(100.0R, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.HeaderText = "Descripcion"

        Me.__BuildControl__control338(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control341() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 65738, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control342() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.Attributes("style") = "display:none"

        __ctrl.ID = "lblTotalIEPS"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control342)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 65808, 252, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control342 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control342(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TotalIEPS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control343() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 66060, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control340(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control341)

        __parser.AddParsedSubObject(Me.__BuildControl__control342)

        __parser.AddParsedSubObject(Me.__BuildControl__control343)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control344(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control339() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control340)

        __ctrl.HeaderText = ""

        Me.__BuildControl__control344(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control347() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 66509, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control348() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblPrecio"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control348)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 66579, 225, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control348 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control348(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Precio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control349() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 66804, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control346(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control347)

        __parser.AddParsedSubObject(Me.__BuildControl__control348)

        __parser.AddParsedSubObject(Me.__BuildControl__control349)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control350(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control345() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control346)

        __ctrl.HeaderText = "Precio"

        Me.__BuildControl__control350(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control353() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 67307, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control354() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblPrecioReal"

        __ctrl.Attributes("style") = "display:none"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control354)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 67377, 254, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control354 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control354(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "PrecioReal"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control355() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 67631, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control352(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control353)

        __parser.AddParsedSubObject(Me.__BuildControl__control354)

        __parser.AddParsedSubObject(Me.__BuildControl__control355)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control356(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control351() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control352)

        __ctrl.HeaderText = ""

        Me.__BuildControl__control356(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control359() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 68074, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control360() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.Attributes("style") = "display:none"

        __ctrl.ID = "lblImporteSR"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control360)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 68144, 252, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control360 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control360(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "ImporteSR"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control361() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 68396, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control358(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control359)

        __parser.AddParsedSubObject(Me.__BuildControl__control360)

        __parser.AddParsedSubObject(Me.__BuildControl__control361)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control362(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control357() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control358)

        __ctrl.HeaderText = ""

        Me.__BuildControl__control362(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control365() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 68846, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control366() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblImporte"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control366)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 68916, 227, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control366 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control366(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Importe"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control367() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 69143, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control364(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control365)

        __parser.AddParsedSubObject(Me.__BuildControl__control366)

        __parser.AddParsedSubObject(Me.__BuildControl__control367)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control368(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control363() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control364)

        __ctrl.HeaderText = "Importe"

        Me.__BuildControl__control368(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control371() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(68))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 69586, 70, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control372() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.Attributes("style") = "display:none"

        __ctrl.ID = "lblImporteReal"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control372)

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 69656, 256, False})

        Return __ctrl

    End Function

    '''<summary>
    '''control372 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control372(sender As Object, e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "ImporteReal"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control373() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & Space(64))
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object(4) {__ctrl, Nothing, 69912, 66, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control370(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.__BuildControl__control371)

        __parser.AddParsedSubObject(Me.__BuildControl__control372)

        __parser.AddParsedSubObject(Me.__BuildControl__control373)

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control374(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

End Class
End Namespace
