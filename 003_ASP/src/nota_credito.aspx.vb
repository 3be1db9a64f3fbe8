Imports System.Web.UI.WebControls
Imports Factura = factFacturas.factFactura
Imports ArticulosFactura = factFacturas.factArticulosFactura
Imports NotaCredito = factFacturas.factNotaCredito
Imports ArticulosNotaCredito = factFacturas.factArticulosNotaCredito

''' <summary>
''' Page that creates, applies and cancels credit notes against electronic invoices, with one
''' search-and-confirm flow per tab. The invoice or credit note that was found is kept in Session
''' between postbacks so the grid builders can read it. Totals are recomputed from the bound grid
''' labels rather than from the business objects.
''' </summary>
Public Class nota_credito
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' The four message labels are cleared on every request, postbacks included, so a message is
    ''' shown only for the request that set it.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMensaje.Text = ""
        lblMensajeAplicar.Text = ""
        lblMensajeAplicarNotaCredito.Text = ""
        lblEjecutar.Text = ""

        ' Dropdowns are filled only on the first GET, so that postbacks keep their selected values
        ' through view state.
        If Not Page.IsPostBack Then
            Dim objFactura As factFacturas = Nothing
            Try
                ' Invoice series feed the two invoice-search dropdowns, and credit-note series
                ' feed the three credit-note dropdowns. Each dropdown calls the query again
                ' instead of reusing one result.
                objFactura = New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
                ddSerieE.DataSource = objFactura.BuscarSeries()
                ddSerieE.DataBind()

                ddSerieEAplicar.DataSource = objFactura.BuscarSeries()
                ddSerieEAplicar.DataBind()


                ddNumNotaCredito.DataSource = objFactura.BuscarSeriesNC()
                ddNumNotaCredito.DataBind()

                ddSerieNCE.DataSource = objFactura.BuscarSeriesNC()
                ddSerieNCE.DataBind()

                ddSerieNCECancelar.DataSource = objFactura.BuscarSeriesNC()
                ddSerieNCECancelar.DataBind()

            Catch ex As Exception
                lblMensaje.Text = ex.Message & "<br>ServidorSQL:" & EstacionActual.ServidorSQL & " BD1:" & EstacionActual.BaseDatos & " BD2:" & EstacionActual.BaseDatosC & " BDActual:" & EstacionActual.BaseDatosActual
            Finally
                If Not objFactura Is Nothing Then objFactura.Dispose()
            End Try

            ' Resultado is set by the redirects at the end of btnRealizarNotaCredito_Click and
            ' btnCancelarNotaCredito_Click. "0" carries the PDF file name and opens it in a new
            ' window using the window features stored in Session VentanaFE; "1" carries the error
            ' text and opens it in a message popup.
            If Request.Item("Resultado") = "0" Then
                Dim NombreArchivo As String = Request.Item("NombreArchivoFacturaElectronica").Trim.Replace("%0d", " ")
                lblEjecutar.Text = "<script>window.open('/facturas/factura.htm?NombreArchivo=" + System.Web.HttpUtility.JavaScriptStringEncode(Request.Item("NombreArchivoFacturaElectronica").Trim) + "','FacturaElectronica','" + Session.Item("VentanaFE") + "');</script>"
            ElseIf Request.Item("Resultado") = "1" Then
                Dim Err As String = Request.Item("Err")
                lblEjecutar.Text = "<script>window.open('/privivan/comunes/mensajes.asp?mensaje1=Mensaje Facturacion Electronica&Mensaje2=" & System.Web.HttpUtility.JavaScriptStringEncode(Err) & "','Mensaje','scrollbars=yes,resizable=no,width=350,height=290,left=150,top=150;');</script>"
            Else
                lblEjecutar.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only numeric input reaches ReCalcular, which parses it with Integer.Parse. Each search
    ''' handler writes its own value to defaultTab: 0 here, 1 for applying, 2 for cancelling.
    ''' </summary>
    Protected Sub btnBuscarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFactura.Click
        If Not IsNumeric(txtNumFacturaE.Text.Trim) Then
            lblMensaje.Text = "CAPTURE EL NUMERO DE FACTURA"
        Else
            Session.Item("defaultTab") = "0"
            ReCalcular()
        End If
    End Sub

    ''' <summary>
    ''' Loads the invoice chosen in the create tab, validates it, and fills the create panel and
    ''' both grids. btnReCalcular_Click also calls it, so a changed percentage or amount is
    ''' reapplied from the stored invoice inputs.
    ''' </summary>
    Protected Sub ReCalcular()
        Dim objFacturas As factFacturas
        Dim objFactura As Factura

        lblMensajeNC.Text = ""
        objFacturas = New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        objFactura = New Factura
        ' BuscarFacturaE takes the electronic number and the series value; a result with
        ' NumFactura 0 means the lookup found nothing.
        objFactura = objFacturas.BuscarFacturaE(Integer.Parse(txtNumFacturaE.Text), ddSerieE.SelectedItem.Value.ToString)

        ' The checks run in order: not found, not electronic, cancelled, then type. Each failure
        ' clears Session objFactura, so CreateDataSource cannot run on a stale invoice.
        If objFactura.NumFactura = 0 Then
            lblMensaje.Text = "FACTURA NO ENCONTRADA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.NumFacturaE = 0 Then
            lblMensaje.Text = "LA FACTURA NO ES ELECTORNICA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.Cancelada Then
            lblMensaje.Text = "LA FACTURA ESTA CANCELADA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.TipoFactura = 2 Or objFactura.TipoFactura = 4 Then
            ' The percentage always ends up in lblPorcentaje. With option "1" the input is already
            ' a percent; otherwise the input is an amount converted to a percent of the invoice
            ' total.
            If rbTipo.SelectedItem.Value = "1" Then
                lblPorcentaje.Text = txtRazonAplicar.Text
            Else
                ' Example: an amount of 500 on an invoice with Monto 2000 gives 500 * 100 / 2000 =
                ' 25, so every line is later scaled to 25%.
                lblPorcentaje.Text = (txtRazonAplicar.Text * 100) / objFactura.Monto
            End If
            pnlBusquedaFactura.Visible = False
            pnlFactura.Visible = True
            ' The invoice must be in Session before CreateDataSource runs, because
            ' CreateDataSource reads it from there rather than taking it as a parameter.
            Session.Item("objFactura") = objFactura
            CargarCamposWEB(objFactura)
            ' The grid must be bound before CargarTotales, which sums the labels inside the bound
            ' rows.
            dgDatosFactura.DataSource = CreateDataSource(lblPorcentaje.Text)
            dgDatosFactura.DataBind()

            CargarTotales()


        Else
            lblMensaje.Text = "LA FACTURA NO ES DE CREDITO"
            Session.Item("objFactura") = Nothing
        End If
        objFacturas.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the invoice header into the create panel. It also sets lblMontoMaximo, the cap that
    ''' btnRealizarNotaCredito_Click later enforces.
    ''' </summary>
    Protected Sub CargarCamposWEB(ByVal Factura As Factura)
        With Factura

            lblNumFactura.Text = .NumFactura
            lblNumSerie.Text = .NumSerie
            lblNumEmpresa.Text = .NumEmpresa
            lblRazonSocial.Text = .RazonSocial
            lblDireccion.Text = .Direccion
            lblColonia.Text = .Colonia
            lblCiudad.Text = .Ciudad
            lblRFC.Text = .RFC
            lblEmail.Text = .Email
            txtTasaIVA.Text = .IVA
            lblFactura.Text = .SerieE.Trim & .NumFacturaE.ToString
            lblMonto.Text = FormatCurrency(.Monto, 2)
            lblMontoAdeudo.Text = FormatCurrency(.Monto - .MontoPagado, 2)
            ' The value is left unformatted, as the invoice total minus credit notes already
            ' generated. Example: Monto 2000 with 500 already credited leaves 1500 as the largest
            ' new note.
            lblMontoMaximo.Text = (.Monto - .MontoGeneradoNC)

            ' Builds the default free text from the same choice as ReCalcular: a percent wording
            ' for option "1", otherwise a currency amount.
            If rbTipo.SelectedItem.Value = "1" Then
                txtInfoAdicional.Text = "Nota de Credito por " & txtRazonAplicar.Text.Trim & "% de la Factura " & .SerieE.Trim & "" & .NumFacturaE.ToString
            Else
                txtInfoAdicional.Text = "Nota de Credito por la Cantidad " & FormatCurrency(txtRazonAplicar.Text.Trim) & " de la Factura " & .SerieE.Trim & "" & .NumFacturaE.ToString
            End If

            ' The email option is offered and pre-checked only when the customer has an email. Its
            ' state becomes the Direccion flag passed to RealizarNotaCredito.
            If lblEmail.Text.Trim <> "" Then
                chkEnviarCorreo.Visible = True
                chkEnviarCorreo.Checked = True
            Else
                chkEnviarCorreo.Visible = False
                chkEnviarCorreo.Checked = False
            End If

        End With
    End Sub

    ''' <summary>
    ''' Same header copy as CargarCamposWEB, but into the apply tab's labels. It sets no maximum
    ''' amount, no free text and no email option, and it shares lblNumFactura/lblNumSerie, which
    ''' btnAplicarNotaCredito_Click reads.
    ''' </summary>
    Protected Sub CargarCamposWEBAplicar(ByVal Factura As Factura)
        With Factura

            lblNumFactura.Text = .NumFactura
            lblNumSerie.Text = .NumSerie
            lblNumEmpresa.Text = .NumEmpresa
            lblRazonSocialAplicar.Text = .RazonSocial
            lblDireccionAplicar.Text = .Direccion
            lblColoniaAplicar.Text = .Colonia
            lblCiudadAplicar.Text = .Ciudad
            lblRFCAplicar.Text = .RFC
            txtTasaIVA.Text = .IVA
            lblFacturaAplicar.Text = .SerieE.Trim & .NumFacturaE.ToString
            lblMontoAplicar.Text = FormatCurrency(.Monto, 2)
            lblMontoAdeudoAplicar.Text = FormatCurrency(.Monto - .MontoPagado, 2)

        End With
    End Sub


    ''' <summary>
    ''' Builds the grid rows for the invoice in Session objFactura, scaling each line by Porcentaje.
    ''' The default of 100 keeps the full invoice, as the apply tab uses it. All columns are
    ''' strings, and CargarTotales and the create handler convert them back to numbers.
    ''' </summary>
    Public Function CreateDataSource(Optional ByVal Porcentaje As Double = 100) As System.Collections.ICollection

        Dim dt As New DataTable
        Dim dr As DataRow
        ' Session objFactura must have been set by a successful search. Otherwise the cast yields
        ' Nothing and the ArticulosFactura access fails.
        Dim objFactura As Factura = CType(Session.Item("objFactura"), Factura)
        'DataTable Definition
        dt.Columns.Add(New DataColumn("Cantidad", GetType(String)))
        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Precio", GetType(String)))
        dt.Columns.Add(New DataColumn("PrecioReal", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("ImporteSR", GetType(String)))
        dt.Columns.Add(New DataColumn("ImporteReal", GetType(String)))
        dt.Columns.Add(New DataColumn("IEPS", GetType(String)))
        dt.Columns.Add(New DataColumn("TotalIEPS", GetType(String)))
        dt.Columns.Add(New DataColumn("TotalIVA", GetType(String)))


        ' An invoice without lines produces an empty table, and the totals then come out as zero.
        If Not objFactura.ArticulosFactura Is Nothing Then
            For Each Articulo As ArticulosFactura In objFactura.ArticulosFactura
                dr = dt.NewRow()
                ' Quantity is scaled and rounded to two decimals. Example: Volumen 10 at 25%
                ' becomes 2.5.
                dr("Cantidad") = Math.Round((Articulo.Volumen * (Porcentaje / 100)), 2)
                dr("Descripcion") = Articulo.Descripcion
                dr("PrecioReal") = Articulo.Precio
                dr("IEPS") = Articulo.IEPS
                ' TotalIEPS, TotalIVA and ImporteReal are scaled but not rounded. ImporteReal,
                ' which includes taxes, is what the create handler sums as the credit-note amount.
                dr("TotalIEPS") = Articulo.TotalIEPS * (Porcentaje / 100)
                dr("TotalIVA") = Articulo.TotalIVA * (Porcentaje / 100)
                dr("ImporteReal") = Articulo.Monto * (Porcentaje / 100)

                ' Without IEPS breakdown, IEPS stays inside Precio and Importe, and only the IVA
                ' is removed. With breakdown, IEPS is removed too, so that it can be listed as
                ' separate rows in the totals.
                If chkDesglosarIEPS.Checked = False Then
                    ' Removes IVA from the non-IEPS part of the price. Example: Precio 121, IEPS
                    ' 5, IVA 16 gives (121 - 5) / 1.16 = 100, then + 5 = 105.
                    dr("Precio") = Math.Round(((Articulo.Precio - Articulo.IEPS) / (1 + objFactura.IVA / 100)) + Articulo.IEPS, 4)
                    dr("Importe") = Math.Round((((Articulo.Monto - Articulo.TotalIEPS) / (1 + objFactura.IVA / 100)) + Articulo.TotalIEPS) * (Porcentaje / 100), 2)
                    ' ImporteSR keeps the unrounded value, so the totals sum exact figures while
                    ' Importe shows the two-decimal version.
                    dr("ImporteSR") = (((Articulo.Monto - Articulo.TotalIEPS) / (1 + objFactura.IVA / 100)) + Articulo.TotalIEPS) * (Porcentaje / 100)
                Else
                    ' Same example with breakdown: (121 - 5) / 1.16 = 100, with IEPS excluded.
                    dr("Precio") = Math.Round(((Articulo.Precio - Articulo.IEPS) / (1 + objFactura.IVA / 100)), 4)
                    dr("Importe") = Math.Round(((Articulo.Monto - Articulo.TotalIEPS) / (1 + objFactura.IVA / 100)) * (Porcentaje / 100), 2)
                    dr("ImporteSR") = (((Articulo.Monto - Articulo.TotalIEPS) / (1 + objFactura.IVA / 100))) * (Porcentaje / 100)
                End If

                dt.Rows.Add(dr)


            Next
        End If
        ' Create a DataView from the DataTable.
        Dim dv As DataView
        dv = New DataView(dt)
        Return dv
    End Function

    ''' <summary>
    ''' Totals for the create tab, read back from dgDatosFactura's template labels. Acumulador is
    ''' the pre-IVA base, TotalIva is the IVA sum, and SubTotal is the base without IEPS. The label
    ''' text becomes Decimal through implicit conversion.
    ''' </summary>
    Protected Sub CargarTotales()

        Dim TotalIva As Decimal = 0
        Dim SubTotal As Decimal
        Dim i As Integer
        Dim Acumulador As Decimal

        Acumulador = 0
        TotalIva = 0
        SubTotal = 0

        ' Zero grid rows leave all three sums at 0.
        For i = 0 To dgDatosFactura.Items.Count - 1
            Acumulador = Acumulador + CType(dgDatosFactura.Items(i).FindControl("lblImporteSR"), Label).Text
            TotalIva = TotalIva + CType(dgDatosFactura.Items(i).FindControl("lblTotalIVA"), Label).Text

            If chkDesglosarIEPS.Checked = False Then
                ' Without breakdown, ImporteSR still contains IEPS, so it is subtracted here to
                ' get the taxable base.
                SubTotal = SubTotal + CType(dgDatosFactura.Items(i).FindControl("lblImporteSR"), Label).Text - CType(dgDatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text 'SubTotal = Importe Real - IEPS
            Else
                ' With breakdown, ImporteSR already excludes IEPS, so it is added as it is.
                SubTotal += CType(dgDatosFactura.Items(i).FindControl("lblImporteSR"), Label).Text 'SubTotal = Importe Real 
            End If

        Next

        ' txtSubTotalSinIMP has to be written before CreateDataSourceTotales, which reads it for
        ' its first row.
        txtSubTotalSinIMP.Text = SubTotal.ToString
        DatosTotales.DataSource = CreateDataSourceTotales(Acumulador, TotalIva)
        DatosTotales.DataBind()

    End Sub

    ''' <summary>
    ''' Same computation as CargarTotales, applied to the apply tab's grid. It shares
    ''' txtSubTotalSinIMP and chkDesglosarIEPS with the other tabs.
    ''' </summary>
    Protected Sub CargarTotalesAplicar()

        Dim TotalIva As Decimal = 0
        Dim SubTotal As Decimal
        Dim i As Integer
        Dim Acumulador As Decimal

        Acumulador = 0
        TotalIva = 0
        SubTotal = 0

        For i = 0 To dgDatosFacturaAplicar.Items.Count - 1
            Acumulador = Acumulador + CType(dgDatosFacturaAplicar.Items(i).FindControl("lblImporteSR"), Label).Text
            TotalIva = TotalIva + CType(dgDatosFacturaAplicar.Items(i).FindControl("lblTotalIVA"), Label).Text

            If chkDesglosarIEPS.Checked = False Then
                SubTotal = SubTotal + CType(dgDatosFacturaAplicar.Items(i).FindControl("lblImporteSR"), Label).Text - CType(dgDatosFacturaAplicar.Items(i).FindControl("lblTotalIEPS"), Label).Text 'SubTotal = Importe Real - IEPS
            Else
                SubTotal += CType(dgDatosFacturaAplicar.Items(i).FindControl("lblImporteSR"), Label).Text 'SubTotal = Importe Real 
            End If

        Next

        txtSubTotalSinIMP.Text = SubTotal.ToString
        dgDatosTotalesAplicar.DataSource = CreateDataSourceTotalesAplicar(Acumulador, TotalIva)
        dgDatosTotalesAplicar.DataBind()

    End Sub

    ''' <summary>
    ''' Builds the totals rows in a fixed order: base for taxes, SubTotal, one IEPS row per line
    ''' that has IEPS (only with breakdown), IVA, and TOTAL. TOTAL is Base + TotalIVA plus each
    ''' listed IEPS amount, and it is saved in Session TotalFactura.
    ''' </summary>
    Public Function CreateDataSourceTotales(ByVal Base As Decimal, ByVal TotalIVA As Decimal) As System.Collections.ICollection

        Dim dt As New DataTable
        Dim dr As DataRow
        txtIncluyeIVA.Text = "0"
        ' The Session value is reset first, so it holds 0 if an exception interrupts the build.
        Session.Item("TotalFactura") = 0
        'DataTable Definition
        Dim TotalFactura As Decimal = Base + TotalIVA
        Dim TotalIEPS As Decimal = 0
        Dim Tasa As Decimal
        Dim Descripcion As String
        Dim i As Integer
        Dim Importe As Decimal
        Dim Tipo As Integer = 1
        Dim TipoAplicacion As Integer = 3

        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoAplicacionImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("Tasa", GetType(String)))
        dr = dt.NewRow()
        dr(0) = "Base p/impuestos"
        ' The text came from SubTotal.ToString in CargarTotales and is converted back to a number
        ' by FormatCurrency.
        dr(1) = FormatCurrency(txtSubTotalSinIMP.Text, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "SubTotal"
        dr(1) = FormatCurrency(Base, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        ' The IEPS rows are read from the bound create grid and not from the Session invoice, so
        ' they match whatever CreateDataSource produced.
        If chkDesglosarIEPS.Checked = True Then
            For i = 0 To dgDatosFactura.Items.Count - 1
                ' Lines whose IEPS label reads exactly "0" are skipped. The rate goes into the
                ' Tasa column, and the scaled TotalIEPS goes into the amount.
                If CType(dgDatosFactura.Items(i).FindControl("lblIEPS"), Label).Text <> "0" Then
                    Tasa = CType(dgDatosFactura.Items(i).FindControl("lblIEPS"), Label).Text
                    Tipo = 1
                    TipoAplicacion = 3
                    Importe = CType(dgDatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text
                    Descripcion = "IEPS " & CType(dgDatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text

                    dr = dt.NewRow()
                    dr(0) = Descripcion
                    dr(1) = FormatCurrency(Importe, 2)
                    dr(2) = TipoAplicacion.ToString
                    dr(3) = Tipo.ToString
                    dr(4) = Tasa.ToString
                    dt.Rows.Add(dr)

                    If Tipo = 1 Then 'Suma
                        TotalFactura = TotalFactura + Importe
                    Else 'Resta
                        TotalFactura = TotalFactura - Importe
                    End If

                End If
            Next
        End If

        ' The IVA row shows the sum passed in. It never adds to TotalFactura here, because the sum
        ' was already included at initialization.
        dr = dt.NewRow()
        dr(0) = "IVA"
        dr(1) = FormatCurrency(TotalIVA, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)


        dr = dt.NewRow()
        dr(0) = "TOTAL"
        dr(1) = FormatCurrency(TotalFactura, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        ' Session TotalFactura is written last and holds the unformatted total.
        Session.Item("TotalFactura") = TotalFactura

        ' Create a DataView from the DataTable.
        Dim dv As DataView
        dv = New DataView(dt)
        Return dv
    End Function

    ''' <summary>
    ''' The same build as CreateDataSourceTotales, reading dgDatosFacturaAplicar for the IEPS rows.
    ''' It writes the same Session TotalFactura key.
    ''' </summary>
    Public Function CreateDataSourceTotalesAplicar(ByVal Base As Decimal, ByVal TotalIVA As Decimal) As System.Collections.ICollection

        Dim dt As New DataTable
        Dim dr As DataRow
        txtIncluyeIVA.Text = "0"
        Session.Item("TotalFactura") = 0
        'DataTable Definition
        Dim TotalFactura As Decimal = Base + TotalIVA
        Dim TotalIEPS As Decimal = 0
        Dim Tasa As Decimal
        Dim Descripcion As String
        Dim i As Integer
        Dim Importe As Decimal
        Dim Tipo As Integer = 1
        Dim TipoAplicacion As Integer = 3

        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoAplicacionImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("Tasa", GetType(String)))
        dr = dt.NewRow()
        dr(0) = "Base p/impuestos"
        dr(1) = FormatCurrency(txtSubTotalSinIMP.Text, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "SubTotal"
        dr(1) = FormatCurrency(Base, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        If chkDesglosarIEPS.Checked = True Then
            For i = 0 To dgDatosFacturaAplicar.Items.Count - 1
                If CType(dgDatosFacturaAplicar.Items(i).FindControl("lblIEPS"), Label).Text <> "0" Then
                    Tasa = CType(dgDatosFacturaAplicar.Items(i).FindControl("lblIEPS"), Label).Text
                    Tipo = 1
                    TipoAplicacion = 3
                    Importe = CType(dgDatosFacturaAplicar.Items(i).FindControl("lblTotalIEPS"), Label).Text
                    Descripcion = "IEPS " & CType(dgDatosFacturaAplicar.Items(i).FindControl("lblDescripcion"), Label).Text

                    dr = dt.NewRow()
                    dr(0) = Descripcion
                    dr(1) = FormatCurrency(Importe, 2)
                    dr(2) = TipoAplicacion.ToString
                    dr(3) = Tipo.ToString
                    dr(4) = Tasa.ToString
                    dt.Rows.Add(dr)

                    If Tipo = 1 Then 'Suma
                        TotalFactura = TotalFactura + Importe
                    Else 'Resta
                        TotalFactura = TotalFactura - Importe
                    End If

                End If
            Next
        End If

        dr = dt.NewRow()
        dr(0) = "IVA"
        dr(1) = FormatCurrency(TotalIVA, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)


        dr = dt.NewRow()
        dr(0) = "TOTAL"
        dr(1) = FormatCurrency(TotalFactura, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        Session.Item("TotalFactura") = TotalFactura

        ' Create a DataView from the DataTable.
        Dim dv As DataView
        dv = New DataView(dt)
        Return dv
    End Function
    ''' <summary>
    ''' Builds a credit note from the create grid as displayed, checks the amount limits, submits
    ''' it, waits for the result, and redirects with either the PDF name or the error text.
    ''' </summary>
    Protected Sub btnRealizarNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealizarNotaCredito.Click
        Dim objFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim ObjNC As New NotaCredito
        Dim Concepto As String = ""
        Dim i As Integer
        Dim Direccion As Integer
        Dim MontoNotaCredito As Double
        Dim ID As Integer

        ' Each grid row becomes one note line. The values come from the grid labels, so the note
        ' carries the scaled quantities and amounts produced by CreateDataSource.
        For i = 0 To dgDatosFactura.Items.Count - 1

            ' The array is resized to the full row count on every pass. Resize keeps the existing
            ' elements, so lines filled earlier survive.
            Array.Resize(ObjNC.ArticulosNotaCredito, dgDatosFactura.Items.Count)
            ObjNC.ArticulosNotaCredito(i) = New ArticulosNotaCredito
            ObjNC.ArticulosNotaCredito(i).Descripcion = CType(dgDatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text
            ObjNC.ArticulosNotaCredito(i).IEPS = CType(dgDatosFactura.Items(i).FindControl("lblIEPS"), Label).Text()
            ObjNC.ArticulosNotaCredito(i).Monto = CType(dgDatosFactura.Items(i).FindControl("lblImporteReal"), Label).Text()
            ' NumNotaCredito 0 marks the line as belonging to a note that does not exist yet.
            ObjNC.ArticulosNotaCredito(i).NumNotaCredito = 0
            ObjNC.ArticulosNotaCredito(i).NumSerieNC = ddNumNotaCredito.SelectedItem.Value
            ObjNC.ArticulosNotaCredito(i).Precio = CType(dgDatosFactura.Items(i).FindControl("lblPrecioReal"), Label).Text()
            ObjNC.ArticulosNotaCredito(i).TotalIEPS = CType(dgDatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text()
            ObjNC.ArticulosNotaCredito(i).TotalIVA = CType(dgDatosFactura.Items(i).FindControl("lblTotalIVA"), Label).Text()
            ObjNC.ArticulosNotaCredito(i).Volumen = CType(dgDatosFactura.Items(i).FindControl("lblCantidad"), Label).Text()
            ' The note amount is the sum of ImporteReal, which includes taxes. Example: two lines
            ' of 580 and 290 give 870.
            MontoNotaCredito = MontoNotaCredito + ObjNC.ArticulosNotaCredito(i).Monto

            ' The concept string chains each line as quantity, description, price in parentheses
            ' and amount, with the text taken from the labels.
            Concepto = Concepto & " " & CType(dgDatosFactura.Items(i).FindControl("lblCantidad"), Label).Text() & " de " & CType(dgDatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text.Trim & " (" & CType(dgDatosFactura.Items(i).FindControl("lblPrecioReal"), Label).Text.Trim & ")  " & CType(dgDatosFactura.Items(i).FindControl("lblImporteReal"), Label).Text()
        Next

        ' When the note is applied to this same invoice, it may not exceed the unpaid balance. The
        ' label text was formatted by FormatCurrency, so its "," and "$" are removed before CDbl.
        If CDbl(lblMontoAdeudo.Text.Replace(",", "").Replace("$", "")) < MontoNotaCredito And chkAplicarEstaFactura.Checked Then
            lblMensajeNC.Text = "NO PUEDE APLICAR LA NOTA DE CREDITO A ESTA MISMA FACTURA PORQUE EL ADEUDO ES MENOR"
            objFacturas.Dispose()
            Return
        End If

        ' Both sides are rounded to two decimals, so sub-cent differences from the unrounded
        ' ImporteReal sums cannot block a note equal to the remaining maximum.
        If Math.Round(CDbl(lblMontoMaximo.Text.Replace(",", "").Replace("$", "")), 2) < Math.Round(MontoNotaCredito, 2) Then
            lblMensajeNC.Text = "NO PUEDE GENERAR LA NOTA DE CREDITO PORQUE SUPERARAN LAS NOTAS DE CREDITO EL TOTAL DE LA FACTURA"
            objFacturas.Dispose()
            Return
        End If

        With ObjNC
            .NumNotaCredito = 0
            .NumSerieNC = ddNumNotaCredito.SelectedItem.Value

            ' NumFacturaAplicada, NumSerieAplicada and Aplicada are set only when the note is
            ' applied to the source invoice; otherwise they keep whatever NotaCredito initializes
            ' them to.
            If chkAplicarEstaFactura.Checked Then
                .NumFacturaAplicada = lblNumFactura.Text
                .NumSerieAplicada = lblNumSerie.Text
                .Aplicada = 1
            End If

            ' The parent invoice is always the searched invoice, whether or not the note is
            ' applied to it.
            .NumFacturaPadre = lblNumFactura.Text
            .NumSeriePadre = lblNumSerie.Text

            .Concepto = Concepto

            .NumUsuario = UsuarioActual.NumUsuario
            .Monto = MontoNotaCredito
            .InfoAdicional = txtInfoAdicional.Text
            ' IVA and Porcentaje come from page controls filled by CargarCamposWEB and ReCalcular,
            ' so those must have run in an earlier request.
            .IVA = txtTasaIVA.Text
            .Porcentaje = lblPorcentaje.Text
            .NumEmpresa = lblNumEmpresa.Text

            .RazonSocial = lblRazonSocial.Text
            .RFC = lblRFC.Text
            .Direccion = lblDireccion.Text
            .Colonia = lblColonia.Text
            .Ciudad = lblCiudad.Text
            .Email = lblEmail.Text

        End With


        ' Direccion is 1 to send the note by email and 0 otherwise.
        If chkEnviarCorreo.Checked = True Then
            Direccion = 1
        Else
            Direccion = 0
        End If

        ' RealizarNotaCredito returns an ID, and EsperarRespuesta is then called with that ID and
        ' the current time.
        ID = objFacturas.RealizarNotaCredito(ObjNC, Direccion)

        Dim Res As String = objFacturas.EsperarRespuesta(ID, Date.Now)

        objFacturas.Dispose()


        ' The first two characters of the response are a status: "00" means success, and the rest
        ' is the PDF file name without its extension.
        If Left(Res, 2) = "00" Then
            ' ".pdf" is appended in the query string, and Page_Load opens the file when Resultado
            ' is 0.
            Dim NombreArchivoPDF As String = Right(Res.Trim, Res.Trim.Length - 2)
            Response.Redirect("/facturas/nota_credito.aspx?NombreArchivoFacturaElectronica=" & NombreArchivoPDF.Trim & ".pdf&Resultado=0")
        Else
            ' On failure, everything after the two status characters is treated as the error text
            ' and is URL-encoded for the redirect.
            Dim Ert As String = Right(Res.Trim, Res.Trim.Length - 2)
            Response.Redirect("/facturas/nota_credito.aspx?Err=" & System.Web.HttpUtility.UrlEncode(Ert.Trim) & "&Resultado=1")
        End If

    End Sub

    ''' <summary>
    ''' Recomputes using the stored invoice inputs, so a changed percentage or amount is reapplied
    ''' to the grid and totals.
    ''' </summary>
    Protected Sub btnReCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCalcular.Click
        ReCalcular()
    End Sub

    ''' <summary>
    ''' Redirecting to the bare page resets it to a first load, which refills the dropdowns and
    ''' shows the search panels again.
    ''' </summary>
    Protected Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Response.Redirect("/facturas/nota_credito.aspx")
    End Sub

    Protected Sub btnCancelarAplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarAplicar.Click
        Response.Redirect("/facturas/nota_credito.aspx")
    End Sub

    ''' <summary>
    ''' Apply tab: looks up both the invoice and the credit note. The confirmation panel opens only
    ''' if no check wrote a message. The note lookup runs even when the invoice check fails, and a
    ''' failing note check overwrites the invoice message.
    ''' </summary>
    Protected Sub btnBuscarFacturaAplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFacturaAplicar.Click
        Dim objFacturas As factFacturas
        Dim objFactura As Factura

        If IsNumeric(txtNumFacturaEAplicar.Text.Trim) = False Then
            lblMensajeAplicar.Text = "CAPTURE EL NUMERO DE FACTURA"
            Return
        Else
            Session.Item("defaultTab") = "1"
        End If

        lblMensajeAplicar.Text = ""
        objFacturas = New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        objFactura = New Factura
        ' This uses the apply tab's own number and series fields.
        objFactura = objFacturas.BuscarFacturaE(Integer.Parse(txtNumFacturaEAplicar.Text), ddSerieEAplicar.SelectedItem.Value.ToString)

        If objFactura.NumFactura = 0 Then
            lblMensajeAplicar.Text = "FACTURA NO ENCONTRADA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.NumFacturaE = 0 Then
            lblMensajeAplicar.Text = "LA FACTURA NO ES ELECTORNICA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.Cancelada Then
            lblMensajeAplicar.Text = "LA FACTURA ESTA CANCELADA"
            Session.Item("objFactura") = Nothing
        ElseIf objFactura.TipoFactura = 2 Or objFactura.TipoFactura = 4 Then
            Session.Item("objFactura") = objFactura
            CargarCamposWEBAplicar(objFactura)
            dgDatosFacturaAplicar.DataSource = CreateDataSource()
            dgDatosFacturaAplicar.DataBind()
            CargarTotalesAplicar()
        Else
            lblMensajeAplicar.Text = "LA FACTURA NO ES DE CREDITO"
            Session.Item("objFactura") = Nothing
        End If
        objFactura = Nothing

        Dim objNotaCredito As NotaCredito
        objNotaCredito = New NotaCredito()
        ' This passes the series dropdown's Text, not its Value, together with the raw number
        ' text, which was not checked with IsNumeric.
        objNotaCredito = objFacturas.BuscarNotaCreditoE(txtNumNotaCreditoE.Text, ddSerieNCE.SelectedItem.Text)
        If objNotaCredito.NumNotaCredito = 0 Then
            lblMensajeAplicar.Text = "NOTA DE CREDITO NO ENCONTRADA"
            Session.Item("objFactura") = Nothing
        ElseIf objNotaCredito.NumNotaCreditoE = 0 Then
            lblMensajeAplicar.Text = "LA NOTA DE CREDITO NO ES ELECTORNICA"
            Session.Item("objFactura") = Nothing
        ElseIf objNotaCredito.Cancelada Then
            lblMensajeAplicar.Text = "LA NOTA DE CREDITO ESTA CANCELADA"
            Session.Item("objFactura") = Nothing
        ElseIf objNotaCredito.Aplicada Then
            lblMensajeAplicar.Text = "LA NOTA DE CREDITO YA ESTA APLICADA"
            Session.Item("objFactura") = Nothing
        Else
            lblNotaCredito.Text = (objNotaCredito.SerieE & objNotaCredito.NumNotaCreditoE.ToString)
            lblMontoNotaCredito.Text = FormatCurrency(objNotaCredito.Monto, 2)
            lblNumNotaCredito.Text = objNotaCredito.NumNotaCredito.ToString
            lblNumSerieNC.Text = objNotaCredito.NumSerieNC.ToString
        End If
        objFacturas.Dispose()

        ' Switching panels depends only on the message label still being empty after both lookups.
        If lblMensajeAplicar.Text.Trim = "" Then
            pnlBusquedaFacturaAplicar.Visible = False
            pnlAplicarNotaCredito.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the note to the invoice using the key values left in the labels by
    ''' btnBuscarFacturaAplicar_Click. Exceptions from AplicarNotaCredito are shown in the label,
    ''' and the connection object is disposed in either case.
    ''' </summary>
    Protected Sub btnAplicarNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplicarNotaCredito.Click

        Dim objFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Try
            objFacturas.AplicarNotaCredito(lblNumNotaCredito.Text, lblNumSerieNC.Text, lblNumFactura.Text, lblNumSerie.Text, UsuarioActual.NumUsuario)
        Catch ex As Exception
            lblMensajeAplicarNotaCredito.Text = ex.Message
        Finally
            objFacturas.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Cancel tab: finds a credit note and shows its lines and totals. Already-cancelled notes are
    ''' rejected; applied notes are allowed and also show the invoice they were applied to.
    ''' </summary>
    Protected Sub btnBuscarNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarNotaCredito.Click
        ' The applied-invoice panel is hidden first, so it appears only when
        ' CargarCamposWEBCancelar finds an applied invoice in this request.
        pnlAplicadaA.Visible = False

        If IsNumeric(txtNumNotaCreditoECancelar.Text.Trim) = False Then
            lblMensajeCancelar.Text = "CAPTURE EL NUMERO DE NOTA DE CREDITO"
            Return
        Else
            Session.Item("defaultTab") = "2"
        End If

        lblMensajeCancelar.Text = ""
        Dim objFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim objNotaCredito As NotaCredito
        objNotaCredito = New NotaCredito()
        objNotaCredito = objFacturas.BuscarNotaCreditoE(txtNumNotaCreditoECancelar.Text, ddSerieNCECancelar.SelectedItem.Text)
        If objNotaCredito.NumNotaCredito = 0 Then
            lblMensajeCancelar.Text = "NOTA DE CREDITO NO ENCONTRADA"
            Session.Item("objFactura") = Nothing
        ElseIf objNotaCredito.NumNotaCreditoE = 0 Then
            lblMensajeCancelar.Text = "LA NOTA DE CREDITO NO ES ELECTORNICA"
            Session.Item("objFactura") = Nothing
        ElseIf objNotaCredito.Cancelada Then
            lblMensajeCancelar.Text = "LA NOTA DE CREDITO ESTA CANCELADA"
            Session.Item("objFactura") = Nothing
        Else
            ' The note is stored under its own key before CreateDataSourceCancelar reads it. The
            ' failure branches clear objFactura, not this key.
            Session.Item("objNotaCredito") = objNotaCredito
            CargarCamposWEBCancelar(objNotaCredito)
            dgDatosNotaCredito.DataSource = CreateDataSourceCancelar()
            dgDatosNotaCredito.DataBind()
            CargarTotalesCancelar()
        End If

        objFacturas.Dispose()
        If lblMensajeCancelar.Text.Trim = "" Then
            pnlBusquedaNotaCredito.Visible = False
            pnlNotaCreditoE.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Copies the note header into the cancel tab, including the lblNumNotaCredito/lblNumSerieNC
    ''' keys that btnCancelarNotaCredito_Click converts with CInt.
    ''' </summary>
    Protected Sub CargarCamposWEBCancelar(ByVal NotaCredito As NotaCredito)
        With NotaCredito
            lblNotaCreditoCancelar.Text = (.SerieE & .NumNotaCreditoE.ToString)
            lblNumNotaCredito.Text = .NumNotaCredito.ToString
            lblNumSerieNC.Text = .NumSerieNC.ToString
            lblNumEmpresa.Text = .NumEmpresa
            lblRazonSocialNC.Text = .RazonSocial
            lblDireccionNC.Text = .Direccion
            lblColoniaNC.Text = .Colonia
            lblCiudadNC.Text = .Ciudad
            lblRFCNC.Text = .RFC
            txtTasaIVA.Text = .IVA

        End With

        ' A NumFacturaAplicada above 0 means the note was applied. That invoice is loaded with a
        ' separate connection to show its folio, amount paid and total.
        If NotaCredito.NumFacturaAplicada > 0 Then
            Dim objFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            Dim objFactura As New Factura
            objFactura = objFacturas.BuscarFacturaE(NotaCredito.NumFacturaAplicada, NotaCredito.NumSerieAplicada)
            lblFacturaAplicada.Text = (objFactura.SerieE & objFactura.NumFacturaE.ToString)
            lblMontoPagadoFacturaAplicada.Text = FormatCurrency(objFactura.MontoPagado, 2)
            lblMontoFacturaAplicada.Text = FormatCurrency(objFactura.Monto, 2)
            objFactura = Nothing
            objFacturas.Dispose()
            objFacturas = Nothing
            pnlAplicadaA.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Builds grid rows from Session objNotaCredito in the same column layout as CreateDataSource,
    ''' so the same grid templates and totals logic can read them. No percentage is applied, because
    ''' the note lines already hold the credited amounts.
    ''' </summary>
    Public Function CreateDataSourceCancelar() As System.Collections.ICollection

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim objNotaCredito As NotaCredito = CType(Session.Item("objNotaCredito"), NotaCredito)
        'DataTable Definition
        dt.Columns.Add(New DataColumn("Cantidad", GetType(String)))
        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Precio", GetType(String)))
        dt.Columns.Add(New DataColumn("PrecioReal", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("ImporteSR", GetType(String)))
        dt.Columns.Add(New DataColumn("ImporteReal", GetType(String)))
        dt.Columns.Add(New DataColumn("IEPS", GetType(String)))
        dt.Columns.Add(New DataColumn("TotalIEPS", GetType(String)))
        dt.Columns.Add(New DataColumn("TotalIVA", GetType(String)))


        If Not objNotaCredito.ArticulosNotaCredito Is Nothing Then
            For Each Articulo As ArticulosNotaCredito In objNotaCredito.ArticulosNotaCredito
                dr = dt.NewRow()
                ' Only the quantity is rounded here; the tax and amount fields are copied
                ' unchanged from the stored lines.
                dr("Cantidad") = Math.Round(Articulo.Volumen, 2)
                dr("Descripcion") = Articulo.Descripcion
                dr("PrecioReal") = Articulo.Precio
                dr("IEPS") = Articulo.IEPS
                dr("TotalIEPS") = Articulo.TotalIEPS
                dr("TotalIVA") = Articulo.TotalIVA
                dr("ImporteReal") = Articulo.Monto

                If chkDesglosarIEPS.Checked = False Then
                    ' Same IVA removal as CreateDataSource, using the note's own IVA rate instead
                    ' of the invoice's.
                    dr("Precio") = Math.Round(((Articulo.Precio - Articulo.IEPS) / (1 + objNotaCredito.IVA / 100)) + Articulo.IEPS, 4)
                    dr("Importe") = Math.Round(((Articulo.Monto - Articulo.TotalIEPS) / (1 + objNotaCredito.IVA / 100)) + Articulo.TotalIEPS, 2)
                    dr("ImporteSR") = (((Articulo.Monto - Articulo.TotalIEPS) / (1 + objNotaCredito.IVA / 100)) + Articulo.TotalIEPS)
                Else
                    dr("Precio") = Math.Round(((Articulo.Precio - Articulo.IEPS) / (1 + objNotaCredito.IVA / 100)), 4)
                    dr("Importe") = Math.Round(((Articulo.Monto - Articulo.TotalIEPS) / (1 + objNotaCredito.IVA / 100)), 2)
                    dr("ImporteSR") = (((Articulo.Monto - Articulo.TotalIEPS) / (1 + objNotaCredito.IVA / 100)))
                End If

                dt.Rows.Add(dr)

            Next
        End If
        ' Create a DataView from the DataTable.
        Dim dv As DataView
        dv = New DataView(dt)
        Return dv
    End Function

    ''' <summary>
    ''' Same summing as CargarTotales over the cancel grid. It writes txtSubTotalSinIMP before
    ''' CreateDataSourceTotalesCancelar reads it.
    ''' </summary>
    Protected Sub CargarTotalesCancelar()

        Dim TotalIva As Decimal = 0
        Dim SubTotal As Decimal
        Dim i As Integer
        Dim Acumulador As Decimal

        Acumulador = 0
        TotalIva = 0
        SubTotal = 0

        For i = 0 To dgDatosNotaCredito.Items.Count - 1
            Acumulador = Acumulador + CType(dgDatosNotaCredito.Items(i).FindControl("lblImporteSR"), Label).Text
            TotalIva = TotalIva + CType(dgDatosNotaCredito.Items(i).FindControl("lblTotalIVA"), Label).Text

            If chkDesglosarIEPS.Checked = False Then
                SubTotal = SubTotal + CType(dgDatosNotaCredito.Items(i).FindControl("lblImporteSR"), Label).Text - CType(dgDatosNotaCredito.Items(i).FindControl("lblTotalIEPS"), Label).Text 'SubTotal = Importe Real - IEPS
            Else
                SubTotal += CType(dgDatosNotaCredito.Items(i).FindControl("lblImporteSR"), Label).Text 'SubTotal = Importe Real 
            End If

        Next

        txtSubTotalSinIMP.Text = SubTotal.ToString
        dgTotalesNC.DataSource = CreateDataSourceTotalesCancelar(Acumulador, TotalIva)
        dgTotalesNC.DataBind()

    End Sub

    ''' <summary>
    ''' The same row layout and total rule as CreateDataSourceTotales, reading the cancel grid for
    ''' the IEPS rows. The result goes to Session TotalNotaCredito instead of TotalFactura.
    ''' </summary>
    Public Function CreateDataSourceTotalesCancelar(ByVal Base As Decimal, ByVal TotalIVA As Decimal) As System.Collections.ICollection

        Dim dt As New DataTable
        Dim dr As DataRow
        txtIncluyeIVA.Text = "0"
        ' The key is reset to 0 first, so it is 0 if the build fails partway.
        Session.Item("TotalNotaCredito") = 0
        'DataTable Definition
        Dim TotalFactura As Decimal = Base + TotalIVA
        Dim TotalIEPS As Decimal = 0
        Dim Tasa As Decimal
        Dim Descripcion As String
        Dim i As Integer
        Dim Importe As Decimal
        Dim Tipo As Integer = 1
        Dim TipoAplicacion As Integer = 3

        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("TipoAplicacionImpuesto", GetType(String)))
        dt.Columns.Add(New DataColumn("Tasa", GetType(String)))
        dr = dt.NewRow()
        dr(0) = "Base p/impuestos"
        dr(1) = FormatCurrency(txtSubTotalSinIMP.Text, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "SubTotal"
        dr(1) = FormatCurrency(Base, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        If chkDesglosarIEPS.Checked = True Then
            For i = 0 To dgDatosNotaCredito.Items.Count - 1
                If CType(dgDatosNotaCredito.Items(i).FindControl("lblIEPS"), Label).Text <> "0" Then
                    Tasa = CType(dgDatosNotaCredito.Items(i).FindControl("lblIEPS"), Label).Text
                    Tipo = 1
                    TipoAplicacion = 3
                    Importe = CType(dgDatosNotaCredito.Items(i).FindControl("lblTotalIEPS"), Label).Text
                    Descripcion = "IEPS " & CType(dgDatosNotaCredito.Items(i).FindControl("lblDescripcion"), Label).Text

                    dr = dt.NewRow()
                    dr(0) = Descripcion
                    dr(1) = FormatCurrency(Importe, 2)
                    dr(2) = TipoAplicacion.ToString
                    dr(3) = Tipo.ToString
                    dr(4) = Tasa.ToString
                    dt.Rows.Add(dr)

                    If Tipo = 1 Then 'Suma
                        TotalFactura = TotalFactura + Importe
                    Else 'Resta
                        TotalFactura = TotalFactura - Importe
                    End If
                End If
            Next
        End If

        dr = dt.NewRow()
        dr(0) = "IVA"
        dr(1) = FormatCurrency(TotalIVA, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)


        dr = dt.NewRow()
        dr(0) = "TOTAL"
        dr(1) = FormatCurrency(TotalFactura, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)

        ' Session TotalNotaCredito holds the unformatted total after a complete build.
        Session.Item("TotalNotaCredito") = TotalFactura

        ' Create a DataView from the DataTable.
        Dim dv As DataView
        dv = New DataView(dt)
        Return dv
    End Function

    ''' <summary>
    ''' Resets the page to its first-load state, like the other cancel buttons.
    ''' </summary>
    Protected Sub btnCancelar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar3.Click
        Response.Redirect("/facturas/nota_credito.aspx")
    End Sub

    ''' <summary>
    ''' Cancels the note shown in the cancel tab. It uses the same wait-and-redirect protocol as
    ''' note creation, so a successful cancellation also opens a PDF.
    ''' </summary>
    Protected Sub btnCancelarNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarNotaCredito.Click
        Dim Res As String
        Dim ID As Integer
        Dim objFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Try
            ' If CancelarNotaCredito throws, the message is shown and the handler stops before
            ' waiting for a response.
            ID = objFacturas.CancelarNotaCredito(CInt(lblNumNotaCredito.Text), CInt(lblNumSerieNC.Text), UsuarioActual.NumUsuario)
        Catch ex As Exception
            lblMensajeCancelarNotaCredito.Text = ex.Message
            objFacturas.Dispose()
            Return
        End Try
        ' EsperarRespuesta is given the ID returned by the cancel request, and its reply is read
        ' with the same "00" status prefix as in creation.
        Res = objFacturas.EsperarRespuesta(ID, Date.Now)
        objFacturas.Dispose()


        If Left(Res, 2) = "00" Then
            Dim NombreArchivoPDF As String = Right(Res.Trim, Res.Trim.Length - 2)
            Response.Redirect("/facturas/nota_credito.aspx?NombreArchivoFacturaElectronica=" & NombreArchivoPDF.Trim & ".pdf&Resultado=0")
        Else
            Dim Ert As String = Right(Res.Trim, Res.Trim.Length - 2)
            Response.Redirect("/facturas/nota_credito.aspx?Err=" & System.Web.HttpUtility.UrlEncode(Ert.Trim) & "&Resultado=1")
        End If
    End Sub
End Class
