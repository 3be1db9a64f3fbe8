Imports System.Drawing
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()> _
    Public Class listado_facturas_empresa_aspx
        Inherits Global.listado_facturas_empresa

        Private Shared __initialized As Boolean

        Private Shared __fileDependencies As Object

        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/listado_facturas_empresa.aspx"
            If (listado_facturas_empresa_aspx.__initialized = False) Then
                Dim dependencies() As String
                dependencies = New String(4) {}
                dependencies(0) = "~/listado_facturas_empresa.aspx"
                dependencies(1) = "~/cuadro_acerca.asp"
                dependencies(2) = "~/MasterPage1.master"
                dependencies(3) = "~/MasterPage1.master.vb"
                dependencies(4) = "~/listado_facturas_empresa.aspx.vb"
                listado_facturas_empresa_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                listado_facturas_empresa_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control2() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & _
                "    <img alt=""Facturas Electronicas"" id=""ctl00_imgSuperior"" src=""design/serv_fact.jpg"" style=""width: 782px; border-width: 0px;"" />" & vbCrLf & _
                "    <fieldset style=""text-align: center"">" & vbCrLf & _
                "        <legend>Seleccione la Factura a Consultar</legend>" & vbCrLf & _
                "        <table width=""750px"" border=""1"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & _
                "            <tr>" & vbCrLf & _
                "                <td>" & vbCrLf & _
                "                    <table style=""background-color: #F0F0F0; width: 100%; border-width: 0px;"">" & vbCrLf & _
                "                        <tr>" & vbCrLf & _
                "                            <td style=""white-space: nowrap; text-align: left"">" & vbCrLf & _
                "                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 256, 589, True})
            Return __ctrl
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters() As Object)
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControllblRazonSocial() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            Me.lblRazonSocial = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblRazonSocial"
            __ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 845, 75, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control3() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & _
                "                            </td>" & vbCrLf & _
                "                            <td align=""right"">" & vbCrLf & _
                "                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 920, 117, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlbtnCambiarContraseña() As LinkButton
            Dim __ctrl As LinkButton
            __ctrl = New LinkButton()
            Me.btnCambiarContraseña = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Font.Size = New FontUnit(New Unit(12.0R, UnitType.Pixel))
            __ctrl.ID = "btnCambiarContraseña"
            __ctrl.Text = "Cambiar Contraseña"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1037, 117, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control4() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl("&nbsp;|&nbsp;")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1154, 13, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlbtnSalir() As LinkButton
            Dim __ctrl As LinkButton
            __ctrl = New LinkButton()
            Me.btnSalir = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Font.Size = New FontUnit(New Unit(12.0R, UnitType.Pixel))
            __ctrl.ID = "btnSalir"
            __ctrl.Text = "Salir"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1167, 92, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control5() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl("</td>" & vbCrLf & _
                "                        </tr>" & vbCrLf & _
                "                        <tr>" & vbCrLf & _
                "                            <td colspan=""2"" align=""left"" style=""width: 40%"">" & vbCrLf & _
                "                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1259, 178, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControllblRFC() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            Me.lblRFC = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblRFC"
            __ctrl.Font.Bold = True
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1437, 67, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control6() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & _
                "                            </td>" & vbCrLf & _
                "                        </tr>" & vbCrLf & _
                "                        <tr>" & vbCrLf & _
                "                            <td colspan=""2"">" & vbCrLf & _
                "                                <table style=""text-align: center"" width=""100%"" border=""1"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & _
                "                                    <tr>" & vbCrLf & _
                "                                        <td>" & vbCrLf & _
                "                                            ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1504, 400, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControllblMensaje() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            Me.lblMensaje = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblMensaje"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1904, 54, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control7() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl("</td>" & vbCrLf & _
                "                                    </tr>" & vbCrLf & _
                "                                </table>" & vbCrLf & _
                "                            </td>" & vbCrLf & _
                "                        </tr>" & vbCrLf & _
                "                        <tr>" & vbCrLf & _
                "                            <td colspan=""2"" style=""height: 120px"" align=""center"">" & vbCrLf & _
                "                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1958, 303, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control8(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = Color.FromArgb(153, 204, 204)
            __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = Color.FromArgb(0, 153, 153)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = Color.FromArgb(204, 255, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control10(ByVal __ctrl As DataGridPagerStyle)
            __ctrl.BackColor = Color.FromArgb(153, 204, 204)
            __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Mode = PagerMode.NumericPages
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = Color.White
            __ctrl.ForeColor = Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.Font.Names = New String() {"Verdana"}
            __ctrl.Font.Bold = True
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ForeColor = Color.FromArgb(204, 204, 255)
            __ctrl.BackColor = Color.FromArgb(0, 51, 153)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control14() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "NumFactura"
            __ctrl.HeaderText = "NumFactura"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control15() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "NumSerie"
            __ctrl.HeaderText = "NumSerie"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control16() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "NumFacturaE"
            __ctrl.HeaderText = "NumFacturaE"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control17() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "SerieE"
            __ctrl.HeaderText = "SerieE"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control18() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.DataField = "Factura"
            __ctrl.HeaderText = "Factura"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control19() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.DataField = "RefID"
            __ctrl.HeaderText = "RefID"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.Wrap = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control20() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.DataField = "Fecha"
            __ctrl.ItemStyle.Wrap = False
            __ctrl.HeaderText = "Fecha"
            Me.__BuildControl__control21(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control22() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.DataField = "Concepto"
            __ctrl.HeaderText = "Concepto"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control23() As BoundColumn
            Dim __ctrl As BoundColumn
            __ctrl = New BoundColumn()
            __ctrl.DataField = "Monto"
            __ctrl.DataFormatString = "{0:c}"
            __ctrl.HeaderText = "Monto"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control26() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4724, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control27() As ImageButton
            Dim __ctrl As ImageButton
            __ctrl = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CommandName = "PDF"
            __ctrl.ID = "btnPDF"
            __ctrl.ImageUrl = "/facturas/design/pdFile1.png"
            __ctrl.Width = New Unit(30.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4774, 117, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control28() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                            ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4891, 46, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim literalBefore As LiteralControl = Me.__BuildControl__control26()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literalBefore)
            Dim pdfButton As ImageButton = Me.__BuildControl__control27()
            parser.AddParsedSubObject(pdfButton)
            Dim literalAfter As LiteralControl = Me.__BuildControl__control28()
            parser.AddParsedSubObject(literalAfter)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control24() As TemplateColumn
            Dim __ctrl As TemplateColumn
            __ctrl = New TemplateColumn()
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25))
            __ctrl.HeaderText = "PDF"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control31() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5154, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control32() As ImageButton
            Dim __ctrl As ImageButton
            __ctrl = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CommandName = "XML"
            __ctrl.ID = "btnXML"
            __ctrl.ImageUrl = "/facturas/design/xmlFile1.png"
            __ctrl.Width = New Unit(30.0R, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5204, 118, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control33() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5322, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control34() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblArchivoXML"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5372, 73, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control35() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5445, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control36() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblArchivoXML0"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5495, 74, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control37() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5569, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control38() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblArchivoPDF"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5619, 73, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control39() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5692, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control40() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblArchivoPDF0"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5742, 74, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control41() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                                ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5816, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control42() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblArchivo"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5866, 70, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control43() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & "                                            ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5936, 46, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control30(ByVal __ctrl As Control)
            Dim literal1 As LiteralControl = Me.__BuildControl__control31()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal1)
            Dim xmlButton As ImageButton = Me.__BuildControl__control32()
            parser.AddParsedSubObject(xmlButton)
            Dim literal2 As LiteralControl = Me.__BuildControl__control33()
            parser.AddParsedSubObject(literal2)
            Dim archivoXmlLabel As Label = Me.__BuildControl__control34()
            parser.AddParsedSubObject(archivoXmlLabel)
            Dim literal3 As LiteralControl = Me.__BuildControl__control35()
            parser.AddParsedSubObject(literal3)
            Dim archivoXml0Label As Label = Me.__BuildControl__control36()
            parser.AddParsedSubObject(archivoXml0Label)
            Dim literal4 As LiteralControl = Me.__BuildControl__control37()
            parser.AddParsedSubObject(literal4)
            Dim archivoPdfLabel As Label = Me.__BuildControl__control38()
            parser.AddParsedSubObject(archivoPdfLabel)
            Dim literal5 As LiteralControl = Me.__BuildControl__control39()
            parser.AddParsedSubObject(literal5)
            Dim archivoPdf0Label As Label = Me.__BuildControl__control40()
            parser.AddParsedSubObject(archivoPdf0Label)
            Dim literal6 As LiteralControl = Me.__BuildControl__control41()
            parser.AddParsedSubObject(literal6)
            Dim archivoLabel As Label = Me.__BuildControl__control42()
            parser.AddParsedSubObject(archivoLabel)
            Dim literal7 As LiteralControl = Me.__BuildControl__control43()
            parser.AddParsedSubObject(literal7)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control29() As TemplateColumn
            Dim __ctrl As TemplateColumn
            __ctrl = New TemplateColumn()
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control30))
            __ctrl.HeaderText = "XML"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control13(ByVal __ctrl As DataGridColumnCollection)
            Dim numFacturaColumn As BoundColumn = Me.__BuildControl__control14()
            __ctrl.Add(numFacturaColumn)
            Dim numSerieColumn As BoundColumn = Me.__BuildControl__control15()
            __ctrl.Add(numSerieColumn)
            Dim numFacturaEColumn As BoundColumn = Me.__BuildControl__control16()
            __ctrl.Add(numFacturaEColumn)
            Dim serieEColumn As BoundColumn = Me.__BuildControl__control17()
            __ctrl.Add(serieEColumn)
            Dim facturaColumn As BoundColumn = Me.__BuildControl__control18()
            __ctrl.Add(facturaColumn)
            Dim refIdColumn As BoundColumn = Me.__BuildControl__control19()
            __ctrl.Add(refIdColumn)
            Dim fechaColumn As BoundColumn = Me.__BuildControl__control20()
            __ctrl.Add(fechaColumn)
            Dim conceptoColumn As BoundColumn = Me.__BuildControl__control22()
            __ctrl.Add(conceptoColumn)
            Dim montoColumn As BoundColumn = Me.__BuildControl__control23()
            __ctrl.Add(montoColumn)
            Dim pdfColumn As TemplateColumn = Me.__BuildControl__control24()
            __ctrl.Add(pdfColumn)
            Dim xmlColumn As TemplateColumn = Me.__BuildControl__control29()
            __ctrl.Add(xmlColumn)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control44(ByVal __ctrl As DataGridPagerStyle)
            __ctrl.Mode = PagerMode.NumericPages
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlDatosFacturas() As DataGrid
            Dim __ctrl As DataGrid
            __ctrl = New DataGrid()
            Me.DatosFacturas = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DatosFacturas"
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.Font.Names = New String() {"Verdana"}
            __ctrl.Font.Size = FontUnit.Small
            __ctrl.AutoGenerateColumns = False
            __ctrl.Width = New Unit(95.0R, UnitType.Percentage)
            __ctrl.BackColor = Color.White
            __ctrl.BorderColor = Color.FromArgb(51, 102, 204)
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.BorderWidth = New Unit(1.0R, UnitType.Pixel)
            __ctrl.CellPadding = 4
            __ctrl.AllowPaging = True
            __ctrl.ShowFooter = True
            Me.__BuildControl__control8(__ctrl.FooterStyle)
            Me.__BuildControl__control9(__ctrl.SelectedItemStyle)
            Me.__BuildControl__control10(__ctrl.PagerStyle)
            Me.__BuildControl__control44(__ctrl.PagerStyle)
            Me.__BuildControl__control11(__ctrl.ItemStyle)
            Me.__BuildControl__control12(__ctrl.HeaderStyle)
            Me.__BuildControl__control13(__ctrl.Columns)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2261, 3979, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control45() As LiteralControl
            Dim __ctrl As LiteralControl
            __ctrl = New LiteralControl(vbCrLf & _
                "                            </td>" & vbCrLf & _
                "                        </tr>" & vbCrLf & _
                "                    </table>" & vbCrLf & _
                "                </td>" & vbCrLf & _
                "            </tr>" & vbCrLf & _
                "        </table>" & vbCrLf & _
                "    </fieldset>" & vbCrLf)
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6240, 175, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim literal1 As LiteralControl = Me.__BuildControl__control2()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal1)
            Dim razonSocialLabel As Label = Me.__BuildControllblRazonSocial()
            parser.AddParsedSubObject(razonSocialLabel)
            Dim literal2 As LiteralControl = Me.__BuildControl__control3()
            parser.AddParsedSubObject(literal2)
            Dim cambiarContraseñaButton As LinkButton = Me.__BuildControlbtnCambiarContraseña()
            parser.AddParsedSubObject(cambiarContraseñaButton)
            Dim literal3 As LiteralControl = Me.__BuildControl__control4()
            parser.AddParsedSubObject(literal3)
            Dim salirButton As LinkButton = Me.__BuildControlbtnSalir()
            parser.AddParsedSubObject(salirButton)
            Dim literal4 As LiteralControl = Me.__BuildControl__control5()
            parser.AddParsedSubObject(literal4)
            Dim rfcLabel As Label = Me.__BuildControllblRFC()
            parser.AddParsedSubObject(rfcLabel)
            Dim literal5 As LiteralControl = Me.__BuildControl__control6()
            parser.AddParsedSubObject(literal5)
            Dim mensajeLabel As Label = Me.__BuildControllblMensaje()
            parser.AddParsedSubObject(mensajeLabel)
            Dim literal6 As LiteralControl = Me.__BuildControl__control7()
            parser.AddParsedSubObject(literal6)
            Dim facturasGrid As DataGrid = Me.__BuildControlDatosFacturas()
            parser.AddParsedSubObject(facturasGrid)
            Dim literal7 As LiteralControl = Me.__BuildControl__control45()
            parser.AddParsedSubObject(literal7)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControlTree(ByVal __ctrl As listado_facturas_empresa_aspx)
            __ctrl.MasterPageFile = "~/MasterPage1.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(listado_facturas_empresa_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1535223472
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
