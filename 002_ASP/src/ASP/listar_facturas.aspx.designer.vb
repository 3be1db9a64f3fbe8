Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class mantenimiento_facturas_listar_facturas_aspx
        Inherits Global.listar_facturas

        Private Shared __initialized As Boolean
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/mantenimiento_facturas/listar_facturas.aspx"
            If Not __initialized Then
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/mantenimiento_facturas/listar_facturas.aspx"
                dependencies(1) = "~/cuadro_acerca.asp"
                dependencies(2) = "~/MasterPage1.master"
                dependencies(3) = "~/MasterPage1.master.vb"
                dependencies(4) = "~/mantenimiento_facturas/listar_facturas.aspx.vb"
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

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "    <table class=""TablaPrincipal"" align=""center"">" & vbCrLf & "        <tr>" & vbCrLf & "            <td colspan=""2"" align=""middle"">" & vbCrLf & "                ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl("Mantenimiento a Facturas")
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTitulo() As Label
            Dim lbl As Label = New Label()
            Titulo = lbl
            lbl.TemplateControl = Me
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "Titulo"
            Dim text As LiteralControl = __BuildControl__control3()
            Dim parser As IParserAccessor = lbl
            parser.AddParsedSubObject(text)
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl("</td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr>" & vbCrLf & "            <td>" & vbCrLf & "                <fieldset style=""height:60px"">" & vbCrLf & "                    <legend>Empresa</legend>" & vbCrLf & "                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                ")
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRazonSocial() As Label
            Dim lbl As Label = New Label()
            lblRazonSocial = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblRazonSocial"
            lbl.Font.Bold = True
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim lit As LiteralControl = __BuildControl__control9()
            Dim lbl As Label
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(lit)
            lbl = __BuildControllblRazonSocial()
            parser.AddParsedSubObject(lbl)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                ")
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblSiglas() As Label
            Dim lbl As Label = New Label()
            lblSiglas = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblSiglas"
            lbl.Font.Bold = True
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim lit As LiteralControl = __BuildControl__control11()
            Dim lbl As Label
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(lit)
            lbl = __BuildControllblSiglas()
            parser.AddParsedSubObject(lbl)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(cells As HtmlTableCellCollection)
            Dim firstCell As HtmlTableCell = __BuildControl__control8()
            cells.Add(firstCell)
            Dim secondCell As HtmlTableCell = __BuildControl__control10()
            cells.Add(secondCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            __BuildControl__control7(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                ")
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRFC() As Label
            Dim lbl As Label = New Label()
            lblRFC = lbl
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblRFC"
            lbl.Font.Bold = True
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim lit As LiteralControl = __BuildControl__control15()
            Dim lbl As Label
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(lit)
            lbl = __BuildControllblRFC()
            parser.AddParsedSubObject(lbl)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                <input value=""Cambiar"" type=""button"" onclick=""location = '/facturas/mantenimiento_facturas/listar_empresas_mantenimiento_facturas.aspx'""/>" & vbCrLf & "                                ")
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim lit As LiteralControl = __BuildControl__control17()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(lit)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(cells As HtmlTableCellCollection)
            Dim firstCell As HtmlTableCell = __BuildControl__control14()
            cells.Add(firstCell)
            Dim secondCell As HtmlTableCell = __BuildControl__control16()
            cells.Add(secondCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            __BuildControl__control13(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(rows As HtmlTableRowCollection)
            Dim firstRow As HtmlTableRow = __BuildControl__control6()
            rows.Add(firstRow)
            Dim secondRow As HtmlTableRow = __BuildControl__control12()
            rows.Add(secondRow)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlTable2() As HtmlTable
            Dim tbl As HtmlTable = New HtmlTable()
            Table2 = tbl
            tbl.TemplateControl = Me
            DirectCast(tbl, IAttributeAccessor).SetAttribute("class", "TablaAncha")
            tbl.ID = "Table2"
            tbl.Align = "center"
            __BuildControl__control5(tbl.Rows)
            Return tbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                </fieldset>" & vbCrLf & "            </td>" & vbCrLf & "            <td>" & vbCrLf & "                ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                        <fieldset style=""vertical-align:central; height:60px"">" & vbCrLf & "                            <legend>Búsqueda de Facturas</legend>" & vbCrLf & "                            <table class=""TablaAncha"" style=""width: 100%"">" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""font-weight:bold"">Serie</td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlNumSerie() As DropDownList
            Dim ddl As DropDownList = New DropDownList()
            ddlNumSerie = ddl
            ddl.TemplateControl = Me
            ddl.ApplyStyleSheetSkin(Me)
            ddl.ID = "ddlNumSerie"
            ddl.DataTextField = "DescripcionNumFactura"
            ddl.DataValueField = "NumSerie"
            Return ddl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                    <td style=""font-weight:bold"">Factura Inicial</td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFacturaInicial() As TextBox
            Dim txt As TextBox = New TextBox()
            txtFacturaInicial = txt
            txt.TemplateControl = Me
            txt.ApplyStyleSheetSkin(Me)
            txt.ID = "txtFacturaInicial"
            Dim width As Unit = New Unit(80.0, UnitType.Pixel)
            txt.Width = width
            Return txt
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVFacturaInicial() As RequiredFieldValidator
            Dim rfv As RequiredFieldValidator = New RequiredFieldValidator()
            RFVFacturaInicial = rfv
            rfv.TemplateControl = Me
            rfv.ApplyStyleSheetSkin(Me)
            rfv.ID = "RFVFacturaInicial"
            rfv.Display = ValidatorDisplay.None
            rfv.ErrorMessage = "Factura Inicial es Requerido"
            rfv.ControlToValidate = "txtFacturaInicial"
            Return rfv
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRVFacturaInicial() As RangeValidator
            Dim rv As RangeValidator = New RangeValidator()
            RVFacturaInicial = rv
            rv.TemplateControl = Me
            rv.ApplyStyleSheetSkin(Me)
            rv.ID = "RVFacturaInicial"
            rv.Display = ValidatorDisplay.None
            rv.ErrorMessage = "Factura Inicial no tiene el Formato Correcto"
            rv.ControlToValidate = "txtFacturaInicial"
            rv.Type = ValidationDataType.Integer
            rv.MinimumValue = "1"
            rv.MaximumValue = "99999999"
            Return rv
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVCEFechaInicial1() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim callout As AjaxControlToolkit.ValidatorCalloutExtender = New AjaxControlToolkit.ValidatorCalloutExtender()
            VCEFechaInicial1 = callout
            callout.TemplateControl = Me
            callout.ApplyStyleSheetSkin(Me)
            callout.ID = "VCEFechaInicial1"
            callout.TargetControlID = "RFVFacturaInicial"
            callout.ClientIDMode = ClientIDMode.Static
            callout.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Return callout
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVCEFechaInicial2() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim callout As AjaxControlToolkit.ValidatorCalloutExtender = New AjaxControlToolkit.ValidatorCalloutExtender()
            VCEFechaInicial2 = callout
            callout.TemplateControl = Me
            callout.ApplyStyleSheetSkin(Me)
            callout.ID = "VCEFechaInicial2"
            callout.TargetControlID = "RVFacturaInicial"
            callout.ClientIDMode = ClientIDMode.Static
            callout.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Return callout
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""font-weight:bold"">Factura Final</td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFacturaFinal() As TextBox
            Dim txt As TextBox = New TextBox()
            txtFacturaFinal = txt
            txt.TemplateControl = Me
            txt.ApplyStyleSheetSkin(Me)
            txt.ID = "txtFacturaFinal"
            Dim width As Unit = New Unit(80.0, UnitType.Pixel)
            txt.Width = width
            Return txt
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRFVFacturaFinal() As RequiredFieldValidator
            Dim rfv As RequiredFieldValidator = New RequiredFieldValidator()
            RFVFacturaFinal = rfv
            rfv.TemplateControl = Me
            rfv.ApplyStyleSheetSkin(Me)
            rfv.ID = "RFVFacturaFinal"
            rfv.Display = ValidatorDisplay.None
            rfv.ErrorMessage = "Factura Final es Requerido"
            rfv.ControlToValidate = "txtFacturaFinal"
            Return rfv
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRVFacturaFinal() As RangeValidator
            Dim rv As RangeValidator = New RangeValidator()
            RVFacturaFinal = rv
            rv.TemplateControl = Me
            rv.ApplyStyleSheetSkin(Me)
            rv.ID = "RVFacturaFinal"
            rv.Display = ValidatorDisplay.None
            rv.ErrorMessage = "Factura Final no tiene el Formato Correcto"
            rv.ControlToValidate = "txtFacturaFinal"
            rv.Type = ValidationDataType.Integer
            rv.MinimumValue = "0"
            rv.MaximumValue = "99999999"
            Return rv
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCVFacturas() As CompareValidator
            Dim cv As CompareValidator = New CompareValidator()
            CVFacturas = cv
            cv.TemplateControl = Me
            cv.ApplyStyleSheetSkin(Me)
            cv.ID = "CVFacturas"
            cv.Display = ValidatorDisplay.None
            cv.ErrorMessage = "La Factura Final debe ser Mayor que la Inicial"
            cv.ControlToValidate = "txtFacturaFinal"
            cv.Type = ValidationDataType.Integer
            cv.Operator = ValidationCompareOperator.GreaterThanEqual
            cv.ControlToCompare = "txtFacturaInicial"
            Return cv
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVCEFechaFinal1() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim callout As AjaxControlToolkit.ValidatorCalloutExtender = New AjaxControlToolkit.ValidatorCalloutExtender()
            VCEFechaFinal1 = callout
            callout.TemplateControl = Me
            callout.ApplyStyleSheetSkin(Me)
            callout.ID = "VCEFechaFinal1"
            callout.TargetControlID = "RFVFacturaFinal"
            callout.ClientIDMode = ClientIDMode.Static
            callout.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Left
            Return callout
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVCEFechaFinal2() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim callout As AjaxControlToolkit.ValidatorCalloutExtender = New AjaxControlToolkit.ValidatorCalloutExtender()
            VCEFechaFinal2 = callout
            callout.TemplateControl = Me
            callout.ApplyStyleSheetSkin(Me)
            callout.ID = "VCEFechaFinal2"
            callout.TargetControlID = "RVFacturaFinal"
            callout.ClientIDMode = ClientIDMode.Static
            callout.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Left
            Return callout
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVCEFacturaInicialFinal() As AjaxControlToolkit.ValidatorCalloutExtender
            Dim callout As AjaxControlToolkit.ValidatorCalloutExtender = New AjaxControlToolkit.ValidatorCalloutExtender()
            VCEFacturaInicialFinal = callout
            callout.TemplateControl = Me
            callout.ApplyStyleSheetSkin(Me)
            callout.ID = "VCEFacturaInicialFinal"
            callout.TargetControlID = "CVFacturas"
            callout.ClientIDMode = ClientIDMode.Static
            callout.PopupPosition = AjaxControlToolkit.ValidatorCalloutPosition.Right
            Return callout
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBtnBuscarFactura() As Button
            Dim btn As Button = New Button()
            BtnBuscarFactura = btn
            btn.TemplateControl = Me
            btn.ApplyStyleSheetSkin(Me)
            btn.ID = "BtnBuscarFactura"
            btn.TabIndex = 7S
            btn.Text = "Buscar Factura"
            Return btn
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl("</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td colspan=""7"">" & vbCrLf & "                                        </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & vbCrLf & "                        </fieldset>" & vbCrLf & "                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(container As Control)
            Dim header As LiteralControl = __BuildControl__control20()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(header)
            parser.AddParsedSubObject(__BuildControlddlNumSerie())
            parser.AddParsedSubObject(__BuildControl__control21())
            parser.AddParsedSubObject(__BuildControltxtFacturaInicial())
            parser.AddParsedSubObject(__BuildControl__control22())
            parser.AddParsedSubObject(__BuildControlRFVFacturaInicial())
            parser.AddParsedSubObject(__BuildControl__control23())
            parser.AddParsedSubObject(__BuildControlRVFacturaInicial())
            parser.AddParsedSubObject(__BuildControl__control24())
            parser.AddParsedSubObject(__BuildControlVCEFechaInicial1())
            parser.AddParsedSubObject(__BuildControl__control25())
            parser.AddParsedSubObject(__BuildControlVCEFechaInicial2())
            parser.AddParsedSubObject(__BuildControl__control26())
            parser.AddParsedSubObject(__BuildControltxtFacturaFinal())
            parser.AddParsedSubObject(__BuildControl__control27())
            parser.AddParsedSubObject(__BuildControlRFVFacturaFinal())
            parser.AddParsedSubObject(__BuildControl__control28())
            parser.AddParsedSubObject(__BuildControlRVFacturaFinal())
            parser.AddParsedSubObject(__BuildControl__control29())
            parser.AddParsedSubObject(__BuildControlCVFacturas())
            parser.AddParsedSubObject(__BuildControl__control30())
            parser.AddParsedSubObject(__BuildControlVCEFechaFinal1())
            parser.AddParsedSubObject(__BuildControl__control31())
            parser.AddParsedSubObject(__BuildControlVCEFechaFinal2())
            parser.AddParsedSubObject(__BuildControl__control32())
            parser.AddParsedSubObject(__BuildControlVCEFacturaInicialFinal())
            parser.AddParsedSubObject(__BuildControl__control33())
            parser.AddParsedSubObject(__BuildControlBtnBuscarFactura())
            parser.AddParsedSubObject(__BuildControl__control34())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluppBusqueda() As UpdatePanel
            Dim panel As UpdatePanel = New UpdatePanel()
            uppBusqueda = panel
            panel.TemplateControl = Me
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control19))
            panel.ID = "uppBusqueda"
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr>" & vbCrLf & "            <td colspan=""2"" align=""middle"" style="" vertical-align:top; height:352px"">" & vbCrLf & "                ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(tableStyle As TableItemStyle)
            Dim fontInfo As FontInfo = tableStyle.Font
            Dim names As String() = New String(0) {}
            names(0) = "Verdana"
            fontInfo.Names = names
            tableStyle.Font.Bold = True
            tableStyle.Wrap = False
            tableStyle.HorizontalAlign = HorizontalAlign.Center
            tableStyle.ForeColor = System.Drawing.Color.White
            tableStyle.BackColor = System.Drawing.Color.FromArgb(0, 0, 153)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As Label
            Dim lbl As Label = New Label()
            lbl.TemplateControl = Me
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblCorreoEnviado"
            lbl.Text = ""
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(container As Control)
            Dim leading As LiteralControl = __BuildControl__control42()
            Dim lbl As Label
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            lbl = __BuildControl__control43()
            parser.AddParsedSubObject(lbl)
            trailing = __BuildControl__control44()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(34.0, UnitType.Pixel)
            tableStyle.Width = width
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control41), Nothing)
            field.HeaderText = ""
            __BuildControl__control45(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As Label
            Dim lbl As Label = New Label()
            lbl.TemplateControl = Me
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblRefID"
            lbl.Font.Bold = True
            AddHandler lbl.DataBinding, AddressOf Me.__DataBinding__control49
            Return lbl
        End Function

        Public Sub __DataBinding__control49(sender As Object, e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As Label = DirectCast(sender, Label)
            container = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.RefID"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(container As Control)
            Dim leading As LiteralControl = __BuildControl__control48()
            Dim lbl As Label
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            lbl = __BuildControl__control49()
            parser.AddParsedSubObject(lbl)
            trailing = __BuildControl__control50()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(70.0, UnitType.Pixel)
            tableStyle.Width = width
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(tableStyle As TableItemStyle)
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control47), Nothing)
            field.HeaderText = "RefID"
            __BuildControl__control51(field.HeaderStyle)
            __BuildControl__control52(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As Label
            Dim lbl As Label = New Label()
            lbl.TemplateControl = Me
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblFolio"
            lbl.Font.Bold = True
            AddHandler lbl.DataBinding, AddressOf Me.__DataBinding__control56
            Return lbl
        End Function

        Public Sub __DataBinding__control56(sender As Object, e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As Label = DirectCast(sender, Label)
            container = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.Folio"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(container As Control)
            Dim leading As LiteralControl = __BuildControl__control55()
            Dim lbl As Label
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            lbl = __BuildControl__control56()
            parser.AddParsedSubObject(lbl)
            trailing = __BuildControl__control57()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control58(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(70.0, UnitType.Pixel)
            tableStyle.Width = width
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(tableStyle As TableItemStyle)
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control54), Nothing)
            field.HeaderText = "Folio"
            __BuildControl__control58(field.HeaderStyle)
            __BuildControl__control59(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(tableStyle As TableItemStyle)
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As BoundField
            Dim bound As BoundField = New BoundField()
            bound.DataField = "Concepto"
            bound.HeaderText = "Concepto"
            __BuildControl__control61(bound.ItemStyle)
            Return bound
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As Label
            Dim lbl As Label = New Label()
            lbl.TemplateControl = Me
            lbl.ApplyStyleSheetSkin(Me)
            lbl.ID = "lblAdeudo"
            AddHandler lbl.DataBinding, AddressOf Me.__DataBinding__control65
            Return lbl
        End Function

        Public Sub __DataBinding__control65(sender As Object, e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As Label = DirectCast(sender, Label)
            container = DirectCast(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("Adeudo", "{0:c}"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(container As Control)
            Dim leading As LiteralControl = __BuildControl__control64()
            Dim lbl As Label
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            lbl = __BuildControl__control65()
            parser.AddParsedSubObject(lbl)
            trailing = __BuildControl__control66()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(100.0, UnitType.Pixel)
            tableStyle.Width = width
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(tableStyle As TableItemStyle)
            tableStyle.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control63), Nothing)
            field.HeaderText = "Adeudo"
            __BuildControl__control67(field.HeaderStyle)
            __BuildControl__control68(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control70(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(100.0, UnitType.Pixel)
            tableStyle.Width = width
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(tableStyle As TableItemStyle)
            tableStyle.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As BoundField
            Dim bound As BoundField = New BoundField()
            bound.DataField = "Monto"
            bound.HeaderText = "Monto"
            bound.DataFormatString = "{0:c}"
            __BuildControl__control70(bound.HeaderStyle)
            __BuildControl__control71(bound.ItemStyle)
            Return bound
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As ImageButton
            Dim img As ImageButton = New ImageButton()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "ibXML"
            Dim height As Unit = New Unit(25.0, UnitType.Pixel)
            img.Height = height
            img.CommandName = "XML"
            img.ImageUrl = "/facturas/design/xmlFile2.png"
            Return img
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(container As Control)
            Dim leading As LiteralControl = __BuildControl__control74()
            Dim img As ImageButton
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            img = __BuildControl__control75()
            parser.AddParsedSubObject(img)
            trailing = __BuildControl__control76()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control77(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(28.0, UnitType.Pixel)
            tableStyle.Width = width
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control73), Nothing)
            __BuildControl__control77(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As ImageButton
            Dim img As ImageButton = New ImageButton()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "ibPDF"
            Dim height As Unit = New Unit(25.0, UnitType.Pixel)
            img.Height = height
            img.CommandName = "PDF"
            img.ImageUrl = "/facturas/design/pdFile1.png"
            Return img
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control79(container As Control)
            Dim leading As LiteralControl = __BuildControl__control80()
            Dim img As ImageButton
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            img = __BuildControl__control81()
            parser.AddParsedSubObject(img)
            trailing = __BuildControl__control82()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control83(tableStyle As TableItemStyle)
            Dim width As Unit = New Unit(28.0, UnitType.Pixel)
            tableStyle.Width = width
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control79), Nothing)
            __BuildControl__control83(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As ImageButton
            Dim img As ImageButton = New ImageButton()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "ibXMLSinAddenda"
            Dim width As Unit = New Unit(25.0, UnitType.Pixel)
            img.Width = width
            img.CommandName = "XMLSinAddenda"
            img.ImageUrl = "/facturas/design/xmlFile2.png"
            Return img
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(container As Control)
            Dim leading As LiteralControl = __BuildControl__control86()
            Dim img As ImageButton
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            img = __BuildControl__control87()
            parser.AddParsedSubObject(img)
            trailing = __BuildControl__control88()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control89(tableStyle As TableItemStyle)
            Dim size As Unit = New Unit(28.0, UnitType.Pixel)
            tableStyle.Width = size
            size = New Unit(27.0, UnitType.Pixel)
            tableStyle.Height = size
            tableStyle.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control85), Nothing)
            __BuildControl__control89(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(columns As DataControlFieldCollection)
            columns.Add(__BuildControl__control40())
            columns.Add(__BuildControl__control46())
            columns.Add(__BuildControl__control53())
            columns.Add(__BuildControl__control60())
            columns.Add(__BuildControl__control62())
            columns.Add(__BuildControl__control69())
            columns.Add(__BuildControl__control72())
            columns.Add(__BuildControl__control78())
            columns.Add(__BuildControl__control84())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control90(tableStyle As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlGvFacturas() As GridView
            Dim grid As GridView = New GridView()
            GvFacturas = grid
            grid.TemplateControl = Me
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "GvFacturas"
            Dim fontNames As String() = New String(0) {}
            fontNames(0) = "Verdana"
            grid.Font.Names = fontNames
            Dim keyNames As String() = New String(13) {}
            keyNames(0) = "NumFactura"
            keyNames(1) = "NumSerie"
            keyNames(2) = "Cancelada"
            keyNames(3) = "Adeudo"
            keyNames(4) = "TipoFactura"
            keyNames(5) = "NumEmpresa"
            keyNames(6) = "SerieElectronica"
            keyNames(7) = "VerificadaCFD"
            keyNames(8) = "VerificadaCCFD"
            keyNames(9) = "NombreArchivo"
            keyNames(10) = "EnviadoPorCorreo"
            keyNames(11) = "NumUsuario"
            keyNames(12) = "ErrorFacturaElectronica"
            keyNames(13) = "Fecha_Emision"
            grid.DataKeyNames = keyNames
            grid.Font.Size = FontUnit.XSmall
            grid.AllowPaging = True
            grid.PagerSettings.Mode = PagerButtons.NumericFirstLast
            grid.AutoGenerateColumns = False
            grid.HorizontalAlign = HorizontalAlign.Center
            Dim width As Unit = New Unit(100.0, UnitType.Percentage)
            grid.Width = width
            grid.ShowFooter = True
            grid.EmptyDataText = "No se encontro ninguna Factura"
            __BuildControl__control38(grid.HeaderStyle)
            __BuildControl__control39(grid.Columns)
            __BuildControl__control90(grid.PagerStyle)
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "                    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(container As Control)
            Dim leading As LiteralControl = __BuildControl__control37()
            Dim grid As GridView
            Dim trailing As LiteralControl
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(leading)
            grid = __BuildControlGvFacturas()
            parser.AddParsedSubObject(grid)
            trailing = __BuildControl__control91()
            parser.AddParsedSubObject(trailing)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As PostBackTrigger
            Dim trigger As PostBackTrigger = New PostBackTrigger()
            trigger.ControlID = "GvFacturas"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control92(triggers As UpdatePanelTriggerCollection)
            Dim trigger As PostBackTrigger = __BuildControl__control93()
            triggers.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupFacturas() As UpdatePanel
            Dim panel As UpdatePanel = New UpdatePanel()
            upFacturas = panel
            panel.TemplateControl = Me
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control36))
            panel.ID = "upFacturas"
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            __BuildControl__control92(panel.Triggers)
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr>" & vbCrLf & "            <td colspan=""2"">" & vbCrLf & "                <table class=""TablaAngosta"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td bgcolor=""LightSteelBlue"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf & "                        <td><font size=""1"">Factura Electronica Certificada</font></td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td bgcolor=""Pink"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf & "                        <td><font size=""1"">Factura Electronica NO Certificada</font></td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td bgcolor=""Purple"" height=""1"">&nbsp;&nbsp;</td>" & vbCrLf & "                        <td><font size=""1"">Factura Electronica Cancelada NO Certificada </font></td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf & "    </table>" & vbCrLf & vbCrLf & "    ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf & "            <div id=""overlay"">" & vbCrLf & "                <div id=""modalprogress"">" & vbCrLf & "                    <div id=""theprogress"">" & vbCrLf & "                        <center>" & vbCrLf & "                            <table border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td align=""center"">Por Favor Espere...</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        <img src=""/facturas/design/Cargando.gif"" style=""border-width: 0px;"" alt="""" /></td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </center>" & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        ")
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control95(container As Control)
            Dim lit As LiteralControl = __BuildControl__control96()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(lit)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupProgress() As UpdateProgress
            Dim progress As UpdateProgress = New UpdateProgress()
            upProgress = progress
            progress.TemplateControl = Me
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control95))
            progress.ID = "upProgress"
            progress.DisplayAfter = 0
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As LiteralControl
            Dim lit As LiteralControl = New LiteralControl(vbCrLf)
            lit.TemplateControl = Me
            Return lit
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(container As Control)
            Dim opening As LiteralControl = __BuildControl__control2()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(opening)
            parser.AddParsedSubObject(__BuildControlTitulo())
            parser.AddParsedSubObject(__BuildControl__control4())
            parser.AddParsedSubObject(__BuildControlTable2())
            parser.AddParsedSubObject(__BuildControl__control18())
            parser.AddParsedSubObject(__BuildControluppBusqueda())
            parser.AddParsedSubObject(__BuildControl__control35())
            parser.AddParsedSubObject(__BuildControlupFacturas())
            parser.AddParsedSubObject(__BuildControl__control94())
            parser.AddParsedSubObject(__BuildControlupProgress())
            parser.AddParsedSubObject(__BuildControl__control97())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(pageControl As mantenimiento_facturas_listar_facturas_aspx)
            pageControl.MasterPageFile = "~/MasterPage1.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
            Dim parser As IParserAccessor = pageControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 430063694
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
