Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control178() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & StrDup(11, vbTab) & Space(20) & "&nbsp;</td>" & vbCrLf & _
            Space(48) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36336, 152, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblFacturaAplicar() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.lblFacturaAplicar = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblFacturaAplicar"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36488, 176, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control179() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            Space(48) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36664, 163, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel27() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.Label27 = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "Label27"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium
        __ctrl.Text = "Nota Credito:"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36827, 170, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control180() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            Space(48) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36997, 163, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblNotaCredito() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.lblNotaCredito = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblNotaCredito"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37160, 173, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control181() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37333, 165, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel34() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.Label34 = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "Label34"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium
        __ctrl.Text = "Adeudo:"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37498, 164, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control182() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37662, 130, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblMontoAdeudoAplicar() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.lblMontoAdeudoAplicar = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblMontoAdeudoAplicar"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37792, 180, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control183() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37972, 130, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel36() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.Label36 = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "Label36"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium
        __ctrl.Text = "Total Nota Credito:"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38102, 176, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control184() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38278, 130, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblMontoNotaCredito() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.lblMontoNotaCredito = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblMontoNotaCredito"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38408, 178, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control185() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38586, 165, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel37() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.Label37 = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "Label37"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium
        __ctrl.Text = "Total Factura:"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38751, 171, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control186() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td>" & vbCrLf & _
            Space(52)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38922, 130, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblMontoAplicar() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        Me.lblMontoAplicar = __ctrl
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblMontoAplicar"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Medium

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39052, 174, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control187() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl

        ctrl.Text = vbCrLf & Space(48) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td></td>" & vbCrLf & _
            StrDup(11, vbTab) & Space(4) & "<td></td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(12, vbTab) & "<td colSpan=""4"">" & vbCrLf & _
            StrDup(13, vbTab) & "<HR>" & vbCrLf & _
            StrDup(12, vbTab) & "</td>" & vbCrLf & _
            StrDup(11, vbTab) & "</tr>" & StrDup(11, vbTab) & vbCrLf & _
            StrDup(11, vbTab) & "<tr>" & vbCrLf & _
            StrDup(12, vbTab) & "<td vAlign=""top"" align=""left"" colSpan=""4"" height=""100"">" & vbCrLf & _
            StrDup(13, vbTab)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39226, 340, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control188(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control189(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control190(ByVal __ctrl As Global.System.Web.UI.WebControls.DataGridPagerStyle)

        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.Mode = Global.System.Web.UI.WebControls.PagerMode.NumericPages

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control191(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.Wrap = False
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control192(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Bold = True
        __ctrl.Wrap = False
        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control196() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(68)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41012, 70, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control197() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.Attributes("style") = "display:none"
        __ctrl.ID = "lblTotalIVA"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control197

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41082, 250, False})
        Return ctrl
    End Function

    Public Sub __DataBinding__control197(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.WebControls.Label
        __ctrl = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        __ctrl.Text = Convert.ToString(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "TotalIVA"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control198() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(64)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41332, 66, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control195(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim ctrl As System.Web.UI.LiteralControl
        ctrl = Me.__BuildControl__control196
        __parser.AddParsedSubObject(ctrl)

        Dim ctrl2 As System.Web.UI.WebControls.Label
        ctrl2 = Me.__BuildControl__control197
        __parser.AddParsedSubObject(ctrl2)

        Dim ctrl3 As System.Web.UI.LiteralControl
        ctrl3 = Me.__BuildControl__control198
        __parser.AddParsedSubObject(ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control199(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control194() As Global.System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl = New Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control195))
        __ctrl.HeaderText = ""
        Me.__BuildControl__control199(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control202() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(68)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41785, 70, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control203() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblCantidad"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control203

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41855, 229, False})
        Return ctrl
    End Function

    Public Sub __DataBinding__control203(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.WebControls.Label
        __ctrl = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        __ctrl.Text = Convert.ToString(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Cantidad"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control204() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(64)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42084, 66, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control201(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim ctrl As System.Web.UI.LiteralControl
        ctrl = Me.__BuildControl__control202
        __parser.AddParsedSubObject(ctrl)

        Dim ctrl2 As System.Web.UI.WebControls.Label
        ctrl2 = Me.__BuildControl__control203
        __parser.AddParsedSubObject(ctrl2)

        Dim ctrl3 As System.Web.UI.LiteralControl
        ctrl3 = Me.__BuildControl__control204
        __parser.AddParsedSubObject(ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control205(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control200() As Global.System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl = New Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control201))
        __ctrl.HeaderText = "Cantidad"
        Me.__BuildControl__control205(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control208() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(68)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42527, 70, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control209() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        __ctrl = New Global.System.Web.UI.WebControls.Label
        __ctrl.TemplateControl = Me
        ctrl = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.Attributes("style") = "display:none"
        __ctrl.ID = "lblIEPS"
        __ctrl.Font.Bold = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control209

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42597, 242, False})
        Return ctrl
    End Function

    Public Sub __DataBinding__control209(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.WebControls.Label
        __ctrl = CType(sender, System.Web.UI.WebControls.Label)
        Dim Container As System.Web.UI.WebControls.DataGridItem
        Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.DataGridItem)
        __ctrl.Text = Convert.ToString(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "IEPS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control210() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(64)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42839, 66, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control207(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim ctrl As System.Web.UI.LiteralControl
        ctrl = Me.__BuildControl__control208
        __parser.AddParsedSubObject(ctrl)

        Dim ctrl2 As System.Web.UI.WebControls.Label
        ctrl2 = Me.__BuildControl__control209
        __parser.AddParsedSubObject(ctrl2)

        Dim ctrl3 As System.Web.UI.LiteralControl
        ctrl3 = Me.__BuildControl__control210
        __parser.AddParsedSubObject(ctrl3)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control211(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control206() As Global.System.Web.UI.WebControls.TemplateColumn

        Dim __ctrl As Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl = New Global.System.Web.UI.WebControls.TemplateColumn
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control207))
        __ctrl.HeaderText = ""
        Me.__BuildControl__control211(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control214() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl
        ctrl = __ctrl
        __ctrl.TemplateControl = Me

        ctrl.Text = vbCrLf & Space(68)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 43318, 70, True})
        Return ctrl
    End Function

End Class
End Namespace
