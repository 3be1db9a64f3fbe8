' Builds a special invoice for a customer found by tax ID (RFC), in stages. An RFC lookup loads
' one company directly, or through a company grid when several match. The user then picks taxes
' and IEPS options, enters lines in the DatosFactura grid, whose last item is always the editable
' input row, and submits. Totals are rebuilt from the grid labels whenever lines change, and the
' grand total is kept in Session("TotalFactura") for submission. Submission redirects back to this
' page with a Resultado query value, which Page_Load turns into a popup script.
Imports System.Data
Imports Microsoft.VisualBasic
Imports System
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class facturaespecial
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' lblEjecutar is cleared on every request, so a popup script written after a redirect runs
    ''' only once; later postbacks render it empty.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblEjecutar.Text = ""
        If Not Page.IsPostBack Then
            ' Payment forms are filtered to rows whose BD column equals the current station
            ' database. This binding runs only on first load, so later requests use the items kept
            ' in view state.
            ddFormaPago.DataSource = modVariables.FiltraParametros(GlobalDTFormasPago, String.Format("BD = '{0}'", EstacionActual.BaseDatosActual), "", Nothing)
            ddFormaPago.DataBind()
            CargaImpuestos()
            ' The client-side onclick only relabels and recolors the button before the postback is
            ' sent.
            btnRealizarFactura.Attributes.Add("onclick", "javascript:this.value='ESPERE.....';this.style.backgroundColor='red';")
            ' Resultado comes from the redirect at the end of btnRealizarFactura_Click. "0"
            ' carries the generated PDF name and "1" carries an error text; any other value, or
            ' none, leaves the page without a popup.
            If Request("Resultado") = "0" Then
                Dim NombreArchivoFacturaElectronica As String = Request("NombreArchivoFacturaElectronica").Trim.Replace("%0d", " ")
                ' The file name is JavaScript-encoded before being placed inside the quoted open()
                ' call; the window features come from Session("VentanaFE").
                lblEjecutar.Text = "<script>window.open('/facturas/factura.htm?NombreArchivo=" + System.Web.HttpUtility.JavaScriptStringEncode(Request("NombreArchivoFacturaElectronica").Trim) + "','FacturaElectronica','" + _
                    Me.Session("VentanaFE") + "');</script>"
            ElseIf Request("Resultado") = "1" Then
                Dim Mensaje As String = Request("Err")
                ' The error text arrives URL-encoded from the redirect, is decoded by the request,
                ' and is JavaScript-encoded here for the message popup URL.
                lblEjecutar.Text = "<script>window.open('/privivan/comunes/mensajes.asp?mensaje1=Mensaje Facturacion Electronica&Mensaje2=" & System.Web.HttpUtility.JavaScriptStringEncode(Mensaje) & "','Mensaje','scrollbars=yes,resizable=no,width=350,height=290,left=150,top=150;');</script>"
            Else
                lblEjecutar.Text = ""
            End If
        End If
    End Sub

    Protected Sub btnValidarRFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidarRFC.Click
        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim NumEmpresas As Integer

        ' VerificarRFCs returns how many companies share the RFC. The count alone decides whether
        ' to show an error, load one company or offer a choice.
        NumEmpresas = ofacFacturas.VerificarRFCs(txtRFC.Text)
        ofacFacturas.Dispose()
        If NumEmpresas = 0 Then
            lblMensaje2.Text = "NO SE ENCONTRO CLIENTE CON ESE RFC"
            pnlRFC.Visible = True
            pnlFactura.Visible = False
        Else
            CargarEmpresas(txtRFC.Text, NumEmpresas)
            pnlRFC.Visible = False
        End If
    End Sub

    Protected Sub CargarEmpresas(ByVal RFC As String, ByVal NumEmpresas As Integer)
        ' Exactly one match loads straight into the invoice panel. Two or more go to the selection
        ' grid, whose ItemCommand later calls CargarEmpresa with the chosen row's RFC.
        If NumEmpresas = 1 Then
            CargarEmpresa(RFC)
            pnlFactura.Visible = True
        Else
            CargarEmpresasGrid(RFC)
            pnlEmpresas.Visible = True
            pnlFactura.Visible = False
        End If
    End Sub

    Protected Sub CargarEmpresa(ByVal RFC As String)
        Dim ofacEmpresas As New factEmpresas(EstacionActual.BaseDatos, EstacionActual.ServidorSQL)

        ' When GetEmpresas returns False, the labels keep their previous values, but the controls
        ' below are still hidden.
        If ofacEmpresas.GetEmpresas(-1, "-1", RFC, True, False) Then
            With ofacEmpresas
                lblNumEmpresa.Text = .NumEmpresa
                lblRazonSocial.Text = .RazonSocial
                lblDireccion.Text = .Direccion
                lblColonia.Text = .Colonia
                lblCiudad.Text = .Ciudad.Trim() + ", " + .Estado
                ' The RFC label shows at most the first 13 characters, trimmed.
                lblRFC.Text = Left(.RFC, 13).Trim
                lblEmail.Text = .Email
                ' Selects the company's default payment form by value. CambioFormaPago is called
                ' directly because setting SelectedIndex in code raises no SelectedIndexChanged.
                ddFormaPago.SelectedIndex = ddFormaPago.Items.IndexOf(ddFormaPago.Items.FindByValue(.TipoPagoDefault))
                txtNumCtaPago.Text = .NumCtaPagoDefault
                hdnTipoEmpresa.Value = .TipoEmpresa
                CambioFormaPago()
                If lblEmail.Text.Trim <> "" Then
                    chkEnviarCorreo.Visible = True
                Else
                    chkEnviarCorreo.Visible = False
                End If
                ' Checked mirrors visibility, so the email option starts ticked only when the
                ' company has an address. It is hidden just below but keeps this Checked value
                ' until btnAplicarImpuestos_Click shows it again.
                chkEnviarCorreo.Checked = chkEnviarCorreo.Visible
            End With
        End If
        ofacEmpresas.Dispose()
        ' From here the page is in the tax-choice stage: payment, email, delete and submit
        ' controls stay hidden until btnAplicarImpuestos_Click reveals them.
        lblAccion.Text = "Seleccione los Impuestos para esta Factura"
        btnEliminar.Visible = False
        ddFormaPago.Visible = False
        lblFormaPago.Visible = False
        btnRealizarFactura.Visible = False
        chkEnviarCorreo.Visible = False
        lblEmail.Visible = False
    End Sub

    Protected Sub CargaImpuestos()
        ' Tax catalogue for the station database. Each item carries the rate, application type and
        ' tax type that CreateDataSourceTotales reads back.
        DatosImpuestos.DataSource = GlobalDTImpuestos(EstacionActual.BaseDatos)
        DatosImpuestos.DataBind()
    End Sub

    Protected Sub CambioFormaPago()
        ' The comparison ignores case and surrounding spaces, so " efectivo " also hides the
        ' account number field; every other payment form shows it.
        If ddFormaPago.SelectedItem.Text.ToUpper().Trim() = "EFECTIVO" Then
            txtNumCtaPago.Visible = False
            lblNumCtaPago.Visible = False
        Else
            txtNumCtaPago.Visible = True
            lblNumCtaPago.Visible = True
        End If
    End Sub

    Protected Sub ddFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddFormaPago.SelectedIndexChanged
        CambioFormaPago()
    End Sub

    Protected Sub CargarEmpresasGrid(ByVal RFC As String)
        Dim i As Integer
        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)

        DatosEmpresa.DataSource = ofacFacturas.CargarEmpresas(RFC, "")
        DatosEmpresa.DataBind()
        ofacFacturas.Dispose()

        For i = 0 To DatosEmpresa.Items.Count - 1
            ' Cell 3 keeps only the text before the first double space, and cell 4 is cut to 20
            ' characters. These edits change only the rendered cells, not the data source.
            Dim j As Integer = DatosEmpresa.Items(i).Cells(3).Text.IndexOf("  ")
            DatosEmpresa.Items(i).Cells(3).Text = DatosEmpresa.Items(i).Cells(3).Text.Substring(0, j)
            DatosEmpresa.Items(i).Cells(4).Text = Left(DatosEmpresa.Items(i).Cells(4).Text, 20)
        Next
    End Sub

    Protected Sub DatosEmpresa_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DatosEmpresa.ItemCommand
        pnlEmpresas.Visible = False
        pnlFactura.Visible = True
        ' Cell 1 of the clicked company row holds the RFC handed to CargarEmpresa, which looks the
        ' company up again.
        CargarEmpresa(e.Item.Cells(1).Text)
    End Sub

    Protected Sub btnRealizarFactura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRealizarFactura.Click
        Dim DescripcionTicket As String = ""
        Dim i As Integer

        ' Stops at Count - 2 to skip the last item, which is the input row rather than a committed
        ' line. Each line appends quantity, description, price and amount to one running
        ' description text.
        For i = 0 To DatosFactura.Items.Count - 2
            DescripcionTicket = DescripcionTicket + " " + DirectCast(DatosFactura.Items(i).FindControl("lblCantidad"), Label).Text + " de " + DirectCast(DatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text + " (" + DirectCast(DatosFactura.Items(i).FindControl("lblPrecio"), Label).Text.Trim() + ")  " + DirectCast(DatosFactura.Items(i).FindControl("lblImporte"), Label).Text
        Next

        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim EnviarCorreo As Integer
        If chkEnviarCorreo.Checked = True Then
            EnviarCorreo = 1
        Else
            EnviarCorreo = 0
        End If

        ' Companies of type 3 get the chosen payment form and account number saved as their new
        ' defaults before the invoice is made.
        If hdnTipoEmpresa.Value = 3 Then
            Dim ofacEmpresa As New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            ofacEmpresa.UpdateEmpresaTipoPago(CInt(lblNumEmpresa.Text), CInt(ddFormaPago.SelectedItem.Value), txtNumCtaPago.Text)
            ofacEmpresa.Dispose()
        End If

        ' The total comes from Session("TotalFactura"), which CreateDataSourceTotales sets on each
        ' totals rebuild. It therefore reflects the last time totals were computed, not a recount
        ' here.
        Dim NumFactura As Integer = ofacFacturas.RealizarFacturaEspecial(CInt(Me.Session("NumSerie")), CInt(lblNumEmpresa.Text), UsuarioActual.NumUsuario, CDec(Me.Session("TotalFactura")), CInt(ddFormaPago.SelectedItem.Value), txtNumCtaPago.Text, DescripcionTicket, EnviarCorreo, DatosFactura, DatosTotales)
        ' EsperarRespuesta takes the invoice number and the current time. It returns a string
        ' whose first two characters are a status code and whose remainder is the payload.
        Dim Respuesta As String = CStr(ofacFacturas.EsperarRespuesta(NumFactura, Now))
        ofacFacturas.Dispose()

        ' Status "00" means success. For example, a reply "00F123" yields the file name F123,
        ' which is redirected as F123.pdf with Resultado=0.
        If Left(Respuesta, 2) = "00" Then 'si la facturacion fue satisfactoria
            Dim NombreArchivoFacturaElectronica As String = Microsoft.VisualBasic.Right(Respuesta.Trim, Respuesta.Trim.Length - 2)
            Me.Response.Redirect("/facturas/facturaespecial.aspx?NombreArchivoFacturaElectronica=" + NombreArchivoFacturaElectronica.Trim + ".pdf&Resultado=0")
        Else
            ' Any other status treats the remainder as the message; it is URL-encoded and shown by
            ' Page_Load through Resultado=1.
            Dim Mensaje As String = Microsoft.VisualBasic.Right(Respuesta.Trim, Respuesta.Trim.Length - 2)
            Me.Response.Redirect("/facturas/facturaespecial.aspx?Err=" + System.Web.HttpUtility.UrlEncode(Mensaje.Trim) + "&Resultado=1")
        End If
    End Sub

    Protected Sub BtnAtrasTicket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAtrasTicket.Click
        ' Hiding all three panels leaves none of the lookup, selection or invoice views on screen.
        pnlEmpresas.Visible = False
        pnlFactura.Visible = False
        pnlRFC.Visible = False
    End Sub

    Protected Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Redirecting without query arguments reloads the page through its first-load path,
        ' dropping view state, grids and panel choices.
        Me.Response.Redirect("/facturas/facturaespecial.aspx")
    End Sub

    ''' <summary>
    ''' Rebuilds the invoice grid's source from what is currently rendered. It copies committed
    ''' lines from their labels, optionally parses a new line from the input row, and always ends
    ''' with a fresh blank input row. With Eliminar True, ticked lines are dropped and the input row
    ''' is ignored.
    ''' </summary>
    Function CreateDataSource(ByVal Eliminar As Boolean) As ICollection
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow

        dt.Columns.Add(New DataColumn("Cantidad", GetType(String)))
        dt.Columns.Add(New DataColumn("Descripcion", GetType(String)))
        dt.Columns.Add(New DataColumn("Precio", GetType(String)))
        dt.Columns.Add(New DataColumn("PrecioReal", GetType(String)))
        dt.Columns.Add(New DataColumn("Importe", GetType(String)))
        dt.Columns.Add(New DataColumn("IEPS", GetType(String)))
        dt.Columns.Add(New DataColumn("TotalIEPS", GetType(String)))

        Dim i As Integer

        ' The loop stops before the input row. Lines whose ChkEliminar is ticked are left out,
        ' which is how deletion happens.
        For i = 0 To DatosFactura.Items.Count - 2
            If DirectCast(DatosFactura.Items(i).FindControl("ChkEliminar"), CheckBox).Checked = False Then
                dr = dt.NewRow()
                dr("Cantidad") = DirectCast(DatosFactura.Items(i).FindControl("lblCantidad"), Label).Text
                dr("Descripcion") = DirectCast(DatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text
                dr("Precio") = DirectCast(DatosFactura.Items(i).FindControl("lblPrecio"), Label).Text
                dr("PrecioReal") = DirectCast(DatosFactura.Items(i).FindControl("lblPrecioReal"), Label).Text
                dr("Importe") = DirectCast(DatosFactura.Items(i).FindControl("lblImporte"), Label).Text
                dr("IEPS") = DirectCast(DatosFactura.Items(i).FindControl("lblIEPS"), Label).Text
                dr("TotalIEPS") = DirectCast(DatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text
                dt.Rows.Add(dr)
            End If
        Next
        dr = dt.NewRow()
        ' The input row becomes a line only when adding (Eliminar False) and the grid has items.
        ' With an empty grid, only the blank row below is produced.
        If DatosFactura.Items.Count > 0 And Eliminar = False Then
            Dim Cantidad As Double
            Dim Descripcion As String = ""
            Dim Importe As Double
            Dim PrecioReal As Double
            Dim Ieps As Double
            Dim IepsTotal As Double
            Dim Precio As Double

            'Cantidad, descripcion, precio, importe
            Try
                ' Unparseable or empty entries are swallowed and leave the number at 0.
                Cantidad = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtCantidad"), TextBox).Text)
            Catch ex As Exception

            End Try
            Descripcion = DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtDescripcion"), TextBox).Text
            Try
                Precio = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text)
                PrecioReal = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecioReal"), TextBox).Text)
            Catch ex As Exception

            End Try

            Try
                Importe = Cantidad * Precio
            Catch ex As Exception

            End Try

            Try
                Ieps = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtIEPS"), TextBox).Text)
            Catch ex As Exception

            End Try

            ' For a Double, comparing with Nothing tests against 0. A zero quantity is therefore
            ' stored as empty text, and its IEPS total stays 0.
            If Cantidad <> Nothing Then
                dr("Cantidad") = Cantidad
                ' Worked example: quantity 3 with an IEPS of 1.2 per unit gives 3.6.
                IepsTotal = Ieps * Cantidad
            Else
                dr("Cantidad") = ""
            End If

            dr(1) = Descripcion
            If Precio <> Nothing Then
                ' The unit price is shown as currency with 4 decimals and the amount with 2. For
                ' example, 3 × 10.5 gives an Importe of 31.50 in currency format.
                dr("Precio") = FormatCurrency(Precio, 4, , , )
            Else
                dr("Precio") = ""
            End If
            If PrecioReal <> Nothing Then
                dr("PrecioReal") = PrecioReal
            Else
                ' A PrecioReal of 0 is stored as "0" rather than as empty text.
                dr("PrecioReal") = "0"
            End If

            If Importe <> Nothing Then
                dr("Importe") = FormatCurrency(Importe, 2, , , )
            Else
                dr("Importe") = ""
            End If
            dr("IEPS") = Ieps
            ' The IEPS total is kept only when IEPS applies. Otherwise the line carries its IEPS
            ' rate but a "0" total, so CargarTotales subtracts nothing for it.
            If chkAplicarIEPS.Checked = True Then
                dr("TotalIEPS") = IepsTotal
            Else
                dr("TotalIEPS") = "0"
            End If
            dt.Rows.Add(dr)
        End If

        ' This blank row becomes the new input row; callers set EditItemIndex to its position so
        ' it renders as text boxes.
        dr = dt.NewRow()
        dr(0) = ""
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dt.Rows.Add(dr)

        Dim dv As New DataView(dt)
        Return dv
    End Function

    Private Sub DatosFactura_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DatosFactura.ItemCommand
        ' A quantity or price that the input row's validators refuse adds no line.
        If Not Page.IsValid Then Exit Sub
        ' AgregarProducto already recomputes totals, so this second call repeats the same
        ' calculation.
        AgregarProducto()
        CargarTotales()
    End Sub

    Protected Sub AgregarProducto()
        DatosFactura.DataSource = CreateDataSource(False)
        ' Items.Count is read before rebinding. The new source holds the old lines, the added line
        ' and a blank row, one more than the old item count, so this index is the new last row.
        ' For example, 3 items before give 4 rows after, with edit index 3.
        DatosFactura.EditItemIndex = DatosFactura.Items.Count
        DatosFactura.DataBind()
        CargarTotales()
    End Sub

    Protected Sub CargarTotales()
        Dim Base As Decimal = 0
        Dim Base2 As Decimal = 0
        Dim i As Integer

        For i = 0 To DatosFactura.Items.Count - 2
            ' Base sums every committed line's Importe. Base2 is the tax base and, when IEPS isn't
            ' itemized, leaves out each line's IEPS total. For example, amounts 100 and 50 with
            ' IEPS totals 8 and 0 give Base 150 and Base2 142.
            Base = Base + CDbl(DirectCast(DatosFactura.Items(i).FindControl("lblImporte"), Label).Text)
            If chkDesglosarIEPS.Checked = False Then
                Base2 = Base2 + CDbl(DirectCast(DatosFactura.Items(i).FindControl("lblImporte"), Label).Text) - CDbl(DirectCast(DatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text)
            Else
                Base2 = Base2 + CDbl(DirectCast(DatosFactura.Items(i).FindControl("lblImporte"), Label).Text)
            End If
        Next

        ' The tax base reaches CreateDataSourceTotales through this text box, which it reads for
        ' the first row and for every tax amount.
        txtSubTotalSinIMP.Text = Base2.ToString
        DatosTotales.DataSource = CreateDataSourceTotales(Base)
        DatosTotales.DataBind()
    End Sub

    ''' <summary>
    ''' Builds the totals grid and carries the running total in Base. It adds base and subtotal
    ''' rows, optional per-line IEPS rows, a row for each checked tax, a SubTotal* row and TOTAL.
    ''' Session("TotalFactura") and the IVA text boxes are side effects, later read by submission
    ''' and by the product lookup.
    ''' </summary>
    Function CreateDataSourceTotales(ByVal Base As Decimal) As ICollection
        ' Reset first, so IVA inclusion reflects only the taxes checked in this pass. txtTasaIVA
        ' is not reset and keeps the last IVA rate recorded.
        txtIncluyeIVA.Text = "0"
        Me.Session("TotalFactura") = 0
        Dim dr As DataRow
        Dim dt As DataTable
        Dim dv As DataView
        Dim i As Integer

        Dim Total As Decimal = Base
        Dim SubTotal As Decimal = 0
        dt = New DataTable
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

        ' With IEPS itemized, each line whose IEPS rate label isn't "0" gets its own row of type
        ' 3, and that row is always added to the total.
        If chkDesglosarIEPS.Checked = True Then
            For i = 0 To DatosFactura.Items.Count - 2
                If DirectCast(DatosFactura.Items(i).FindControl("lblIEPS"), Label).Text <> "0" Then
                    Dim Tasa As Decimal = CDec(DirectCast(DatosFactura.Items(i).FindControl("lblIEPS"), Label).Text)
                    Dim TipoAplicacion As Integer = 1
                    Dim TipoDesc As Integer = 3
                    Dim ImporteCalculado As Decimal = CDec(DirectCast(DatosFactura.Items(i).FindControl("lblTotalIEPS"), Label).Text)
                    Dim Desc As String = "IEPS " + DirectCast(DatosFactura.Items(i).FindControl("lblDescripcion"), Label).Text

                    dr = dt.NewRow()
                    dr(0) = Desc
                    dr(1) = FormatCurrency(ImporteCalculado, 2)
                    dr(2) = TipoDesc.ToString
                    dr(3) = TipoAplicacion.ToString
                    dr(4) = Tasa.ToString
                    dt.Rows.Add(dr)

                    If TipoAplicacion = 1 Then
                        Base = Base + ImporteCalculado
                    Else
                        Base = Base - ImporteCalculado
                    End If
                End If
            Next
        End If

        For i = 0 To DatosImpuestos.Items.Count - 1
            If DirectCast(DatosImpuestos.Items(i).FindControl("ChkAgregar"), CheckBox).Checked = True Then
                Dim Tasa As Decimal = CDec(DirectCast(DatosImpuestos.Items(i).FindControl("lblTasa"), Label).Text)
                Dim TipoAplicacion As Integer = CInt(DirectCast(DatosImpuestos.Items(i).FindControl("lblTipoAplicacionImpuesto"), Label).Text)
                Dim TipoDesc As Integer = CInt(DirectCast(DatosImpuestos.Items(i).FindControl("lblTipoImpuesto"), Label).Text)
                ' Every tax is computed on the base in txtSubTotalSinIMP rather than on the
                ' running total, so taxes don't compound.
                Dim ImporteCalculado As Decimal = txtSubTotalSinIMP.Text * (Tasa / 100)
                ' Tax type 1 marks IVA as included. Its rate is kept only when the tax adds
                ' (application 1), for the price division in txtDescripcion_OnTextChanged.
                If TipoDesc = 1 Then
                    txtIncluyeIVA.Text = "1"
                    If TipoAplicacion = 1 Then
                        txtTasaIVA.Text = Tasa.ToString
                    End If
                End If
                Dim Desc As String = DirectCast(DatosImpuestos.Items(i).FindControl("lblDescripcion"), Label).Text

                ' The first subtracting tax (application 2) inserts a SubTotal* row holding the
                ' running total before it; later subtracting taxes don't repeat it.
                If SubTotal = 0 And TipoAplicacion = 2 Then
                    SubTotal = Base
                    dr = dt.NewRow()
                    dr(0) = "SubTotal*"
                    dr(1) = FormatCurrency(SubTotal, 2)
                    dr(2) = ""
                    dr(3) = ""
                    dr(4) = ""
                    dt.Rows.Add(dr)
                End If
                dr = dt.NewRow()
                dr(0) = Desc
                dr(1) = FormatCurrency(ImporteCalculado, 2)
                dr(2) = TipoDesc.ToString
                dr(3) = TipoAplicacion.ToString
                dr(4) = Tasa.ToString
                dt.Rows.Add(dr)

                ' Worked example: Base 150 and tax base 142 with IVA 16 adds 22.72, giving 172.72.
                ' A subtracting 10% tax then shows SubTotal* 172.72 and removes 14.20, for a TOTAL
                ' of 158.52.
                If TipoAplicacion = 1 Then
                    Base = Base + ImporteCalculado
                Else
                    Base = Base - ImporteCalculado
                End If
            End If
        Next


        ' When no subtracting tax was checked, SubTotal* goes last and equals the total.
        If SubTotal = 0 Then
            dr = dt.NewRow()
            dr(0) = "SubTotal*"
            dr(1) = FormatCurrency(Base, 2)
            dr(2) = ""
            dr(3) = ""
            dr(4) = ""
            dt.Rows.Add(dr)
        End If

        dr = dt.NewRow()
        dr(0) = "TOTAL"
        dr(1) = FormatCurrency(Base, 2)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dt.Rows.Add(dr)
        ' This stored total is what btnRealizarFactura_Click sends; it changes only when totals
        ' are rebuilt.
        Me.Session("TotalFactura") = Base
        dv = New DataView(dt)


        Return dv
    End Function

    Protected Sub btnAplicarImpuestos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAplicarImpuestos.Click
        lblAccion.Text = ""
        ' Totals are recomputed with the taxes as now checked. This call also sets the
        ' txtIncluyeIVA and txtTasaIVA values used when pricing lines.
        CargarTotales()

        ' Tax choices and IEPS options are locked from here on, so the IVA flags set above stay
        ' consistent with every line entered afterwards.
        btnAplicarImpuestos.Visible = False
        DatosImpuestos.Visible = False
        chkAplicarIEPS.Enabled = False
        chkDesglosarIEPS.Enabled = False

        chkEnviarCorreo.Visible = True
        lblEmail.Visible = True
        btnEliminar.Visible = True
        ddFormaPago.Visible = True
        lblFormaPago.Visible = True
        btnRealizarFactura.Visible = True
        Dim i As Integer
        For i = 0 To DatosImpuestos.Items.Count - 1
            DirectCast(DatosImpuestos.Items(i).FindControl("ChkAgregar"), CheckBox).Enabled = False
        Next

        ' When the grid holds no items yet, the new source is only the blank input row, so edit
        ' index 0 is that row.
        DatosFactura.DataSource = CreateDataSource(False)
        DatosFactura.EditItemIndex = 0
        DatosFactura.DataBind()

    End Sub

    Protected Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles btnEliminar.Click
        Dim Eliminar As Integer = 0
        Dim i As Integer
        ' Counts the ticked lines so the edit index can be placed on the new last row once they
        ' are dropped.
        For i = 0 To DatosFactura.Items.Count - 2
            If DirectCast(DatosFactura.Items(i).FindControl("ChkEliminar"), CheckBox).Checked = True Then
                Eliminar = Eliminar + 1
            End If
        Next
        DatosFactura.DataSource = CreateDataSource(True)
        ' Example: 4 items (3 lines plus the input row) with 1 ticked leave 2 lines plus a blank,
        ' so the edit index is 4 - 1 - 1 = 2. Whatever was typed in the input row is discarded.
        DatosFactura.EditItemIndex = DatosFactura.Items.Count - 1 - Eliminar
        DatosFactura.DataBind()
        CargarTotales()
    End Sub


    Protected Sub txtDescripcion_OnTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The text typed into txtDescripcion is used as the product code. The handler fills the
        ' input row, which is always the grid's last item.
        Dim Codigo As String = sender.text
        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim oProducto As New factFacturas.factProducto

        oProducto = ofacFacturas.BuscarProducto(Codigo)
        ofacFacturas.Dispose()
        If oProducto.ENCONTRADO = True Then
            ' PrecioReal keeps the catalogue price, and the IEPS box gets the per-unit IEPS
            ' amount.
            DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecioReal"), TextBox).Text = oProducto.Precio
            DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtIEPS"), TextBox).Text = oProducto.IEPS
            If chkAplicarIEPS.Checked = True Then
                ' With IEPS applied, the IEPS amount is taken out of the price first; the IVA
                ' division below then works on that net figure.
                DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text = oProducto.Precio - oProducto.IEPS
            Else

                DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text = _
                    oProducto.Precio
            End If

            If txtIncluyeIVA.Text = "1" Then
                ' This removes VAT from the price by dividing by 1 plus the VAT rate over 100.
                ' For rate 16 the divisor is 1.16, so 116 becomes 100. txtIncluyeIVA and
                ' txtTasaIVA are only set once taxes are applied, so taxes must be chosen before
                ' lines are entered.
                DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text) / (1 + CDbl(txtTasaIVA.Text) / 100)
            End If

            ' When IEPS applies but isn't itemized, it is added back after the IVA division so the
            ' unit price carries it. For example, price 116, IEPS 6 and IVA 16 give 110 / 1.16 =
            ' 94.8276, plus 6 = 100.8276.
            If chkDesglosarIEPS.Checked = False And chkAplicarIEPS.Checked = True Then
                DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text = CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text) + oProducto.IEPS
            End If

            ' Rounded to 4 decimals, matching the 4-decimal price format used when the line is
            ' added.
            DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text = System.Math.Round(CDbl(DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecio"), TextBox).Text), 4)
        Else
            ' An unknown code zeroes PrecioReal and IEPS but leaves any typed price in place.
            DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtPrecioReal"), TextBox).Text = "0"
            DirectCast(DatosFactura.Items(DatosFactura.Items.Count - 1).FindControl("txtIEPS"), TextBox).Text = "0"
        End If
    End Sub
End Class
