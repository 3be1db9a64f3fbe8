Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Reflection
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class mantenimiento_facturas_listar_solo_facturas_aspx
        Inherits Global.mantenimiento_facturas_listar_solo_facturas

        Private Shared __initialized As Boolean
        Private Shared __fileDependencies As Object
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/mantenimiento_facturas/listar_solo_facturas.aspx"
            If Not __initialized Then
                Dim dependencies As String() = New String() {
                    "~/mantenimiento_facturas/listar_solo_facturas.aspx",
                    "~/cuadro_acerca.asp",
                    "~/MasterPage1.master",
                    "~/MasterPage1.master.vb",
                    "~/mantenimiento_facturas/listar_solo_facturas.aspx.vb"}
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    <table class=""TablaPrincipal"" align=""center"">" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td align=""center"">" & vbCrLf &
                "                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 280, 116, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As LiteralControl
            Dim literal As New LiteralControl("Mantenimiento de Facturas")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 434, 25, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTitulo() As Label
            Dim label As New Label()
            Titulo = label
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "Titulo"
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 396, 75, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td>" & vbCrLf &
                "                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 471, 70, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                        <fieldset style=""vertical-align:central; height:60px"">" & vbCrLf &
                "                            <legend>Búsqueda de Facturas</legend>" & vbCrLf &
                "                        <table class=""TablaAncha"" style=""width: 100%"">" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td style=""font-weight:bold"">Serie</td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 653, 418, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlNumSerie() As DropDownList
            Dim dropDown As New DropDownList()
            ddlNumSerie = dropDown
            dropDown.TemplateControl = Me
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "ddlNumSerie"
            dropDown.DataTextField = "DescripcionNumFactura"
            dropDown.DataValueField = "NumSerie"
            Me.__PageInspector_SetTraceData(New Object() {dropDown, Nothing, 1071, 133, False})
            Return dropDown
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf &
                "                                    <td style=""font-weight:bold"">Factura Inicial</td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1204, 176, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFacturaInicial() As TextBox
            Dim textBox As New TextBox()
            txtFacturaInicial = textBox
            textBox.TemplateControl = Me
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "txtFacturaInicial"
            textBox.Width = New Unit(80.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {textBox, Nothing, 1380, 78, False})
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1458, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVFacturaInicial() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            RFVFacturaInicial = validator
            validator.TemplateControl = Me
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RFVFacturaInicial"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Factura Inicial es Requerido"
            validator.ControlToValidate = "txtFacturaInicial"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 1500, 192, False})
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1692, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRVFacturaInicial() As RangeValidator
            Dim validator As New RangeValidator()
            RVFacturaInicial = validator
            validator.TemplateControl = Me
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RVFacturaInicial"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Factura Inicial no tiene el Formato Correcto"
            validator.ControlToValidate = "txtFacturaInicial"
            validator.Type = ValidationDataType.Integer
            validator.MinimumValue = "1"
            validator.MaximumValue = "99999999"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 1734, 247, False})
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1981, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidatorCalloutExtender1() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim extender As New AjaxControlToolkit.ValidatorCalloutExtender()
            ValidatorCalloutExtender1 = extender
            DirectCast(extender, Control).TemplateControl = Me
            DirectCast(extender, Control).ApplyStyleSheetSkin(Me)
            DirectCast(extender, Control).ID = "ValidatorCalloutExtender1"
            DirectCast(extender, ExtenderControl).TargetControlID = "RFVFacturaInicial"
            DirectCast(extender, Control).ClientIDMode = ClientIDMode.Static
            extender.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Me.__PageInspector_SetTraceData(New Object() {extender, Nothing, 2023, 189, False})
            Return extender
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2212, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidatorCalloutExtender2() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim extender As New AjaxControlToolkit.ValidatorCalloutExtender()
            ValidatorCalloutExtender2 = extender
            DirectCast(extender, Control).TemplateControl = Me
            DirectCast(extender, Control).ApplyStyleSheetSkin(Me)
            DirectCast(extender, Control).ID = "ValidatorCalloutExtender2"
            DirectCast(extender, ExtenderControl).TargetControlID = "RVFacturaInicial"
            DirectCast(extender, Control).ClientIDMode = ClientIDMode.Static
            extender.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Me.__PageInspector_SetTraceData(New Object() {extender, Nothing, 2254, 188, False})
            Return extender
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td style=""font-weight:bold"">Factura Final</td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2442, 212, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFacturaFinal() As TextBox
            Dim textBox As New TextBox()
            txtFacturaFinal = textBox
            textBox.TemplateControl = Me
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "txtFacturaFinal"
            textBox.Width = New Unit(80.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {textBox, Nothing, 2654, 76, False})
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2730, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVFacturaFinal() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            RFVFacturaFinal = validator
            validator.TemplateControl = Me
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RFVFacturaFinal"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Factura Final es Requerido"
            validator.ControlToValidate = "txtFacturaFinal"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 2772, 186, False})
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2958, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRVFacturaFinal() As RangeValidator
            Dim validator As New RangeValidator()
            RVFacturaFinal = validator
            validator.TemplateControl = Me
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RVFacturaFinal"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Factura Final no tiene el Formato Correcto"
            validator.ControlToValidate = "txtFacturaFinal"
            validator.Type = ValidationDataType.Integer
            validator.MinimumValue = "0"
            validator.MaximumValue = "99999999"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 3000, 241, False})
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3241, 47, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCVFacturas() As CompareValidator
            Dim validator As New CompareValidator()
            CVFacturas = validator
            validator.TemplateControl = Me
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "CVFacturas"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "La Factura Final debe ser Mayor que la Inicial"
            validator.ControlToValidate = "txtFacturaFinal"
            validator.Type = ValidationDataType.Integer
            validator.Operator = ValidationCompareOperator.GreaterThanEqual
            validator.ControlToCompare = "txtFacturaInicial"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 3288, 269, False})
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3557, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidatorCalloutExtender3() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim extender As New AjaxControlToolkit.ValidatorCalloutExtender()
            ValidatorCalloutExtender3 = extender
            DirectCast(extender, Control).TemplateControl = Me
            DirectCast(extender, Control).ApplyStyleSheetSkin(Me)
            DirectCast(extender, Control).ID = "ValidatorCalloutExtender3"
            DirectCast(extender, ExtenderControl).TargetControlID = "RFVFacturaFinal"
            DirectCast(extender, Control).ClientIDMode = ClientIDMode.Static
            extender.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Left
            Me.__PageInspector_SetTraceData(New Object() {extender, Nothing, 3599, 186, False})
            Return extender
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3785, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidatorCalloutExtender4() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim extender As New AjaxControlToolkit.ValidatorCalloutExtender()
            ValidatorCalloutExtender4 = extender
            DirectCast(extender, Control).TemplateControl = Me
            DirectCast(extender, Control).ApplyStyleSheetSkin(Me)
            DirectCast(extender, Control).ID = "ValidatorCalloutExtender4"
            DirectCast(extender, ExtenderControl).TargetControlID = "RVFacturaFinal"
            DirectCast(extender, Control).ClientIDMode = ClientIDMode.Static
            extender.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Left
            Me.__PageInspector_SetTraceData(New Object() {extender, Nothing, 3827, 185, False})
            Return extender
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4012, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidatorCalloutExtender5() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim extender As New AjaxControlToolkit.ValidatorCalloutExtender()
            ValidatorCalloutExtender5 = extender
            DirectCast(extender, Control).TemplateControl = Me
            DirectCast(extender, Control).ApplyStyleSheetSkin(Me)
            DirectCast(extender, Control).ID = "ValidatorCalloutExtender5"
            DirectCast(extender, ExtenderControl).TargetControlID = "CVFacturas"
            DirectCast(extender, Control).ClientIDMode = ClientIDMode.Static
            extender.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Me.__PageInspector_SetTraceData(New Object() {extender, Nothing, 4054, 182, False})
            Return extender
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4236, 84, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBtnBuscarFactura() As Button
            Dim button As New Button()
            BtnBuscarFactura = button
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "BtnBuscarFactura"
            button.TabIndex = 7S
            button.Text = "Buscar Factura"
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 4320, 97, False})
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            Dim literal As New LiteralControl(" ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4417, 1, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBtnBuscarPorEmpresa() As Button
            Dim button As New Button()
            BtnBuscarPorEmpresa = button
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "BtnBuscarPorEmpresa"
            button.Text = "Buscar por Empresa"
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 4418, 91, False})
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td colspan=""7"">" & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                "                            </fieldset>" & vbCrLf &
                "                        " & vbCrLf &
                "                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4509, 349, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control6()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControlddlNumSerie())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControltxtFacturaInicial())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlRFVFacturaInicial())
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.__BuildControlRVFacturaInicial())
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            parser.AddParsedSubObject(Me.__BuildControlValidatorCalloutExtender1())
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(Me.__BuildControlValidatorCalloutExtender2())
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(Me.__BuildControltxtFacturaFinal())
            parser.AddParsedSubObject(Me.__BuildControl__control13())
            parser.AddParsedSubObject(Me.__BuildControlRFVFacturaFinal())
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControlRVFacturaFinal())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControlCVFacturas())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControlValidatorCalloutExtender3())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlValidatorCalloutExtender4())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlValidatorCalloutExtender5())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControlBtnBuscarFactura())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlBtnBuscarPorEmpresa())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupBusqueda() As UpdatePanel
            Dim panel As New UpdatePanel()
            upBusqueda = panel
            panel.TemplateControl = Me
            panel.ContentTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control5)
            panel.ID = "upBusqueda"
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 541, 4371, False})
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "            </td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td align=""middle"" style="" vertical-align:top; height:352px"">" & vbCrLf &
                "                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4912, 141, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5311, 26, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As TableItemStyle)
            __ctrl.Font.Names = New String() {"Verdana"}
            __ctrl.Font.Bold = True
            __ctrl.Wrap = False
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ForeColor = System.Drawing.Color.White
            __ctrl.BackColor = System.Drawing.Color.FromArgb(0, 0, 153)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6207, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblCorreoEnviado"
            label.Text = ""
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6249, 68, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6317, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control29()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControl__control31())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(34.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control28, Nothing)
            field.HeaderText = ""
            Me.__BuildControl__control32(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6612, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblRefID"
            label.Font.Bold = True
            AddHandler label.DataBinding, AddressOf Me.__DataBinding__control36
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6654, 127, False})
            Return label
        End Function

        Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = DirectCast(sender, Label)
            Dim container As IDataItemContainer = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.RefID"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6781, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control35()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControl__control37())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(70.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control34, Nothing)
            field.HeaderText = "RefID"
            Me.__BuildControl__control38(field.HeaderStyle)
            Me.__BuildControl__control39(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7166, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblFolio"
            label.Font.Bold = True
            AddHandler label.DataBinding, AddressOf Me.__DataBinding__control43
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7208, 128, False})
            Return label
        End Function

        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = DirectCast(sender, Label)
            Dim container As IDataItemContainer = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.Folio"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7336, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control42()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            parser.AddParsedSubObject(Me.__BuildControl__control44())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(70.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control41, Nothing)
            field.HeaderText = "Folio"
            Me.__BuildControl__control45(field.HeaderStyle)
            Me.__BuildControl__control46(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7702, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LinkButton
            Dim link As New LinkButton()
            link.TemplateControl = Me
            link.ApplyStyleSheetSkin(Me)
            link.ID = "lbEmpresa"
            AddHandler link.DataBinding, AddressOf Me.__DataBinding__control50
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 7744, 280, False})
            Return link
        End Function

        Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As LinkButton = DirectCast(sender, LinkButton)
            Dim container As IDataItemContainer = DirectCast(target.BindingContainer, IDataItemContainer)
            target.PostBackUrl = Convert.ToString(String.Format("/facturas/mantenimiento_facturas/listar_facturas.aspx?NumEmpresa={0}", DataBinder.Eval(container, "DataItem.NumEmpresa")), CultureInfo.CurrentCulture)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.Siglas"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8024, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control49()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            parser.AddParsedSubObject(Me.__BuildControl__control51())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(70.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control48, Nothing)
            Me.__BuildControl__control52(field.HeaderStyle)
            Me.__BuildControl__control53(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control55(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As BoundField
            Dim field As New BoundField()
            field.DataField = "Concepto"
            field.HeaderText = "Concepto"
            Me.__BuildControl__control55(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8640, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblAdeudo"
            AddHandler label.DataBinding, AddressOf Me.__DataBinding__control59
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 8682, 91, False})
            Return label
        End Function

        Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = DirectCast(sender, Label)
            Dim container As IDataItemContainer = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("Adeudo", "{0:c}"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8773, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control58()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control59())
            parser.AddParsedSubObject(Me.__BuildControl__control60())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(100.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control57, Nothing)
            field.HeaderText = "Adeudo"
            Me.__BuildControl__control61(field.HeaderStyle)
            Me.__BuildControl__control62(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(100.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As BoundField
            Dim field As New BoundField()
            field.DataField = "Monto"
            field.HeaderText = "Monto"
            field.DataFormatString = "{0:c}"
            Me.__BuildControl__control64(field.HeaderStyle)
            Me.__BuildControl__control65(field.HeaderStyle)
            Me.__BuildControl__control66(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9553, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As ImageButton
            Dim imageButton As New ImageButton()
            imageButton.TemplateControl = Me
            imageButton.ApplyStyleSheetSkin(Me)
            imageButton.ID = "ibXML"
            imageButton.Height = New Unit(25.0, UnitType.Pixel)
            imageButton.CommandName = "XML"
            imageButton.ImageUrl = "/facturas/design/xmlFile2.png"
            Me.__PageInspector_SetTraceData(New Object() {imageButton, Nothing, 9595, 134, False})
            Return imageButton
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9729, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control69()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control70())
            parser.AddParsedSubObject(Me.__BuildControl__control71())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control72(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(28.0, UnitType.Pixel)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control68, Nothing)
            Me.__BuildControl__control72(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10030, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As ImageButton
            Dim imageButton As New ImageButton()
            imageButton.TemplateControl = Me
            imageButton.ApplyStyleSheetSkin(Me)
            imageButton.ID = "ibPDF"
            imageButton.Height = New Unit(25.0, UnitType.Pixel)
            imageButton.CommandName = "PDF"
            imageButton.ImageUrl = "/facturas/design/pdFile1.png"
            Me.__PageInspector_SetTraceData(New Object() {imageButton, Nothing, 10072, 117, False})
            Return imageButton
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10189, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control75()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control76())
            parser.AddParsedSubObject(Me.__BuildControl__control77())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control78(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(28.0, UnitType.Pixel)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control74, Nothing)
            Me.__BuildControl__control78(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10490, 42, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As ImageButton
            Dim imageButton As New ImageButton()
            imageButton.TemplateControl = Me
            imageButton.ApplyStyleSheetSkin(Me)
            imageButton.ID = "ibXMLSinAddenda"
            imageButton.Width = New Unit(25.0, UnitType.Pixel)
            imageButton.CommandName = "XMLSinAddenda"
            imageButton.ImageUrl = "/facturas/design/xmlFile2.png"
            Me.__PageInspector_SetTraceData(New Object() {imageButton, Nothing, 10532, 153, False})
            Return imageButton
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10685, 38, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control80(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control81()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControl__control82())
            parser.AddParsedSubObject(Me.__BuildControl__control83())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control84(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(28.0, UnitType.Pixel)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.Height = New Unit(27.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control80, Nothing)
            Me.__BuildControl__control84(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control27())
            __ctrl.Add(Me.__BuildControl__control33())
            __ctrl.Add(Me.__BuildControl__control40())
            __ctrl.Add(Me.__BuildControl__control47())
            __ctrl.Add(Me.__BuildControl__control54())
            __ctrl.Add(Me.__BuildControl__control56())
            __ctrl.Add(Me.__BuildControl__control63())
            __ctrl.Add(Me.__BuildControl__control67())
            __ctrl.Add(Me.__BuildControl__control73())
            __ctrl.Add(Me.__BuildControl__control79())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlGvFacturas() As GridView
            Dim grid As New GridView()
            GvFacturas = grid
            grid.TemplateControl = Me
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "GvFacturas"
            grid.Font.Names = New String() {"Verdana"}
            grid.DataKeyNames = New String() {
                "NumFactura",
                "NumSerie",
                "Cancelada",
                "Adeudo",
                "TipoFactura",
                "NumEmpresa",
                "SerieElectronica",
                "VerificadaCFD",
                "VerificadaCCFD",
                "NombreArchivo",
                "EnviadoPorCorreo",
                "NumUsuario",
                "ErrorFacturaElectronica",
                "Fecha_Emision"}
            grid.Font.Size = FontUnit.XSmall
            grid.AllowPaging = True
            grid.PagerSettings.Mode = PagerButtons.NumericFirstLast
            grid.AutoGenerateColumns = False
            grid.HorizontalAlign = HorizontalAlign.Center
            grid.Width = New Unit(100.0, UnitType.Percentage)
            grid.ShowFooter = True
            grid.EmptyDataText = "No se encontro ninguna Factura"
            Me.__BuildControl__control25(grid.HeaderStyle)
            Me.__BuildControl__control26(grid.Columns)
            Me.__BuildControl__control85(grid.PagerStyle)
            Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 5337, 5694, False})
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11031, 22, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control24()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControlGvFacturas())
            parser.AddParsedSubObject(Me.__BuildControl__control86())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As PostBackTrigger
            Dim trigger As New PostBackTrigger()
            trigger.ControlID = "GvFacturas"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control87(ByVal __ctrl As UpdatePanelTriggerCollection)
            __ctrl.Add(Me.__BuildControl__control88())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupFacturas() As UpdatePanel
            Dim panel As New UpdatePanel()
            upFacturas = panel
            panel.TemplateControl = Me
            panel.ContentTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control23)
            panel.ID = "upFacturas"
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__BuildControl__control87(panel.Triggers)
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 5053, 6054, False})
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "            </td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td>" & vbCrLf &
                "                <table class=""TablaAngosta"">" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td bgcolor=""LightSteelBlue"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf &
                "                        <td><font size=""1"">Factura Electronica Certificada</font></td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td bgcolor=""Pink"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf &
                "                        <td><font size=""1"">Factura Electronica NO Certificada</font></td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td bgcolor=""Purple"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf &
                "                        <td><font size=""1"">Factura Electronica Cancelada NO Certificada </font></td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                </table>" & vbCrLf &
                "            </td>" & vbCrLf &
                "        </tr>" & vbCrLf &
                "    </table>" & vbCrLf &
                vbCrLf &
                "    ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11107, 865, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "            <div id=""overlay"">" & vbCrLf &
                "                <div id=""modalprogress"">" & vbCrLf &
                "                    <div id=""theprogress"">" & vbCrLf &
                "                        <center>" & vbCrLf &
                "                            <table border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td align=""center"">Por Favor Espere...</td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        <img src=""/facturas/design/Cargando.gif"" style=""border-width: 0px;"" alt="""" /></td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                "                        </center>" & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12068, 788, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control90(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control91()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupProgress() As UpdateProgress
            Dim progress As New UpdateProgress()
            upProgress = progress
            progress.TemplateControl = Me
            progress.ProgressTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control90)
            progress.ID = "upProgress"
            progress.DisplayAfter = 0
            Me.__PageInspector_SetTraceData(New Object() {progress, Nothing, 11972, 930, False})
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12902, 2, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim firstLiteral As LiteralControl = Me.__BuildControl__control2()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            parser.AddParsedSubObject(Me.__BuildControlTitulo())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControlupBusqueda())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(Me.__BuildControlupFacturas())
            parser.AddParsedSubObject(Me.__BuildControl__control89())
            parser.AddParsedSubObject(Me.__BuildControlupProgress())
            parser.AddParsedSubObject(Me.__BuildControl__control92())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As mantenimiento_facturas_listar_solo_facturas_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/MasterPage1.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(AddressOf Me.__BuildControlContent1))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -8223203
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
