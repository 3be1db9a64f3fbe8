' Lists a company's invoices for a chosen series and number range, and serves each invoice's PDF,
' XML or XML-without-addenda file as a download. On first load, CargaSeries fills the series list
' and stores the filter values in session. Page_Load copies those values into the controls, then
' CargaEmpresa and CargaFacturas run only when the query string carries a positive company number.
' Searching or paging rebinds the grid through CargaFacturas. RowDataBound puts a month-folder and
' file-name argument on each row's buttons, and RowCommand turns that argument into a file path
' that must stay inside the configured directory.
Imports System.Data
Imports System.IO
Imports System.Xml
Imports System.Web

Partial Class listar_facturas
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

#Region "Propiedades"
    Private Property NumEmpresa() As Integer
        Get
            Return ViewState("NumEmpresa")
        End Get
        Set(ByVal value As Integer)
            ViewState("NumEmpresa") = value
        End Set
    End Property
#End Region


    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            CargaSeries()
            Me.txtFacturaInicial.Text = Session("FacturaInicial")
            Me.txtFacturaFinal.Text = Session("FacturaFinal")
            ddlNumSerie.SelectedValue = (ToEntero(Session("NumSerie")))
            ' The company header and the grid load only for a positive NumEmpresa. Otherwise the
            ' page shows only the filter controls.
            If Me.Request("NumEmpresa") IsNot Nothing AndAlso ToEntero(Me.Request("NumEmpresa").ToString) > 0 Then
                ViewState("NumEmpresa") = Me.Request("NumEmpresa")
                CargaEmpresa()
                CargaFacturas()
            End If
        End If
    End Sub
    Protected Sub CargaEmpresa()
        With New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            ' The labels are filled only when the query succeeds and returns at least one row, so
            ' an unknown company leaves them as they are.
            If .GetEmpresas(NumEmpresa, "-1", "-1", True, False) AndAlso .DtResultados.Rows.Count > 0 Then
                Me.lblRazonSocial.Text = .RazonSocial
                Me.lblRFC.Text = .RFC
                Me.lblSiglas.Text = .Siglas
            End If
            .Dispose()
        End With
    End Sub
    Protected Sub CargaSeries()
        With New factSeries(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            If .GetSeriesFact(-1, "-1") Then
                ddlNumSerie.DataSource = .DtResultados
                ddlNumSerie.DataBind()
                ' Range values in the query string replace the session values, so a link can open
                ' the page on a given range. All three values are copied as they arrive, with no
                ' defaults.
                If Me.Request("FacturaInicial") <> "" Then
                    Session("FacturaInicial") = Me.Request("FacturaInicial")
                    Session("FacturaFinal") = Me.Request("FacturaFinal")
                    Session("NumSerie") = Me.Request("NumSerie")
                Else
                    If Session("NumSerie") Is Nothing OrElse ToEntero(Session("NumSerie").ToString) = 0 Then
                        ' Right after DataBind, the selected value is the first series in the
                        ' list.
                        Session("NumSerie") = ToEntero(ddlNumSerie.SelectedValue)
                    End If
                    If Session("FacturaFinal") Is Nothing OrElse ToEntero(Session("FacturaFinal").ToString) = 0 Then
                        ' The default upper bound is that series' NumFacturaSerie. Rows(0) needs
                        ' the filtered table to hold a row for the series stored in session.
                        Session("FacturaFinal") = FiltraParametros(.DtResultados, String.Format("NumSerie = {0}", Session("NumSerie")), "", Nothing).Rows(0)("NumFacturaSerie").ToString
                    End If
                    If Session("FacturaInicial") Is Nothing OrElse ToEntero(Session("FacturaInicial").ToString) = 0 Then
                        ' The default range covers twelve numbers ending at the upper bound. For
                        ' example, a final number of 150 gives 139 to 150.
                        Session("FacturaInicial") = ToEntero(Session("FacturaFinal").ToString) - 11 ' Esto era 19 ahora es 11
                    End If
                End If
            End If
            .Dispose()
        End With
    End Sub
    Protected Sub CargaFacturas()
        With New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            ' The range and series are read from the controls rather than from session, so the
            ' grid shows what is on screen.
            If .GetFacturas(-1, ToEntero(ddlNumSerie.SelectedValue), NumEmpresa, ToEntero(txtFacturaInicial.Text), ToEntero(txtFacturaFinal.Text)) Then
                ' Sorted by NumFactura descending, so the newest invoice in the range comes first.
                GvFacturas.DataSource = FiltraParametros(.DtResultados, "", "NumFactura Desc", Nothing)
                GvFacturas.DataBind()
            End If
            .Dispose()

        End With
        ' Refreshes the update panel on every call, even when the query fails and the grid keeps
        ' its old data.
        upFacturas.Update()

    End Sub
    Private Sub BtnBuscarFactura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarFactura.Click
        ' Saving the filter in session means a later first load starts from these values instead
        ' of the defaults.
        Session("FacturaInicial") = Me.txtFacturaInicial.Text
        Session("FacturaFinal") = Me.txtFacturaFinal.Text
        Session("NumSerie") = ddlNumSerie.SelectedValue
        ' The page index goes back to zero because the new result set may have fewer pages than
        ' the current index.
        GvFacturas.PageIndex = 0
        CargaFacturas()
    End Sub
    Protected Sub GvFacturas_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles GvFacturas.PageIndexChanging
        GvFacturas.PageIndex = e.NewPageIndex
        ' The grid has no data source control, so it must be rebound after the page index changes.
        CargaFacturas()
    End Sub
    Protected Sub GvFacturas_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles GvFacturas.RowCommand

        If e.CommandName = "PDF" Or e.CommandName = "XML" Or e.CommandName = "XMLSinAddenda" Then
            Try
                Select Case e.CommandName
                    Case "PDF"

                        ' CommandArgument is the month folder and file name set in RowDataBound,
                        ' without extension. A Nothing path, meaning one that escaped the
                        ' directory, falls through to the not-found error.
                        Dim PathFilePDF As String = RutaDentroDeDirectorio(EstacionActual.ConfiguracionFE.DirectorioPDF, String.Format("{0}.pdf", e.CommandArgument.ToString.Trim()))
                        Dim sFileName As String = Path.GetFileName(PathFilePDF)
                        If PathFilePDF IsNot Nothing AndAlso System.IO.File.Exists(PathFilePDF) Then
                            Response.Clear()
                            Response.ContentType = "application/octet-stream"
                            Response.AddHeader("Content-Disposition", "attachment; filename=" & sFileName)
                            Response.Flush()
                            Response.WriteFile(PathFilePDF)
                            Response.End()
                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If


                    Case "XML"
                        Dim PathFileXML As String = RutaDentroDeDirectorio(EstacionActual.ConfiguracionFE.DirectorioXML, String.Format("{0}.xml", e.CommandArgument.ToString.Trim()))
                        Dim sFileName As String = Path.GetFileName(PathFileXML)
                        If PathFileXML IsNot Nothing AndAlso System.IO.File.Exists(PathFileXML) Then
                            Response.Clear()
                            Response.ContentType = "application/octet-stream"
                            Response.AddHeader("Content-Disposition", "attachment; filename=" & sFileName)
                            Response.Flush()
                            Response.WriteFile(PathFileXML)
                            Response.End()
                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If

                    Case "XMLSinAddenda"
                        ' Both paths come from the same argument: the original XML and a sibling
                        ' with "SinAddenda" added before the extension.
                        Dim PathFileXML As String = RutaDentroDeDirectorio(EstacionActual.ConfiguracionFE.DirectorioXML, String.Format("{0}.xml", e.CommandArgument.ToString.Trim()))
                        Dim PathFileXMLSinAdenda As String = RutaDentroDeDirectorio(EstacionActual.ConfiguracionFE.DirectorioXML, String.Format("{0}SinAddenda.xml", e.CommandArgument.ToString.Trim()))
                        Dim sFileName As String = Path.GetFileName(PathFileXMLSinAdenda)

                        ' Only the original XML has to exist. QuitarAddenda writes the copy to the
                        ' second path before it is sent.
                        If PathFileXML IsNot Nothing AndAlso PathFileXMLSinAdenda IsNot Nothing AndAlso System.IO.File.Exists(PathFileXML) Then
                            ' When QuitarAddenda returns False, nothing is sent and no error is
                            ' shown.
                            If QuitarAddenda(PathFileXML, PathFileXMLSinAdenda) Then
                                Response.Clear()
                                Response.ContentType = "application/octet-stream"
                                Response.AddHeader("Content-Disposition", "attachment; filename=" & sFileName)
                                Response.Flush()
                                Response.WriteFile(PathFileXMLSinAdenda)
                                Response.End()
                            End If


                        Else
                            OnError(Me, "No se encontro la factura", New Exception, "")
                        End If
                End Select
            Catch ex As Exception When Not TypeOf ex Is System.Threading.ThreadAbortException
                OnError(Me, "No se encontro la factura", ex, "")
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Joins the directory and the relative file, normalizes both with GetFullPath, and returns the
    ''' result only if it starts with the directory plus a separator. For example, "C:\fe\pdf" with
    ''' "01\A1.pdf" gives "C:\fe\pdf\01\A1.pdf", while "..\x.pdf" resolves to "C:\fe\x.pdf" and
    ''' returns Nothing. The trailing separator keeps a sibling such as "C:\fe\pdf2" from passing.
    ''' </summary>
    Private Shared Function RutaDentroDeDirectorio(ByVal directorio As String, ByVal archivo As String) As String
        Dim baseCompleta As String = Path.GetFullPath((directorio & "\").Replace("\"c, Path.DirectorySeparatorChar))
        Dim rutaCompleta As String = Path.GetFullPath(String.Format("{0}\{1}", directorio, archivo).Replace("\"c, Path.DirectorySeparatorChar))
        If rutaCompleta.StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase) Then
            Return rutaCompleta
        End If
        Return Nothing
    End Function
    Protected Sub GvFacturas_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GvFacturas.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Every DataKeys lookup in this handler needs the grid's DataKeyNames to include the
            ' named column. A cancelled row is painted red with white text.
            If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("Cancelada").ToString) <> "0" Then
                e.Row.BackColor = Drawing.Color.Red
                e.Row.ForeColor = Drawing.Color.White
            End If

            If ToDouble(GvFacturas.DataKeys(e.Row.RowIndex)("Adeudo").ToString, 1) Then

            End If

            ' For electronic series, the later checks override the earlier ones. The cell starts
            ' light steel blue, turns pink when VerificadaCFD is not 1, turns purple when
            ' VerificadaCCFD is not 1, and turns red when neither is 1.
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
                ' The third cell copies whatever colour the second cell ended with.
                e.Row.Cells(2).BackColor = e.Row.Cells(1).BackColor
            End If
            ' A DBNull email status shows no icon. A status of 2 shows the green envelope, and any
            ' other value shows the red one.
            If Not IsDBNull(GvFacturas.DataKeys(e.Row.RowIndex)("EnviadoPorCorreo")) Then
                If ToEntero(GvFacturas.DataKeys(e.Row.RowIndex)("EnviadoPorCorreo").ToString) = 2 Then
                    FCLabel(e.Row, "lblCorreoEnviado").Text = "<img src='/facturas/design/SobreVerde.gif' />"
                Else
                    FCLabel(e.Row, "lblCorreoEnviado").Text = "<img src='/facturas/design/SobreRojo.gif' />"
                End If
            End If
            If GvFacturas.DataKeys(e.Row.RowIndex)("NombreArchivo").ToString.Trim <> "" Then
                ' The month folder is the emission date formatted as yyyyMM. It is joined to the
                ' file name with a backslash, and RowCommand later resolves the result inside the
                ' configured directory.
                Dim CarpetaArchivo As String = ToDate(GvFacturas.DataKeys(e.Row.RowIndex)("Fecha_Emision").ToString).ToString("yyyyMM")
                Dim NombreArchivo As String = GvFacturas.DataKeys(e.Row.RowIndex)("NombreArchivo").ToString.Trim()
                FCImageButton(e.Row, "ibPDF").CommandArgument = String.Format("{0}\{1}", CarpetaArchivo, NombreArchivo)
                FCImageButton(e.Row, "ibXML").CommandArgument = String.Format("{0}\{1}", CarpetaArchivo, NombreArchivo)
                FCImageButton(e.Row, "ibXMLSinAddenda").CommandArgument = String.Format("{0}\{1}", CarpetaArchivo, NombreArchivo)
            Else
                ' Rows with no file name have their download buttons hidden, so RowCommand never
                ' receives an empty argument from them.
                FCImageButton(e.Row, "ibPDF").Visible = False
                FCImageButton(e.Row, "ibXML").Visible = False
                FCImageButton(e.Row, "ibXMLSinAddenda").Visible = False
            End If
        End If
    End Sub

End Class
