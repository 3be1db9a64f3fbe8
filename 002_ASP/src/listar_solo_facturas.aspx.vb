' Shows the invoices of one series between a start and an end invoice number in a paged grid, and
' lets the user download each invoice as a PDF, as an XML, or as an XML with the addenda removed.
' On first load CargaSeries fills the series list and sets the session keys FacturaInicial,
' FacturaFinal and NumSerie from the query string or from defaults. The form is then filled from
' those keys, and CargaFacturas binds the grid. Searching and paging call CargaFacturas again.
' RowDataBound colours each row by its status and puts a month folder and file name into each
' download button. RowCommand joins that value to the configured directory and sends the file.
Imports System.Web.UI.WebControls

Partial Class mantenimiento_facturas_listar_solo_facturas
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

    Public Sub New()
    End Sub

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            CargaSeries()

            ' CargaSeries must run first, because it sets these session keys when they are missing
            ' or zero.
            txtFacturaInicial.Text = Session("FacturaInicial")
            txtFacturaFinal.Text = Session("FacturaFinal")
            ddlNumSerie.SelectedValue = ToEntero(Session("NumSerie"))

            ' The query reads the text boxes and the dropdown, not the session, so it runs after
            ' they are filled.
            CargaFacturas()
        End If
    End Sub
    Protected Sub CargaSeries()
        Dim series As factSeries

        series = New factSeries(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        With series
            ' The dropdown is bound and the session defaults are set only when the series query
            ' succeeds.
            If .GetSeriesFact(-1, "-1") Then
                ddlNumSerie.DataSource = .DtResultados
                ddlNumSerie.DataBind()
                ' A FacturaInicial in the query string replaces all three session values.
                ' FacturaFinal and NumSerie are copied even if they are empty.
                If Request("FacturaInicial") <> "" Then
                    Session("FacturaInicial") = Request("FacturaInicial")
                    Session("FacturaFinal") = Request("FacturaFinal")
                    Session("NumSerie") = Request("NumSerie")
                Else
                    ' Each default below applies only when its key is missing or converts to 0.
                    ' NumSerie falls back to whatever the freshly bound dropdown has selected.
                    If Session("NumSerie") Is Nothing OrElse ToEntero(Session("NumSerie").ToString) = 0 Then Session("NumSerie") = ToEntero(ddlNumSerie.SelectedValue)
                    ' The default end number is NumFacturaSerie from the first series row whose
                    ' NumSerie matches the chosen series.
                    If Session("FacturaFinal") Is Nothing OrElse ToEntero(Session("FacturaFinal").ToString) = 0 Then Session("FacturaFinal") = FiltraParametros(.DtResultados, String.Format("NumSerie = {0}", Session("NumSerie")), "", Nothing).Rows(0).Item("NumFacturaSerie").ToString
                    ' Sets a twelve-invoice window that ends at the end number. For example, an
                    ' end of 150 gives a start of 139, and 139 to 150 inclusive is 12 numbers.
                    If Session("FacturaInicial") Is Nothing OrElse ToEntero(Session("FacturaInicial").ToString) = 0 Then Session("FacturaInicial") = ToEntero(Session("FacturaFinal").ToString) - (12 - 1)
                End If
            End If
        End With
        series.Dispose()

    End Sub
    Protected Sub CargaFacturas()
        Dim facturas As factFacturas

        facturas = New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        With facturas
            ' The series and the number range come from the controls through ToEntero. The first
            ' and third arguments are passed as -1.
            If .GetFacturas(-1, ToEntero(ddlNumSerie.SelectedValue), -1, ToEntero(txtFacturaInicial.Text), ToEntero(txtFacturaFinal.Text)) Then
                ' Rows are sorted by NumFactura in descending order, so the highest invoice number
                ' appears first.
                GvFacturas.DataSource = FiltraParametros(.DtResultados, "", "NumFactura Desc", Nothing)
                GvFacturas.DataBind()
            End If
        End With
        facturas.Dispose()
    End Sub
    Private Sub BtnBuscarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarFactura.Click
        ' The raw text is stored so that a later first load restores the same filter.
        Session("FacturaInicial") = txtFacturaInicial.Text
        Session("FacturaFinal") = txtFacturaFinal.Text
        Session("NumSerie") = ddlNumSerie.SelectedValue
        ' Returns to the first page, because the new result may have fewer pages than the current
        ' page index.
        GvFacturas.PageIndex = 0
        CargaFacturas()
        ' Refreshes the update panel explicitly so the partial postback shows the rebound grid.
        upFacturas.Update()
    End Sub
    Protected Sub BtnBuscarPorEmpresa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarPorEmpresa.Click
        Response.Redirect("/facturas/mantenimiento_facturas/listar_empresas_mantenimiento_facturas.aspx")
    End Sub
    ''' <summary>
    ''' Realiza Acciones de regrid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub GvFacturas_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles GvFacturas.PageIndexChanging
        ' The grid does not keep its data source between postbacks, so the new page index is set
        ' and the data is queried again.
        GvFacturas.PageIndex = e.NewPageIndex
        CargaFacturas()
    End Sub
    ''' <summary>
    ''' Funciones que agregan eventos al grid view 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub GvFacturas_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles GvFacturas.RowCommand
        ' Only the three download commands are handled. Any other command name does nothing here.
        If e.CommandName = "PDF" Or e.CommandName = "XML" Or e.CommandName = "XMLSinAddenda" Then
            Dim archivo As String
            Dim fiNombre As System.IO.FileInfo
            Dim archivoXML As String
            Dim fiNombreXML As System.IO.FileInfo
            Dim archivoXML2 As String

            Try
                Select Case e.CommandName
                    Case "PDF"
                        ' CommandArgument holds "yyyyMM\NombreArchivo" from RowDataBound, so the
                        ' path becomes DirectorioPDF\yyyyMM\name.pdf.
                        archivo = String.Format("{0}\{1}.pdf", EstacionActual.ConfiguracionFE.DirectorioPDF, e.CommandArgument.ToString.Trim)
                        fiNombre = New System.IO.FileInfo(archivo)
                        ' DentroDeCarpeta refuses any argument that resolves outside the
                        ' configured folder, for example one containing "..\".
                        If DentroDeCarpeta(EstacionActual.ConfiguracionFE.DirectorioPDF, archivo) AndAlso System.IO.File.Exists(archivo) Then
                            Response.Clear()
                            Response.ContentType = "application/octet-stream"
                            Response.AddHeader("Content-Disposition", "attachment; filename=" & fiNombre.Name)
                            ' Response.End raises ThreadAbortException. The catch filter lets it
                            ' pass, so a completed download is not reported as an error.
                            Response.Flush()
                            Response.WriteFile(archivo)
                            Response.End()
                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If
                    Case "XML"
                        archivoXML = String.Format("{0}\{1}.xml", EstacionActual.ConfiguracionFE.DirectorioXML, e.CommandArgument.ToString.Trim)
                        fiNombreXML = New System.IO.FileInfo(archivoXML)
                        If DentroDeCarpeta(EstacionActual.ConfiguracionFE.DirectorioXML, archivoXML) AndAlso System.IO.File.Exists(archivoXML) Then
                            Response.Clear()
                            Response.ContentType = "application/octet-stream"
                            Response.AddHeader("Content-Disposition", "attachment; filename=" & fiNombreXML.Name)
                            Response.Flush()
                            Response.WriteFile(archivoXML)
                            Response.End()
                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If
                    Case "XMLSinAddenda"
                        archivoXML2 = String.Format("{0}\{1}.xml", EstacionActual.ConfiguracionFE.DirectorioXML, e.CommandArgument.ToString.Trim)
                        ' archivoXML2 is the stored invoice, and archivoXML is the "SinAddenda"
                        ' copy that QuitarAddenda writes beside it. Both paths must stay inside
                        ' the folder, but only the source must already exist.
                        archivoXML = String.Format("{0}\{1}SinAddenda.xml", EstacionActual.ConfiguracionFE.DirectorioXML, e.CommandArgument.ToString.Trim)
                        fiNombreXML = New System.IO.FileInfo(archivoXML)
                        If DentroDeCarpeta(EstacionActual.ConfiguracionFE.DirectorioXML, archivoXML2) AndAlso DentroDeCarpeta(EstacionActual.ConfiguracionFE.DirectorioXML, archivoXML) AndAlso System.IO.File.Exists(archivoXML2) Then
                            ' If QuitarAddenda returns False, nothing is sent and no error message
                            ' is shown.
                            If QuitarAddenda(archivoXML2, archivoXML) Then
                                Response.Clear()
                                Response.ContentType = "application/octet-stream"
                                Response.AddHeader("Content-Disposition", "attachment; filename=" & fiNombreXML.Name)
                                Response.Flush()
                                Response.WriteFile(archivoXML)
                                Response.End()
                            End If
                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If

                End Select
            Catch ex As Exception When Not TypeOf ex Is System.Threading.ThreadAbortException
                ' Any failure other than the abort raised by Response.End is shown through OnError
                ' with the same not-found message.
                OnError(Me, "No se encontro la factura", ex, "")
            End Try
        End If
    End Sub
    Private Function DentroDeCarpeta(ByVal carpeta As String, ByVal ruta As String) As Boolean
        ' A trailing separator is added before normalising, so the prefix test matches whole
        ' folder names: a base of C:\fe\xml\ does not match C:\fe\xml2\a.xml. Backslashes are
        ' converted to the platform separator first.
        Dim baseCompleta As String = System.IO.Path.GetFullPath((carpeta & "\").Replace("\"c, System.IO.Path.DirectorySeparatorChar))
        Dim rutaCompleta As String = System.IO.Path.GetFullPath(ruta.Replace("\"c, System.IO.Path.DirectorySeparatorChar))
        Return rutaCompleta.StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' Programa el evento cuando una fila sea enlazada
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub GvFacturas_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GvFacturas.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Any Cancelada value that does not convert to 0 paints the whole row red with white
            ' text.
            If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("Cancelada").ToString) <> "0" Then
                e.Row.BackColor = Drawing.Color.Red
                e.Row.ForeColor = Drawing.Color.White
            End If

            If ToDouble(GvFacturas.DataKeys(e.Row.RowIndex)("Adeudo").ToString, 1) <> 0 Then
            End If

            ' For electronic series, cell 1 turns steel blue. It becomes pink if VerificadaCFD is
            ' not 1 and purple if VerificadaCCFD is not 1, which overrides pink. It becomes red if
            ' neither is 1. Cell 2 then copies the final colour.
            If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("SerieElectronica").ToString) = 1 Then
                e.Row.Cells(1).BackColor = Drawing.Color.LightSteelBlue
                If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("VerificadaCFD").ToString) <> 1 Then
                    e.Row.Cells(1).BackColor = Drawing.Color.Pink
                End If
                If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("VerificadaCCFD").ToString) <> 1 Then
                    e.Row.Cells(1).BackColor = Drawing.Color.Purple
                End If
                If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("VerificadaCFD").ToString) <> 1 And ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("VerificadaCCFD").ToString) <> 1 Then
                    e.Row.Cells(1).BackColor = Drawing.Color.Red
                End If
                e.Row.Cells(2).BackColor = e.Row.Cells(1).BackColor
            End If
            ' A null value leaves the label unchanged. A value of 2 shows the green envelope, and
            ' any other value shows the red envelope.
            If Not IsDBNull(GvFacturas.DataKeys(e.Row.RowIndex)("EnviadoPorCorreo")) Then
                If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("EnviadoPorCorreo").ToString) = 2 Then
                    FCLabel(e.Row, "lblCorreoEnviado").Text = "<img src='/facturas/design/SobreVerde.gif' />"
                Else
                    FCLabel(e.Row, "lblCorreoEnviado").Text = "<img src='/facturas/design/SobreRojo.gif' />"
                End If
            End If

            ' A blank NombreArchivo hides all three download buttons, because there is no file to
            ' build a path for.
            If GvFacturas.DataKeys(e.Row.RowIndex)("NombreArchivo").ToString.Trim <> "" Then
                Dim carpeta As String
                Dim archivo As String

                ' The folder is the year and month of the emission date as six digits, so an
                ' invoice issued in March gives a folder ending in "03". It matches the month
                ' subfolders under the PDF and XML directories.
                carpeta = ToDate(GvFacturas.DataKeys(e.Row.RowIndex)("Fecha_Emision").ToString).ToString("yyyyMM")
                archivo = GvFacturas.DataKeys(e.Row.RowIndex)("NombreArchivo").ToString.Trim

                FCImageButton(e.Row, "ibPDF").CommandArgument = String.Format("{0}\{1}", carpeta, archivo)
                FCImageButton(e.Row, "ibXML").CommandArgument = String.Format("{0}\{1}", carpeta, archivo)
                FCImageButton(e.Row, "ibXMLSinAddenda").CommandArgument = String.Format("{0}\{1}", carpeta, archivo)
            Else
                FCImageButton(e.Row, "ibPDF").Visible = False
                FCImageButton(e.Row, "ibXML").Visible = False
                FCImageButton(e.Row, "ibXMLSinAddenda").Visible = False

            End If
        End If
    End Sub
End Class
