Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control43(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control44(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control45(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.Mode = System.Web.UI.WebControls.PagerMode.NumericPages
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control46(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.Wrap = False
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control47(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Bold = True
        __ctrl.Wrap = False
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control51() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11396, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control52() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")
        __ctrl.ID = "lblTotalIVA"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control52

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11466, 250, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TotalIVA"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control53() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11716, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control50(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control51
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control52
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control53
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control54(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control49() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control50)
        __ctrl.HeaderText = ""
        Me.__BuildControl__control54(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control57() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12169, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control58() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblCantidad"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control58

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12239, 229, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Cantidad"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control59() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12468, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control56(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control57
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control58
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control59
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control60(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control55() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control56)
        __ctrl.HeaderText = "Cantidad"
        Me.__BuildControl__control60(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control63() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12911, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control64() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")
        __ctrl.ID = "lblIEPS"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control64

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12981, 242, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "IEPS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control65() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 13223, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control62(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control63
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control64
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control65
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control66(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control61() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control62)
        __ctrl.HeaderText = ""
        Me.__BuildControl__control66(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control69() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 13702, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control70() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblDescripcion"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control70

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 13772, 141, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Descripcion"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control71() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("                                " & _
                "                     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 13913, 119, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control68(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control69
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control70
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control71
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control72(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control67() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control68)
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(100.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderText = "Descripcion"
        Me.__BuildControl__control72(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control75() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14409, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control76() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")
        __ctrl.ID = "lblTotalIEPS"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control76

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14479, 252, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TotalIEPS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control77() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14731, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control74(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control75
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control76
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control77
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control78(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control73() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control74)
        __ctrl.HeaderText = ""
        Me.__BuildControl__control78(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control81() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15180, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control82() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblPrecio"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control82

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15250, 225, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Precio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control83() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15475, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control80(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control81
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control82
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control83
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control84(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control79() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control80)
        __ctrl.HeaderText = "Precio"
        Me.__BuildControl__control84(__ctrl.ItemStyle)
        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control87() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                "                                    ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15978, 70, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control88() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblPrecioReal"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:none")
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control88

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 16048, 254, False)

        Return __ctrl
    End Function

    Public Sub __DataBinding__control88(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "PrecioReal"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _
                    "                                ")
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 16302, 66, True)

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control86(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor

        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control87
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControl__control88
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control89
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control90(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control85() As System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As New System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control86)
        __ctrl.HeaderText = ""
        Me.__BuildControl__control90(__ctrl.ItemStyle)
        Return __ctrl

    End Function

End Class
End Namespace
