' Lists companies matching a search text kept in session, and lets the user open one company's
' invoices or look up a range of invoices in a chosen series. On first load it restores the saved
' search, fills the company grid and then the series list. Loading the series also presets both
' invoice-number boxes. Searching and paging reload the grid, while selecting a row or finding
' invoices redirects to another page.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class listar_empresas_mantenimiento_facturas
    Inherits factPaginas

    Private Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            ' An empty or absent saved search leaves the box as it is.
            If Session("txtBusqueda") <> "" Then
                Me.txtBusqueda.Text = Session("txtBusqueda")
            End If

            ' The search text must be restored before this call, because the company query reads
            ' it from the box.
            CargaEmpresas()
            CargaSeries()

        End If

    End Sub

#Region "   Procedimientos"


    Protected Sub CargaSeries()
        Dim ioSeries As New factSeries(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        If ioSeries.GetSeriesFact(-1, "-1") Then
            ddSerie.DataSource = ioSeries.DtResultados
            ddSerie.DataBind()

            '-- aqui tratare de filtrar el combo para mostrar la serie que me interesa                                        
            If Session("NumSerie") IsNot Nothing Then
                If IsNumeric(Session("NumSerie")) Then
                    ' A saved series is applied only if it is numeric, so a bad session value
                    ' keeps the list's default selection.
                    ddSerie.SelectedValue = modVariables.ToEntero(Session("NumSerie").ToString)
                End If
            End If

            ' Both boxes get one less than the selected series' NumFacturaSerie. For example, 120
            ' gives 119 in each box, so the initial range covers a single invoice.
            txtFacturaInicial.Text = modVariables.FiltraParametros(ioSeries.DtResultados, String.Format("NumSerie = {0}", ddSerie.SelectedValue), "", Nothing).Rows(0)("NumFacturaSerie") - 1
            txtFacturaFinal.Text = txtFacturaInicial.Text
        End If
        ioSeries.Dispose()
    End Sub

    Protected Sub CargaEmpresas()
        Dim ioEmpresas As New factEmpresas(EstacionActual.BaseDatos, EstacionActual.ServidorSQL)
        ' The search is trimmed, and the checkbox decides whether sporadic companies are included.
        If ioEmpresas.GetEmpresas(-1, txtBusqueda.Text.Trim(), "-1", chkEsporadicos.Checked, False) Then
            gvEmpresas.DataSource = ioEmpresas.DtResultados
            gvEmpresas.DataBind()
        End If
        ioEmpresas.Dispose()
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As System.EventArgs) Handles BtnBuscar.Click
        ' The search is saved so the next first load of the page restores it.
        Session("txtBusqueda") = txtBusqueda.Text
        CargaEmpresas()
    End Sub

    Private Sub BtnBuscarFactura_Click(sender As Object, e As System.EventArgs) Handles BtnBuscarFactura.Click
        Dim ioFac As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        If ioFac.GetFacturas(-1, modVariables.ToEntero(ddSerie.SelectedValue), -1, modVariables.ToEntero(txtFacturaInicial.Text), modVariables.ToEntero(txtFacturaFinal.Text)) Then

            If ioFac.DtResultados.Rows.Count > 0 Then
                ' Disposed here because Response.Redirect ends the request, so the Dispose call
                ' after the If block is not reached on this path.
                ioFac.Dispose()
                Response.Redirect(String.Format("/facturas/mantenimiento_facturas/listar_solo_facturas.aspx?FacturaInicial={0}&FacturaFinal={1}&NumSerie={2}", txtFacturaInicial.Text, txtFacturaFinal.Text, ddSerie.SelectedValue))
            Else
                Alert("No se encontro ninguna factura", modVariables.TipoMensaje.Advertencia, "")
            End If

        End If
        ioFac.Dispose()
    End Sub

    Protected Sub gvEmpresas_RowCommand(sender As Object, e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles gvEmpresas.RowCommand
        If e.CommandName = "Select" Then
            ' The row's CommandArgument is passed on as the company number.
            Response.Redirect(String.Format("/facturas/mantenimiento_facturas/listar_facturas.aspx?NumEmpresa={0}", e.CommandArgument))
        End If
    End Sub

    Protected Sub gvEmpresas_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvEmpresas.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Status 0 shows white on red and status 2 shows red on white. Any other value keeps
            ' the grid's own colours.
            Select Case modVariables.ToEntero(gvEmpresas.DataKeys(e.Row.RowIndex).Item("EstadoOper").ToString)
                Case 0
                    e.Row.BackColor = System.Drawing.Color.Red
                    e.Row.ForeColor = System.Drawing.Color.White
                Case 2
                    e.Row.BackColor = System.Drawing.Color.White
                    e.Row.ForeColor = System.Drawing.Color.Red
            End Select
            modVariables.FCButton(e.Row, "")
        End If
    End Sub

    Protected Sub gvEmpresas_PageIndexChanging(sender As Object, e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles gvEmpresas.PageIndexChanging
        ' The new page index is set before the data is reloaded so that the rebind shows that
        ' page.
        gvEmpresas.PageIndex = e.NewPageIndex
        CargaEmpresas()
    End Sub

#End Region

End Class
