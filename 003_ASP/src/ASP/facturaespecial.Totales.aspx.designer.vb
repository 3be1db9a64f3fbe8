Namespace ASP
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    '''<summary>
    '''__BuildControl__control180 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control180(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Valor"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control181 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control181() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 27224, 66, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control178 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control178(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control179()
        __parser.AddParsedSubObject(__ctrl1)
    
        Dim __ctrl2 As System.Web.UI.WebControls.Label = __BuildControl__control180()
        __parser.AddParsedSubObject(__ctrl2)
    
        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control181()
        __parser.AddParsedSubObject(__ctrl3)
    
    End Sub

    '''<summary>
    '''__BuildControl__control182 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control182(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
    
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
    
    End Sub

    '''<summary>
    '''__BuildControl__control177 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control177() As System.Web.UI.WebControls.TemplateColumn
        Dim __ctrl As System.Web.UI.WebControls.TemplateColumn

        __ctrl = New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control178))

        __ctrl.HeaderText = "Tasa"

        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Pixel)

        __BuildControl__control182(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control185 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control185() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 27677, 70, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control186 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control186() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "lblTipoAplicacionImpuestoD"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control186
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 27747, 164, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control186 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control186(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TipoAplicacionImpuestoD"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control187 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control187() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 27911, 70, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control188 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control188() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.Visible = False

        __ctrl.ID = "lblTipoAplicacionImpuesto"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control188
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 27981, 178, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control188 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control188(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TipoAplicacionImpuesto"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control189 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control189() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 28159, 66, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control184 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control184(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control185()
        __parser.AddParsedSubObject(__ctrl1)
    
        Dim __ctrl2 As System.Web.UI.WebControls.Label = __BuildControl__control186()
        __parser.AddParsedSubObject(__ctrl2)
    
        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control187()
        __parser.AddParsedSubObject(__ctrl3)
    
        Dim __ctrl4 As System.Web.UI.WebControls.Label = __BuildControl__control188()
        __parser.AddParsedSubObject(__ctrl4)
    
        Dim __ctrl5 As System.Web.UI.LiteralControl = __BuildControl__control189()
        __parser.AddParsedSubObject(__ctrl5)
    
    End Sub

    '''<summary>
    '''__BuildControl__control190 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control190(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
    
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    
    End Sub

    '''<summary>
    '''__BuildControl__control183 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control183() As System.Web.UI.WebControls.TemplateColumn
        Dim __ctrl As System.Web.UI.WebControls.TemplateColumn

        __ctrl = New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control184))

        __ctrl.HeaderText = "Tipo Aplic"

        __BuildControl__control190(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control156 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control156(ByVal __ctrl As System.Web.UI.WebControls.DataGridColumnCollection)

        Dim __ctrl1 As System.Web.UI.WebControls.TemplateColumn = __BuildControl__control157()
        __ctrl.Add(__ctrl1)
    
        Dim __ctrl2 As System.Web.UI.WebControls.TemplateColumn = __BuildControl__control163()
        __ctrl.Add(__ctrl2)
    
        Dim __ctrl3 As System.Web.UI.WebControls.TemplateColumn = __BuildControl__control171()
        __ctrl.Add(__ctrl3)
    
        Dim __ctrl4 As System.Web.UI.WebControls.TemplateColumn = __BuildControl__control177()
        __ctrl.Add(__ctrl4)
    
        Dim __ctrl5 As System.Web.UI.WebControls.TemplateColumn = __BuildControl__control183()
        __ctrl.Add(__ctrl5)
    
    End Sub

    '''<summary>
    '''__BuildControlDatosImpuestos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlDatosImpuestos() As System.Web.UI.WebControls.DataGrid
        Dim __ctrl As System.Web.UI.WebControls.DataGrid

        __ctrl = New System.Web.UI.WebControls.DataGrid
        Me.DatosImpuestos = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "DatosImpuestos"

        __ctrl.AutoGenerateColumns = False

        __ctrl.BackColor = System.Drawing.Color.White

        __ctrl.BorderColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))

        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None

        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.CellPadding = 4

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.ShowFooter = True

        __BuildControl__control151(__ctrl.FooterStyle)

        __BuildControl__control152(__ctrl.SelectedItemStyle)

        __BuildControl__control153(__ctrl.PagerStyle)

        __BuildControl__control154(__ctrl.ItemStyle)

        __BuildControl__control155(__ctrl.HeaderStyle)

        __BuildControl__control156(__ctrl.Columns)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 22997, 5524, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control191 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control191() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td colspan=""2"" align=""right"" valign=""top"">" & vbCrLf & "                                                    ")
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 28521, 202, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control192 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control192(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    '''<summary>
    '''__BuildControl__control193 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control193(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    '''<summary>
    '''__BuildControl__control194 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control194(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.Mode = System.Web.UI.WebControls.PagerMode.NumericPages

    End Sub

    '''<summary>
    '''__BuildControl__control195 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control195(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.White

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

        __ctrl.Wrap = False

    End Sub

    '''<summary>
    '''__BuildControl__control196 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control196(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.Wrap = False

    End Sub

    '''<summary>
    '''__BuildControl__control200 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control200() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 30321, 70, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control201 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control201() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "lblDescripcion"

        __ctrl.Font.Bold = True

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control201
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 30391, 235, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control201 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control201(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Descripcion"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control202 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control202() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 30626, 66, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control199 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control199(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control200()
        __parser.AddParsedSubObject(__ctrl1)
    
        Dim __ctrl2 As System.Web.UI.WebControls.Label = __BuildControl__control201()
        __parser.AddParsedSubObject(__ctrl2)
    
        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control202()
        __parser.AddParsedSubObject(__ctrl3)
    
    End Sub

    '''<summary>
    '''__BuildControl__control203 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control203(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
    
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right
    
    End Sub

    '''<summary>
    '''__BuildControl__control198 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control198() As System.Web.UI.WebControls.TemplateColumn
        Dim __ctrl As System.Web.UI.WebControls.TemplateColumn

        __ctrl = New System.Web.UI.WebControls.TemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control199))

        __BuildControl__control203(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control206 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control206() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31055, 70, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control207 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control207() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Medium

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align:right")

        __ctrl.ID = "txtImporte"

        __ctrl.Font.Bold = True

        __ctrl.Width = New System.Web.UI.WebControls.Unit(130, System.Web.UI.WebControls.UnitType.Pixel)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control207
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31125, 363, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control207 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control207(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.TextBox = CType(sender, System.Web.UI.WebControls.TextBox)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Importe"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control208 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control208() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31488, 74, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control209 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control209() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.Visible = False

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Medium

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align:right")

        __ctrl.ID = "txtTipoAplicacionImpuesto"

        __ctrl.Font.Bold = True

        __ctrl.Width = New System.Web.UI.WebControls.Unit(130, System.Web.UI.WebControls.UnitType.Pixel)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control209
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31562, 261, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control209 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control209(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.TextBox = CType(sender, System.Web.UI.WebControls.TextBox)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TipoAplicacionImpuesto"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control210 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control210() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31823, 74, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control211 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control211() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.Visible = False

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Medium

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align:right")

        __ctrl.ID = "txtTipoImpuesto"

        __ctrl.Font.Bold = True

        __ctrl.Width = New System.Web.UI.WebControls.Unit(130, System.Web.UI.WebControls.UnitType.Pixel)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control211
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 31897, 241, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control211 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control211(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.TextBox = CType(sender, System.Web.UI.WebControls.TextBox)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "TipoImpuesto"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control212 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control212() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 32138, 74, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control213 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control213() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.Visible = False

        __ctrl.Font.Names = New String() {"Verdana"}

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Medium

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align:right")

        __ctrl.ID = "txtTasa"

        __ctrl.Font.Bold = True

        __ctrl.Width = New System.Web.UI.WebControls.Unit(130, System.Web.UI.WebControls.UnitType.Pixel)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control213
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 32212, 225, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control213 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control213(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.WebControls.TextBox = CType(sender, System.Web.UI.WebControls.TextBox)
        Dim Container As System.Web.UI.WebControls.DataGridItem = CType(Target.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        Target.Text = Convert.ToString(System.Web.UI.DataBinder.Eval(Container.DataItem, "Tasa"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control214 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control214() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 32437, 66, True)
        Return __ctrl
    End Function

End Class
End Namespace
