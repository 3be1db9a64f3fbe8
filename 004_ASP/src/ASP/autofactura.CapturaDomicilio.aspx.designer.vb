Option Strict On
Option Explicit On

Namespace ASP
Partial Public Class autofactura_aspx
    Inherits Global.autofactura

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 28344
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVRazonSocial() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VRazonSocial = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VRazonSocial"
        ctrl.ErrorMessage = "Error"
        ctrl.ControlToValidate = "CRazonSocial"
        ctrl.ValidationExpression = "([[a-zA-Z_.\-ñÑáéíóúÁÉÍÓÚ#&@+0-9]*\d*\s*)*"
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 28390
        traceData(3) = 387
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 28777
        traceData(3) = 148
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCSiglas() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.CSiglas = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Visible = False
        ctrl.ID = "CSiglas"
        ctrl.MaxLength = 10
        ctrl.TabIndex = CShort(2)
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 28925
        traceData(3) = 187
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRSiglas() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RSiglas = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RSiglas"
        ctrl.ErrorMessage = "*"
        ctrl.ControlToValidate = "CSiglas"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29112
        traceData(3) = 130
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29242
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVSiglas() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VSiglas = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VSiglas"
        ctrl.ErrorMessage = "Error"
        ctrl.ControlToValidate = "CSiglas"
        ctrl.ValidationExpression = "([[a-zA-Z_.\-ñÑáéíóúÁÉÍÓÚ#@+0-9]*\d*\s*)*"
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29288
        traceData(3) = 372
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Dirección</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29660
        traceData(3) = 242
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLDireccion() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.LDireccion = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LDireccion"
        ctrl.Font.Bold = True
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29902
        traceData(3) = 71
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 29973
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCDireccion() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.CDireccion = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CDireccion"
        ctrl.Columns = 40
        ctrl.Visible = False
        ctrl.MaxLength = 50
        ctrl.TabIndex = CShort(2)
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30019
        traceData(3) = 154
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRDireccion() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RDireccion = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RDireccion"
        ctrl.ErrorMessage = "*"
        ctrl.ControlToValidate = "CDireccion"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30173
        traceData(3) = 136
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30309
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVDireccion() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VDireccion = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VDireccion"
        ctrl.ErrorMessage = "Error"
        ctrl.ControlToValidate = "CDireccion"
        ctrl.ValidationExpression = "([[a-zA-Z_.\-ñÑáéíóúÁÉÍÓÚ#@+0-9]*\d*\s*)*"
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30355
        traceData(3) = 378
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>Colonia</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30733
        traceData(3) = 155
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLColonia() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.LColonia = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LColonia"
        ctrl.Font.Bold = True
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30888
        traceData(3) = 69
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30957
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCColonia() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.CColonia = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CColonia"
        ctrl.Visible = False
        ctrl.MaxLength = 40
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        ctrl.TabIndex = CShort(3)
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 31003
        traceData(3) = 158
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRColonia() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RColonia = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RColonia"
        ctrl.ErrorMessage = "*"
        ctrl.ControlToValidate = "CColonia"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 31161
        traceData(3) = 151
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 31312
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVColonia() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VColonia = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VColonia"
        ctrl.ErrorMessage = "Error"
        ctrl.ControlToValidate = "CColonia"
        ctrl.ValidationExpression = "([[a-zA-Z_.\-ñÑáéíóúÁÉÍÓÚ#@+0-9]*\d*\s*)*"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 31358
        traceData(3) = 393
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Municipio/Deleg.</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 31751
        traceData(3) = 249
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLCiudad() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.LCiudad = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LCiudad"
        ctrl.Font.Bold = True
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32000
        traceData(3) = 68
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32068
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCCiudad() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.CCiudad = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        ctrl.ID = "CCiudad"
        ctrl.Visible = False
        ctrl.TabIndex = CShort(4)
        ctrl.Columns = 40
        ctrl.MaxLength = 20
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32114
        traceData(3) = 219
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control104() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32333
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRCiudad() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RCiudad = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        ctrl.ID = "RCiudad"
        ctrl.ControlToValidate = "CCiudad"
        ctrl.ErrorMessage = "*"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32379
        traceData(3) = 149
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32528
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVCiudad() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VCiudad = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "z-index: 0")
        ctrl.ID = "VCiudad"
        ctrl.ControlToValidate = "CCiudad"
        ctrl.ErrorMessage = "Error"
        ctrl.ValidationExpression = "([[a-zA-Z_.\-ñÑáéíóúÁÉÍÓÚ#@+0-9]*\d*\s*)*"
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32574
        traceData(3) = 391
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>Estado</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 32965
        traceData(3) = 154
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLEstado() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.LEstado = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LEstado"
        ctrl.Font.Bold = True
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33119
        traceData(3) = 68
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33187
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCEstado() As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList = New Global.System.Web.UI.WebControls.DropDownList()
        Me.CEstado = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CEstado"
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        ctrl.Visible = False
        ctrl.TabIndex = CShort(5)
        ctrl.DataTextField = "Descripcion"
        ctrl.DataValueField = "Estado"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33233
        traceData(3) = 185
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlREstado() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.REstado = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "REstado"
        ctrl.ErrorMessage = "*"
        ctrl.ControlToValidate = "CEstado"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33418
        traceData(3) = 130
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>Código Postal</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33548
        traceData(3) = 246
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLCodigoPostal() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.LCodigoPostal = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LCodigoPostal"
        ctrl.Font.Bold = True
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33794
        traceData(3) = 74
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33868
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCCodigoPostal() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.CCodigoPostal = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CCodigoPostal"
        ctrl.Visible = False
        ctrl.MaxLength = 5
        ctrl.TabIndex = CShort(6)
        Dim fontNames(0) As String
        fontNames(0) = "Verdana"
        ctrl.Font.Names = fontNames
        ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Large
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 33914
        traceData(3) = 143
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRCodigoPostal() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RequiredFieldValidator = New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RCodigoPostal = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RCodigoPostal"
        ctrl.ErrorMessage = "*"
        ctrl.ControlToValidate = "CCodigoPostal"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 34057
        traceData(3) = 142
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlVCodigoPostal() As Global.System.Web.UI.WebControls.RegularExpressionValidator
        Dim ctrl As Global.System.Web.UI.WebControls.RegularExpressionValidator = New Global.System.Web.UI.WebControls.RegularExpressionValidator()
        Me.VCodigoPostal = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VCodigoPostal"
        ctrl.ErrorMessage = "Numeros"
        ctrl.ControlToValidate = "CCodigoPostal"
        ctrl.ValidationExpression = "\d*"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 34199
        traceData(3) = 183
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 34382
        traceData(3) = 46
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

End Class
End Namespace
