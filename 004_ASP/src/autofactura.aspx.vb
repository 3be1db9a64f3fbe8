Imports system
Imports System.Data.SqlClient
Imports Operaciones


''' <summary>
''' Autofacturación: el cliente da su RFC (o da de alta su empresa), agrega los tickets de sus
''' compras con su folio y su código, y hace la factura electrónica de todos ellos.
''' </summary>
Partial Class autofactura
    Inherits factPaginas

    ' Los tickets agregados: NumMov, Volumen, Descripcion, Precio, Monto y los importes sin IVA.
    Private Property Tickets() As DataTable
        Get
            ' The getter builds the empty ticket table on first use and keeps it in ViewState, so
            ' the tickets added survive postbacks. btnAgregarTicket_Click adds rows by position,
            ' so these seven columns must stay in this order.
            If ViewState("Tickets") Is Nothing Then
                Dim dt As New DataTable("Tickets")
                dt.Columns.Add("NumMov", GetType(Integer))
                dt.Columns.Add("Volumen", GetType(Decimal))
                dt.Columns.Add("Descripcion", GetType(String))
                dt.Columns.Add("Precio", GetType(Decimal))
                dt.Columns.Add("Monto", GetType(Decimal))
                dt.Columns.Add("PrecioDesglosado", GetType(Decimal))
                dt.Columns.Add("MontoDesglosado", GetType(Decimal))
                ViewState("Tickets") = dt
            End If
            ' Every later read returns the table held in ViewState, so a row added to it is kept
            ' even before the setter runs.
            Return CType(ViewState("Tickets"), DataTable)
        End Get
        Set(ByVal value As DataTable)
            ViewState("Tickets") = value
        End Set
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lists are filled only on the first request. On postbacks their items and selection
        ' come back from ViewState.
        If Not Page.IsPostBack Then
            ' Only the payment methods whose BD matches the current database are offered.
            ddFormaPago.DataSource = modVariables.FiltraParametros(GlobalDTFormasPago, String.Format("BD = '{0}'", EstacionActual.BaseDatosActual), "", Nothing)
            ddFormaPago.DataBind()
            CEstado.DataSource = Application("GlobalDTEstados")
            CEstado.DataBind()
            ' A blank first state means no state is chosen by default. ModoCaptura later shows the
            ' text of whichever item is selected.
            CEstado.Items.Insert(0, New ListItem("", ""))
        End If
    End Sub

    ' Paso 1: el RFC. Una empresa se carga; varias se muestran para elegir; ninguna se ofrece dar de alta.
    Protected Sub btnValidarRFC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidarRFC.Click
        ' VerificarRFCs returns how many companies have the RFC. The branches below handle zero,
        ' one and several.
        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        Dim NumEmpresas As Integer = ofacFacturas.VerificarRFCs(txtRFC.Text.Trim())
        ofacFacturas.Dispose()

        ' The message and the add-company button are reset on every check, so a "not found" from
        ' an earlier RFC does not stay on screen.
        lblMensaje2.Text = ""
        btnAltaEmpresa.Visible = False
        If NumEmpresas = 0 Then
            lblMensaje2.Text = "NO SE ENCONTRO CLIENTE CON ESE RFC. PARA DARLO DE ALTA DE CLIC "
            btnAltaEmpresa.Visible = True
        ElseIf NumEmpresas = 1 Then
            ' With a single match the company is loaded by RFC. NumEmpresa -1 means "not by
            ' number".
            CargarEmpresa(-1, txtRFC.Text.Trim())
        Else
            ' With several matches a grid of them is shown in a modal. DatosEmpresa_ItemCommand
            ' then loads the chosen one by number, with RFC "-1".
            Dim ofacFacturasGrid As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            DatosEmpresa.DataSource = ofacFacturasGrid.CargarEmpresas(txtRFC.Text.Trim(), "")
            DatosEmpresa.DataBind()
            ofacFacturasGrid.Dispose()
            mpeListadoEmpresas.Show()
            upListadoEmpresas.Update()
        End If
        upRFC.Update()
    End Sub

    Protected Sub DatosEmpresa_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DatosEmpresa.ItemCommand
        ' The modal is closed before the company loads, so the page shows the ticket panel without
        ' the list over it.
        mpeListadoEmpresas.Hide()
        upListadoEmpresas.Update()
        ' La celda 0 es NumEmpresa.
        CargarEmpresa(ToEntero(e.Item.Cells(0).Text), "-1")
    End Sub

    ''' <summary>Carga la empresa y pasa a los tickets.</summary>
    Protected Sub CargarEmpresa(ByVal NumEmpresa As Integer, ByVal RFC As String)
        Dim ofacEmpresas As New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)

        ' GetEmpresas searches by number or by RFC, whichever is not -1/"-1". If it fails or finds
        ' no row, nothing changes and the user stays on the current panel.
        If ofacEmpresas.GetEmpresas(NumEmpresa, "-1", RFC, True, False) AndAlso ofacEmpresas.DtResultados.Rows.Count > 0 Then
            With ofacEmpresas
                ' NumEmpresa is kept in ViewState because btnRealizarFactura_Click reads it on a
                ' later postback.
                ViewState("NumEmpresa") = .NumEmpresa
                lblRazonSocial.Text = .RazonSocial
                lblDireccion.Text = .Direccion
                lblColonia.Text = .Colonia
                lblCiudad.Text = .Ciudad.Trim() + ", " + .Estado
                ' Only the first 13 characters of the RFC are shown, trimmed.
                lblRFC.Text = Left(.RFC, 13).Trim
                lblEmail.Text = .Email
                ' The company's default payment method is selected by its value in the list.
                ddFormaPago.SelectedIndex = ddFormaPago.Items.IndexOf(ddFormaPago.Items.FindByValue(.TipoPagoDefault))
                txtNumCtaPago.Text = .NumCtaPagoDefault
                ' The company type is kept in a hidden field so btnRealizarFactura_Click can
                ' decide whether to save the chosen payment method back to the company.
                hdnTipoEmpresa.Value = .TipoEmpresa
                ' This must run after the payment method is selected, because it shows or hides
                ' the account field from the selected text.
                CambioFormaPago()
                ' The send-by-mail option appears only when the company has an email, and it then
                ' starts checked.
                chkEnviarCorreo.Visible = lblEmail.Text.Trim <> ""
                chkEnviarCorreo.Checked = chkEnviarCorreo.Visible
            End With
            lblCodigoTicket.Visible = True
            txtCodigoTicket.Visible = True
            ' Both company panels are hidden and the ticket panel is shown. The three update
            ' panels are refreshed so the partial postback renders the switch.
            pnlRFC.Visible = False
            pnlDatosEmpresa.Visible = False
            pnlTicket.Visible = True
            upRFC.Update()
            upDatosEmpresa.Update()
            upFactura.Update()
        End If
        ' The object is disposed whether or not the company was found.
        ofacEmpresas.Dispose()
    End Sub

    ' Alta de la empresa: se capturan los datos, se confirman (Continuar) o se corrigen (Modificar).
    Protected Sub btnAltaEmpresa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltaEmpresa.Click
        Dim ofacEmpresas As New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        CSiglas.Text = ofacEmpresas.GenerarSiglasNoExistentes()
        ofacEmpresas.Dispose()
        ' The new company starts with the RFC already typed in step 1, in upper case.
        CRFC.Text = txtRFC.Text.Trim().ToUpper()
        ModoCaptura(True)
        pnlRFC.Visible = False
        pnlDatosEmpresa.Visible = True
        upRFC.Update()
        upDatosEmpresa.Update()
    End Sub

    ''' <summary>Muestra los datos de la empresa para capturarlos (True) o para confirmarlos (False).</summary>
    Protected Sub ModoCaptura(ByVal Captura As Boolean)
        ' The array alternates display label and input: even indexes are labels, odd indexes are
        ' inputs. The loop steps by 2, so each pair must stay together and in this order.
        Dim Pares() As Object = {LRazonSocial, CRazonSocial, LDireccion, CDireccion, LColonia, CColonia, LCiudad, CCiudad, LCodigoPostal, CCodigoPostal,
                                 LRFC, CRFC, LTelefono, CTelefono, LCURP, CCURP, LFax, CFax}
        For i As Integer = 0 To Pares.Length - 1 Step 2
            ' Each label copies its input, so the confirm view shows exactly what was typed.
            Pares(i).Text = Pares(i + 1).Text
            Pares(i).Visible = Not Captura
            Pares(i + 1).Visible = Captura
        Next
        ' The state is handled apart from the pairs because what is shown is the selected item's
        ' text, not a Text property.
        LEstado.Text = CEstado.SelectedItem.Text
        LEstado.Visible = Not Captura
        CEstado.Visible = Captura
        btnDatosIncorrectosModificar.Visible = Not Captura
    End Sub

    Protected Sub btnDatosCorrectosContinuar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatosCorrectosContinuar.Click
        ' The same button does two jobs. In capture mode it validates and switches to the confirm
        ' view. In confirm mode it saves, so adding a company takes two clicks.
        If CRazonSocial.Visible Then
            If Page.IsValid Then
                ModoCaptura(False)
            End If
        Else
            ' El primer código de acceso de la empresa es su RFC.
            CCodAccesoRem.Text = CRFC.Text.Trim().ToUpper()
            Dim ofacEmpresas As New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            ' On success, AddEmpresa sets NumEmpresa to the new company. The access code saved is
            ' the upper-case RFC set just above.
            If ofacEmpresas.AddEmpresa(CRazonSocial.Text.Trim(), CSiglas.Text, CDireccion.Text.Trim(), CColonia.Text.Trim(), ToEntero(CEstado.SelectedValue), CCiudad.Text.Trim(), ToEntero(CCodigoPostal.Text),
                                       CTelefono.Text.Trim(), CFax.Text.Trim(), CRFC.Text.Trim().ToUpper(), 3, 1, CCURP.Text.Trim(), 0, CEmail.Text.Trim(), CCodAccesoRem.Text) Then
                ' The new company is loaded by number, which moves the page straight to the
                ' tickets step.
                CargarEmpresa(ofacEmpresas.NumEmpresa, "-1")
            End If
            ofacEmpresas.Dispose()
        End If
        upDatosEmpresa.Update()
    End Sub

    Protected Sub btnDatosIncorrectosModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatosIncorrectosModificar.Click
        ModoCaptura(True)
        upDatosEmpresa.Update()
    End Sub

    ' Paso 2: los tickets.
    Protected Sub btnAgregarTicket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarTicket.Click
        ' Validators must pass first, so empty or bad folio and code fields stop here.
        If Not Page.IsValid Then
            Exit Sub
        End If
        Dim NumMov As Integer = ToEntero(txtNumMov.Text)
        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)

        ' If the ticket cannot be loaded, the message gets EstadoTransaccion appended. The Trim
        ' removes the trailing space when that status is empty.
        If Not ofacFacturas.CargarTicket(NumMov, 0, 1) Then
            Alert(("NO SE ENCONTRO EL TICKET " + ofacFacturas.EstadoTransaccion).Trim(), TipoMensaje.Alerta, "")
        ElseIf ofacFacturas.Movimiento.CodigoTicket <> ToEntero(txtCodigoTicket.Text) Then
            Alert("CODIGO DEL TICKET INCORRECTO", TipoMensaje.Alerta, "")
        ElseIf Tickets.Select("NumMov = " & NumMov).Length > 0 Then
            Alert("EL TICKET YA FUE AGREGADO", TipoMensaje.Alerta, "")
        Else
            ' Sin IVA con la regla de la factura: el IVA del renglón lo calcula ArticuloTicket.
            Dim IVA As Decimal = CDec(factFacturas.ArticuloTicket(ofacFacturas.Movimiento, TasaIVA()).TotalIVA)
            Dim dt As DataTable = Tickets
            With ofacFacturas.Movimiento
                ' The values follow the column order. The net amount is Monto - IVA, and the net
                ' price is that amount over Volumen, rounded to 4 places. For example, Monto 116,
                ' IVA 16 and Volumen 5 give 100 and 20.0000.
                dt.Rows.Add(NumMov, .Volumen, .Producto.Trim(), .Precio, .Monto, Math.Round((.Monto - IVA) / .Volumen, 4), .Monto - IVA)
            End With
            ' The table is assigned back to ViewState, and the inputs are cleared for the next
            ' ticket.
            Tickets = dt
            txtNumMov.Text = ""
            txtCodigoTicket.Text = ""
            CargarTickets()
        End If
        ofacFacturas.Dispose()
        upFactura.Update()
    End Sub

    ''' <summary>La tasa del IVA que se traslada (impuesto tipo 1 que se suma).</summary>
    Protected Function TasaIVA() As Decimal
        ' The rate comes from the first tax row with type 1 and application type 1. When there is
        ' no such row the rate is 0.
        Dim dt As DataTable = FiltraParametros(GlobalDTImpuestos(EstacionActual.BaseDatos), "TipoImpuesto = 1 AND TipoAplicacionImpuesto = 1", "", Nothing)
        If dt.Rows.Count > 0 Then
            Return CDec(dt.Rows(0)("Tasa"))
        End If
        Return 0
    End Function

    ''' <summary>Muestra los tickets agregados, sus folios y los totales.</summary>
    Protected Sub CargarTickets()
        DatosFactura.DataSource = Tickets
        DatosFactura.DataBind()

        Dim Folios As New List(Of String)
        Dim SubTotal As Decimal = 0
        Dim Total As Decimal = 0
        ' Folios, net subtotal and gross total are rebuilt from every row on each call, so they
        ' always match the table.
        For Each dr As DataRow In Tickets.Rows
            Folios.Add(dr("NumMov").ToString())
            SubTotal += CDec(dr("MontoDesglosado"))
            Total += CDec(dr("Monto"))
        Next
        lblFoliosAgregados.Text = "FOLIOS AGREGADOS: " + String.Join(", ", Folios)
        lblFoliosAgregados.Visible = Tickets.Rows.Count > 0
        lblSubTotalF.Text = FormatCurrency(SubTotal, 2)
        ' IVA is shown as gross minus net, which is the sum of each ticket's IVA. For example,
        ' tickets of 116 and 58 with nets 100 and 50 show 24.
        lblIVAF.Text = FormatCurrency(Total - SubTotal, 2)
        lblTotalF.Text = FormatCurrency(Total, 2)
        ' An invoice can be made only once at least one ticket has been added.
        btnRealizarFactura.Enabled = Tickets.Rows.Count > 0
    End Sub

    ' Paso 3: la factura.
    Protected Sub CambioFormaPago()
        ' The match is on the displayed text, trimmed and in upper case. Every other method shows
        ' the account number field.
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
        upFactura.Update()
    End Sub

    Protected Sub btnRealizarFactura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRealizarFactura.Click
        Dim Folios As New List(Of String)
        Dim DescripcionTicket As String = ""
        Dim Total As Decimal = 0
        ' Folios, description and total are rebuilt from the ticket table at the moment the
        ' invoice is made.
        For Each dr As DataRow In Tickets.Rows
            Folios.Add(dr("NumMov").ToString())
            ' Each ticket adds a space, volume, product, price in parentheses and amount to one
            ' long description.
            DescripcionTicket = DescripcionTicket + " " + dr("Volumen").ToString() + " de " + dr("Descripcion").ToString() + " (" + dr("Precio").ToString() + ")  " + FormatCurrency(dr("Monto"), 2)
            Total += CDec(dr("Monto"))
        Next
        ' This value was set by CargarEmpresa. The invoice uses whichever company was loaded last.
        Dim NumEmpresa As Integer = CInt(ViewState("NumEmpresa"))
        Dim EnviarCorreo As Integer = IIf(chkEnviarCorreo.Checked, 1, 0)

        ' La empresa esporádica guarda su forma de pago y su cuenta.
        If hdnTipoEmpresa.Value = 3 Then
            ' The chosen method and account become the company's defaults, so CargarEmpresa
            ' preselects them next time.
            Dim ofacEmpresa As New factEmpresas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
            ofacEmpresa.UpdateEmpresaTipoPago(NumEmpresa, CInt(ddFormaPago.SelectedItem.Value), txtNumCtaPago.Text)
            ofacEmpresa.Dispose()
        End If

        Dim ofacFacturas As New factFacturas(EstacionActual.BaseDatosActual, EstacionActual.ServidorSQL)
        ' Folios go comma-joined without spaces, unlike the ", " used for display.
        If ofacFacturas.RealizarFactura(NumSerieINTERNET, String.Join(",", Folios), NumEmpresa, UsuarioActual.NumUsuario, Total, CInt(ddFormaPago.SelectedItem.Value), txtNumCtaPago.Text, DescripcionTicket, EnviarCorreo) Then
            ' The answer to this transaction is awaited, counting from now.
            Dim Respuesta As String = ofacFacturas.EsperarRespuesta(ofacFacturas.NumTransaccion, Now)
            ' An answer beginning with "00" is success, and the rest is the file name. Any other
            ' prefix means the rest is the error text shown in the alert.
            If Left(Respuesta, 2) = "00" Then
                Dim mFactura As factFacturas.factFactura = ofacFacturas.BuscarFacturaE(ofacFacturas.NumTransaccion)
                Dim NombreArchivo As String = Respuesta.Trim().Substring(2)
                ' The folder is the emission year followed by the two-digit month, so month 7
                ' becomes "07".
                Dim Carpeta As String = mFactura.Fecha_Emision.Year.ToString() + mFactura.Fecha_Emision.Month.ToString().PadLeft(2, "0"c)
                lblFactura0.Text = mFactura.SerieE + " " + mFactura.NumFacturaE.ToString()
                lblArchivo.Text = NombreArchivo
                lblArchivoPDF.Text = Ruta(EstacionActual.ConfiguracionFE.DirectorioPDF, Carpeta, NombreArchivo + ".pdf")
                lblArchivoPDF0.Text = NombreArchivo + ".pdf"
                lblArchivoXML.Text = Ruta(EstacionActual.ConfiguracionFE.DirectorioXML, Carpeta, NombreArchivo + ".xml")
                lblArchivoXML0.Text = NombreArchivo + ".xml"
                ' The download buttons appear only for files that already exist at the built
                ' paths.
                btnPDF.Visible = System.IO.File.Exists(lblArchivoPDF.Text)
                btnXML.Visible = System.IO.File.Exists(lblArchivoXML.Text)
                pnlTicket.Visible = False
                pnlFacturaRealizada.Visible = True
                upFactura.Update()
                upFacturaRealizada.Update()
            Else
                Alert(Respuesta.Trim().Substring(2).Trim(), TipoMensaje.Error, "")
            End If
        Else
            Alert("Error al registrar la Factura", TipoMensaje.Error, "")
        End If
        ofacFacturas.Dispose()
    End Sub

    ''' <summary>El archivo de la factura en su directorio (con \ en la base de datos) y su carpeta yyyyMM.</summary>
    Protected Function Ruta(ByVal Directorio As String, ByVal Carpeta As String, ByVal Archivo As String) As String
        ' The stored directory is trimmed, and its backslashes are turned into the platform
        ' separator. It is then joined with the month folder and the file name.
        Return System.IO.Path.Combine(Directorio.Trim().Replace("\"c, System.IO.Path.DirectorySeparatorChar), Carpeta, Archivo)
    End Function

    Protected Sub btnPDF_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles btnPDF.Click
        EnviarArchivo(lblArchivoPDF.Text, lblArchivoPDF0.Text, "application/pdf")
    End Sub

    Protected Sub btnXML_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles btnXML.Click
        EnviarArchivo(lblArchivoXML.Text, lblArchivoXML0.Text, "text/xml")
    End Sub

    Protected Sub EnviarArchivo(ByVal Archivo As String, ByVal Nombre As String, ByVal Tipo As String)
        ' The response is cleared first, so only the file's bytes are sent. The attachment header
        ' makes the browser download the file under the given name.
        Response.Clear()
        Response.ContentType = Tipo
        Response.AddHeader("Content-Disposition", "attachment; filename=" + Nombre)
        Response.BinaryWrite(System.IO.File.ReadAllBytes(Archivo))
        ' Response.End stops the page so no page markup is added after the file.
        Response.End()
    End Sub

    Protected Sub btnNuevaFactura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaFactura.Click
        ' Redirecting starts a fresh page, which drops the ViewState holding the tickets and the
        ' company.
        Response.Redirect("/facturas/autofactura.aspx")
    End Sub

    Protected Sub btnReiniciar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReiniciar.Click
        ' This does the same as the new-invoice button: all captured data is discarded.
        Response.Redirect("/facturas/autofactura.aspx")
    End Sub

End Class
