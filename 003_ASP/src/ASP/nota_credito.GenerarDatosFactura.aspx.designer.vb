Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class nota_credito_aspx
    Inherits Global.nota_credito

    <DebuggerNonUserCode()>
    Private Function __BuildControlddNumNotaCredito() As DropDownList
        Dim __ctrl As New DropDownList()
        ddNumNotaCredito = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddNumNotaCredito"
        __ctrl.DataTextField = "NumNCSiguiente"
        __ctrl.DataValueField = "NumSerieNC"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4719, 342, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5061, 108, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel8() As Label
        Dim __ctrl As New Label()
        Label8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label8"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Direccion"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5169, 165, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td colspan=""3"">" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5334, 100, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblDireccion() As Label
        Dim __ctrl As New Label()
        lblDireccion = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblDireccion"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5434, 171, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As LiteralControl
        Dim __ctrl As New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5605, 6, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel11() As Label
        Dim __ctrl As New Label()
        Label11 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label11"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Colonia"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5611, 164, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(52) & "&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5775, 60, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblColonia() As Label
        Dim __ctrl As New Label()
        lblColonia = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblColonia"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5835, 169, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6004, 108, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel9() As Label
        Dim __ctrl As New Label()
        Label9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label9"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Poblacion"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6112, 165, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6277, 88, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCiudad() As Label
        Dim __ctrl As New Label()
        lblCiudad = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblCiudad"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6365, 168, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(12, vbTab) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6533, 23, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel10() As Label
        Dim __ctrl As New Label()
        Label10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label10"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "RFC"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6556, 160, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" & vbCrLf & StrDup(12, vbTab) & "<td>" & vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6716, 88, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblRFC() As Label
        Dim __ctrl As New Label()
        lblRFC = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblRFC"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6804, 165, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & StrDup(11, vbTab) & "</tr>" & vbCrLf & StrDup(11, vbTab) & "<tr>" & vbCrLf & StrDup(11, vbTab) & Space(4) & "<td colspan=""4"">")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6969, 73, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblFactura() As Label
        Dim __ctrl As New Label()
        lblFactura = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblFactura"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7042, 169, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & StrDup(11, vbTab) & Space(20) & "&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7211, 39, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel12() As Label
        Dim __ctrl As New Label()
        Label12 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label12"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Total:"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7250, 163, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7413, 54, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMonto() As Label
        Dim __ctrl As New Label()
        lblMonto = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMonto"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7467, 167, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & StrDup(11, vbTab) & Space(20) & "&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7634, 39, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel13() As Label
        Dim __ctrl As New Label()
        Label13 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label13"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Adeudo:"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7673, 164, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7837, 54, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMontoAdeudo() As Label
        Dim __ctrl As New Label()
        lblMontoAdeudo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMontoAdeudo"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7891, 173, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As LiteralControl
        Dim __ctrl As New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8064, 6, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel14() As Label
        Dim __ctrl As New Label()
        Label14 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label14"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Text = "Maximo Nota de Credito:"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8070, 180, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(52))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8250, 54, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMontoMaximo() As Label
        Dim __ctrl As New Label()
        lblMontoMaximo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMontoMaximo"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Medium
        __ctrl.Font.Bold = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8304, 174, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As LiteralControl
        Dim __ctrl As New LiteralControl(vbCrLf & Space(48) & "</td>" &
            vbCrLf & StrDup(11, vbTab) & "</tr>" &
            vbCrLf & StrDup(11, vbTab) & "<tr>" &
            vbCrLf & StrDup(12, vbTab) & "<td colSpan=""4"">" &
            vbCrLf & StrDup(13, vbTab) & "<HR>" &
            vbCrLf & StrDup(12, vbTab) & "</td>" &
            vbCrLf & StrDup(11, vbTab) & "</tr>" &
            vbCrLf & StrDup(11, vbTab) & "<tr>" &
            vbCrLf & StrDup(11, vbTab) & Space(4) & "<td colspan=""4"">" &
            vbCrLf & StrDup(11, vbTab) & Space(8) & "<table>" &
            vbCrLf & StrDup(11, vbTab) & Space(12) & "<tr>" &
            vbCrLf & Space(60) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8478, 349, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Selected = True
        __ctrl.Text = "Porcentaje"
        __ctrl.Value = "1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Text = "Cantidad"
        __ctrl.Value = "2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control37(ByVal __ctrl As ListItemCollection)
        Dim percentItem As ListItem = __BuildControl__control38()
        __ctrl.Add(percentItem)
        Dim amountItem As ListItem = __BuildControl__control39()
        __ctrl.Add(amountItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrbTipo() As RadioButtonList
        Dim __ctrl As New RadioButtonList()
        rbTipo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.ID = "rbTipo"
        __BuildControl__control37(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8827, 423, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & Space(60) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9250, 71, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRazonAplicar() As TextBox
        Dim __ctrl As New TextBox()
        txtRazonAplicar = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.ID = "txtRazonAplicar"
        __ctrl.Text = "100"
        __ctrl.Columns = 10
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9321, 196, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" & vbCrLf & Space(60) & "<td>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9517, 71, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnReCalcular() As Button
        Dim __ctrl As New Button()
        btnReCalcular = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = FontUnit.Large
        __ctrl.ID = "btnReCalcular"
        __ctrl.Text = "Recalcular"
        __ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9588, 164, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As LiteralControl
        Dim __ctrl As New LiteralControl("</td>" &
            vbCrLf & StrDup(11, vbTab) & Space(12) & "</tr>" &
            vbCrLf & StrDup(11, vbTab) & Space(8) & "</table>" &
            vbCrLf & StrDup(11, vbTab) & Space(4) & "</td>" &
            vbCrLf & StrDup(11, vbTab) & "</tr>" &
            vbCrLf & StrDup(11, vbTab) & "<tr>" &
            vbCrLf & StrDup(12, vbTab) & "<td vAlign=""top"" align=""left"" colSpan=""4"" height=""100"">" &
            vbCrLf & StrDup(13, vbTab))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9752, 205, True})
        Return __ctrl
    End Function
End Class
End Namespace
