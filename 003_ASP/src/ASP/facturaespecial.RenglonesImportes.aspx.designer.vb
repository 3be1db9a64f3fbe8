Namespace ASP
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    '''<summary>
    '''__BuildControl__control100 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control100() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control100
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' lblPrecio
        ' 
        ctrl.ID = "lblPrecio"

        ' 
        ' lblPrecio
        ' 
        ctrl.Font.Bold = True

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control100

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16508, 225, False})

        Return ctrl
    End Function

    Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.Label
        Dim container As Global.System.Web.UI.WebControls.DataGridItem

        target = CType(sender, Global.System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.DataGridItem)

        target.Text = Global.System.Convert.ToString(Global.System.Web.UI.DataBinder.Eval(container.DataItem, "Precio"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control101 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control101() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16733, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control98 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control98(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control99
        Dim ctrl1 As Global.System.Web.UI.WebControls.Label
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control100
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control101
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control97 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control97() As Global.System.Web.UI.WebControls.TemplateColumn
        Dim ctrl As Global.System.Web.UI.WebControls.TemplateColumn

        ctrl = New Global.System.Web.UI.WebControls.TemplateColumn

        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control98)
        ctrl.EditItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control102)
        ctrl.HeaderText = "Precio"
        Me.__BuildControl__control110(ctrl.ItemStyle)

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control103 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control103() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16898, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control104 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control104() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox

        ctrl = New Global.System.Web.UI.WebControls.TextBox

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control104
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' txtPrecio
        ' 
        ctrl.ID = "txtPrecio"

        ' 
        ' txtPrecio
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "TEXT-ALIGN: right")

        ' 
        ' txtPrecio
        ' 
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16968, 171, False})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control105 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control105() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17139, 74, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control106 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control106() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator

        ctrl = New Global.System.Web.UI.WebControls.RequiredFieldValidator

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control106
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' RPrecio
        ' 
        ctrl.ID = "RPrecio"

        ' 
        ' RPrecio
        ' 
        ctrl.ControlToValidate = "txtPrecio"

        ' 
        ' RPrecio
        ' 
        ctrl.ErrorMessage = "*"

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17213, 206, False})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control107 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control107() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17419, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control108 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control108() As Global.System.Web.UI.WebControls.RangeValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RangeValidator

        ctrl = New Global.System.Web.UI.WebControls.RangeValidator

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control108
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' REPrecio
        ' 
        ctrl.ID = "REPrecio"

        ' 
        ' REPrecio
        ' 
        ctrl.ControlToValidate = "txtPrecio"

        ' 
        ' REPrecio
        ' 
        ctrl.ErrorMessage = "*"

        ' 
        ' REPrecio
        ' 
        ctrl.MaximumValue = "10000000"

        ' 
        ' REPrecio
        ' 
        ctrl.MinimumValue = "0.000001"

        ' 
        ' REPrecio
        ' 
        ctrl.Type = Global.System.Web.UI.WebControls.ValidationDataType.Double

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17489, 327, False})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control109 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control109() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17816, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control102 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control102(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control103
        Dim ctrl1 As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim ctrl3 As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl4 As Global.System.Web.UI.LiteralControl
        Dim ctrl5 As Global.System.Web.UI.WebControls.RangeValidator
        Dim ctrl6 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control104
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control105
        __parser.AddParsedSubObject(ctrl2)

        ctrl3 = Me.__BuildControl__control106
        __parser.AddParsedSubObject(ctrl3)

        ctrl4 = Me.__BuildControl__control107
        __parser.AddParsedSubObject(ctrl4)

        ctrl5 = Me.__BuildControl__control108
        __parser.AddParsedSubObject(ctrl5)

        ctrl6 = Me.__BuildControl__control109
        __parser.AddParsedSubObject(ctrl6)
    End Sub

    '''<summary>
    '''__BuildControl__control110 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control110(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''__BuildControl__control113 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control113() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18323, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control114 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control114() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control114
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' lblPrecioReal
        ' 
        ctrl.ID = "lblPrecioReal"

        ' 
        ' lblPrecioReal
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")

        ' 
        ' lblPrecioReal
        ' 
        ctrl.Font.Bold = True

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control114

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18393, 254, False})

        Return ctrl
    End Function

    Public Sub __DataBinding__control114(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.Label
        Dim container As Global.System.Web.UI.WebControls.DataGridItem

        target = CType(sender, Global.System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.DataGridItem)

        target.Text = Global.System.Convert.ToString(Global.System.Web.UI.DataBinder.Eval(container.DataItem, "PrecioReal"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control115 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control115() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18647, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control112 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control112(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control113
        Dim ctrl1 As Global.System.Web.UI.WebControls.Label
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control114
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control115
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control117 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control117() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18812, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control118 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control118() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox

        ctrl = New Global.System.Web.UI.WebControls.TextBox

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control118
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' txtPrecioReal
        ' 
        ctrl.ID = "txtPrecioReal"

        ' 
        ' txtPrecioReal
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none;TEXT-ALIGN: right")

        ' 
        ' txtPrecioReal
        ' 
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18882, 188, False})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control119 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control119() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19070, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control116 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control116(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control117
        Dim ctrl1 As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control118
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control119
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control120 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control120(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''__BuildControl__control111 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control111() As Global.System.Web.UI.WebControls.TemplateColumn
        Dim ctrl As Global.System.Web.UI.WebControls.TemplateColumn

        ctrl = New Global.System.Web.UI.WebControls.TemplateColumn

        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control112)
        ctrl.EditItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control116)
        ctrl.HeaderText = ""
        Me.__BuildControl__control120(ctrl.ItemStyle)

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control123 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control123() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19524, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control124 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control124() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control124
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' lblImporte
        ' 
        ctrl.ID = "lblImporte"

        ' 
        ' lblImporte
        ' 
        ctrl.Font.Bold = True

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control124

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19594, 227, False})

        Return ctrl
    End Function

    Public Sub __DataBinding__control124(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.Label
        Dim container As Global.System.Web.UI.WebControls.DataGridItem

        target = CType(sender, Global.System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.DataGridItem)

        target.Text = Global.System.Convert.ToString(Global.System.Web.UI.DataBinder.Eval(container.DataItem, "Importe"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control125 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control125() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19821, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control122 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control122(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control123
        Dim ctrl1 As Global.System.Web.UI.WebControls.Label
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control124
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control125
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control126 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control126(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''__BuildControl__control121 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control121() As Global.System.Web.UI.WebControls.TemplateColumn
        Dim ctrl As Global.System.Web.UI.WebControls.TemplateColumn

        ctrl = New Global.System.Web.UI.WebControls.TemplateColumn

        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control122)
        ctrl.HeaderText = "Importe"
        Me.__BuildControl__control126(ctrl.ItemStyle)

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control129 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control129() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20264, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control130 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control130() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control130
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' lblIEPS
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")

        ' 
        ' lblIEPS
        ' 
        ctrl.ID = "lblIEPS"

        ' 
        ' lblIEPS
        ' 
        ctrl.Font.Bold = True

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control130

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20334, 242, False})

        Return ctrl
    End Function

    Public Sub __DataBinding__control130(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.Label
        Dim container As Global.System.Web.UI.WebControls.DataGridItem

        target = CType(sender, Global.System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.DataGridItem)

        target.Text = Global.System.Convert.ToString(Global.System.Web.UI.DataBinder.Eval(container.DataItem, "IEPS"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control131 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control131() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20576, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control128 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control128(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control129
        Dim ctrl1 As Global.System.Web.UI.WebControls.Label
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control130
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control131
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control133 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control133() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20742, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control134 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control134() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox

        ctrl = New Global.System.Web.UI.WebControls.TextBox

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control134
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' txtIEPS
        ' 
        ctrl.ID = "txtIEPS"

        ' 
        ' txtIEPS
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none;TEXT-ALIGN: right")

        ' 
        ' txtIEPS
        ' 
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20812, 108, False})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control135 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control135() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20920, 66, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control132 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control132(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control133
        Dim ctrl1 As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl2 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(ctrl)

        ctrl1 = Me.__BuildControl__control134
        __parser.AddParsedSubObject(ctrl1)

        ctrl2 = Me.__BuildControl__control135
        __parser.AddParsedSubObject(ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control136 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control136(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''__BuildControl__control127 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control127() As Global.System.Web.UI.WebControls.TemplateColumn
        Dim ctrl As Global.System.Web.UI.WebControls.TemplateColumn

        ctrl = New Global.System.Web.UI.WebControls.TemplateColumn

        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control128)
        ctrl.EditItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control132)
        ctrl.HeaderText = ""
        Me.__BuildControl__control136(ctrl.ItemStyle)

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control139 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control139() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21367, 70, True})

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control140 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control140() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.TemplateControl = Me

        ' 
        ' __BuildControl__control140
        ' 
        ctrl.ApplyStyleSheetSkin(Me)
        ' 
        ' lblTotalIEPS
        ' 
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")

        ' 
        ' lblTotalIEPS
        ' 
        ctrl.ID = "lblTotalIEPS"

        ' 
        ' lblTotalIEPS
        ' 
        ctrl.Font.Bold = True

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control140

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21437, 252, False})

        Return ctrl
    End Function

    Public Sub __DataBinding__control140(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.Label
        Dim container As Global.System.Web.UI.WebControls.DataGridItem

        target = CType(sender, Global.System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.DataGridItem)

        target.Text = Global.System.Convert.ToString(Global.System.Web.UI.DataBinder.Eval(container.DataItem, "TotalIEPS"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control141 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control141() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                ")

        ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21689, 66, True})

        Return ctrl
    End Function

End Class
End Namespace
