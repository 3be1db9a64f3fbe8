Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' La autofacturación de tickets: autofactura.aspx (el cliente entra sin usuario, como lo deja
''' login.aspx) y el servicio factWS.asmx (FacturaTicket por SOAP).
''' </summary>
<Collection("Sitio")>
Public Class AutofacturaTests

    Private Shared Sub Empresa(ByVal RazonSocial As String, ByVal RFC As String)
        Sitio.Ejecutar("INSERT INTO TEmpresas (RazonSocial, Siglas, Direccion, Colonia, Estado, Ciudad, RFC, TipoEmpresa, EstadoOper, Email) " &
                       "VALUES (@p0, 'AUT', 'CALLE 9', 'CENTRO', 14, 'ZAPOPAN', @p1, 3, 1, 'cliente@correo.mx')", RazonSocial, RFC)
    End Sub

    ''' <summary>Un ticket sin facturar de Volumen litros del producto Producto a Precio (con impuestos).</summary>
    Private Shared Sub Ticket(ByVal NumMov As Integer, ByVal Codigo As Integer, ByVal Producto As String, ByVal Volumen As Decimal, ByVal Precio As Decimal)
        Sitio.Ejecutar("DELETE FROM TMovimientos WHERE NumMov = @p0", NumMov)
        Sitio.Ejecutar("INSERT INTO TMovimientos (NumMov, CodigoTicket, Producto, Volumen, Precio, Monto) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                       NumMov, Codigo, Producto, Volumen, Precio, Volumen * Precio)
    End Sub

    ''' <summary>Abre autofactura.aspx y da el RFC.</summary>
    Private Shared Function Abrir(ByVal RFC As String) As Navegador
        Dim N As New Navegador()
        N.Abrir("autofactura.aspx")
        N.Enviar(Campos("txtRFC", RFC), "btnValidarRFC")
        Return N
    End Function

    Private Shared Function Agregar(ByVal N As Navegador, ByVal NumMov As Integer, ByVal Codigo As Integer) As String
        N.Enviar(Campos("txtNumMov", NumMov.ToString(), "txtCodigoTicket", Codigo.ToString()), "btnAgregarTicket")
        Dim Alerta As Match = Regex.Match(N.Html, "alert\('([^']*)'\)")
        Return If(Alerta.Success, Alerta.Groups(1).Value, "")
    End Function

    Private Shared Function Soap(ByVal RFC As String, ByVal NumMov As Integer, ByVal Codigo As Integer) As String
        Dim Sobre As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<FacturaTicket xmlns=""http://tempuri.org/""><RFC>" & RFC & "</RFC><NumMov>" & NumMov & "</NumMov><Codigo>" & Codigo & "</Codigo>" &
            "<TipoPago>EFECTIVO</TipoPago><Usuario></Usuario><Pass></Pass></FacturaTicket></soap:Body></soap:Envelope>"
        Using Cliente As New WebClient()
            Cliente.Headers("Content-Type") = "text/xml; charset=utf-8"
            Cliente.Headers("SOAPAction") = """http://tempuri.org/FacturaTicket"""
            Return Cliente.UploadString(Sitio.Base & "factWS.asmx", Sobre)
        End Using
    End Function

    Private Shared Function Elemento(ByVal Xml As String, ByVal Nombre As String) As String
        Return Regex.Match(Xml, "<" & Nombre & ">([^<]*)</" & Nombre & ">").Groups(1).Value
    End Function

    <Fact>
    Public Sub ClienteConocidoFacturaDosTicketsYDescargaElPdf()
        Empresa("AUTOFACTURA UNO SA", "AUT010101AA1")
        Ticket(8101, 4321, "1", 20, 22.5D)
        Ticket(8102, 8765, "2", 10, 24.2D)

        Dim N As Navegador = Abrir("AUT010101AA1")
        Assert.Contains("AUTOFACTURA UNO SA", N.Html)
        Assert.Equal("", Agregar(N, 8101, 4321))
        Assert.Equal("", Agregar(N, 8102, 8765))
        Assert.Contains("FOLIOS AGREGADOS: 8101, 8102", N.Html)
        Assert.Contains("$692.00", N.Html)
        ' El IVA mostrado es el de la factura: sin el IEPS de los tickets en su base.
        Dim IVA As String = Regex.Match(N.Html, "id=""[^""]*lblIVAF""[^>]*>([^<]*)<").Groups(1).Value

        N.Enviar(Campos(), "btnRealizarFactura")
        Assert.Contains("SU FACTURA ES LA", N.Html)
        Dim NumFactura As Integer = CInt(Sitio.Ejecutar("SELECT NumFactura FROM TMovimientos WHERE NumMov = 8101"))
        Assert.Equal(NumFactura, CInt(Sitio.Ejecutar("SELECT NumFactura FROM TMovimientos WHERE NumMov = 8102")))
        Assert.Equal(692D, CDec(Sitio.Ejecutar("SELECT Monto FROM TFacturas WHERE NumFactura = @p0 AND NumSerie = 2", NumFactura)))
        Assert.Equal(2, CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TArticulosFactura WHERE NumFactura = @p0 AND NumSerie = 2", NumFactura)))
        Assert.Equal(Math.Round(CDec(Sitio.Ejecutar("SELECT SUM(TotalIVA) FROM TArticulosFactura WHERE NumFactura = @p0 AND NumSerie = 2", NumFactura)), 2), CDec(IVA.TrimStart("$"c)))

        N.Enviar(Campos(), "btnPDF")
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(N.Bytes, 0, 4))
        Assert.Contains(".pdf", N.ContentDisposition)
    End Sub

    <Fact>
    Public Sub RfcNuevoDaDeAltaLaEmpresaYPasaALosTickets()
        Sitio.Ejecutar("DELETE FROM TEmpresas WHERE RFC = 'NUE010101AA1'")
        Dim N As Navegador = Abrir("NUE010101AA1")
        Assert.Contains("NO SE ENCONTRO CLIENTE CON ESE RFC", N.Html)

        N.Enviar(Campos(), Evento:="ctl00$ContentPlaceHolder1$btnAltaEmpresa")
        N.Enviar(Campos("CRazonSocial", "NUEVA AUTOFACTURA SA", "CDireccion", "AV 5", "CColonia", "CENTRO", "CCiudad", "ZAPOPAN",
                        "CEstado", "14", "CCodigoPostal", "45000", "CEmail", "nueva@correo.mx"), "btnDatosCorrectosContinuar")
        Assert.Contains("btnDatosIncorrectosModificar", N.Html)
        Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TEmpresas WHERE RFC = 'NUE010101AA1'")))

        N.Enviar(Campos(), "btnDatosCorrectosContinuar")
        Assert.Contains("NUEVA AUTOFACTURA SA", N.Html)
        Assert.Contains("txtNumMov", N.Html)
        Assert.Equal(3, CInt(Sitio.Ejecutar("SELECT TipoEmpresa FROM TEmpresas WHERE RFC = 'NUE010101AA1' AND CodigoPostal = 45000 AND Estado = 14")))

        ' Su primer código de acceso es el RFC: con él entra a sus facturas, y sin código no.
        Dim Empresa As New Navegador()
        Empresa.Abrir("default.aspx")
        Empresa.Enviar(Campos("txtRFC", "NUE010101AA1", "txtCodAccesoRemLogin", ""), "btnLogin")
        Assert.Contains("Usuario y/o Contrase", Empresa.Html)
        Empresa.Enviar(Campos("txtRFC", "NUE010101AA1", "txtCodAccesoRemLogin", "NUE010101AA1"), "btnLogin")
        Assert.EndsWith("listado_facturas_empresa.aspx", Empresa.Url.AbsolutePath)
        Assert.Contains("LE SUGERIMOS QUE CAMBIE SU CONTRASE", Empresa.Html)
    End Sub

    <Fact>
    Public Sub FacturaTicketPorSoapDevuelveFolioYArchivos()
        Empresa("AUTOFACTURA SOAP SA", "SOA010101AA1")
        Ticket(8301, 1357, "3", 5, 24.8D)

        Dim Respuesta As String = Soap("SOA010101AA1", 8301, 1357)

        Assert.Equal("true", Elemento(Respuesta, "Estatus"))
        Assert.Equal("I", Elemento(Respuesta, "Serie"))
        Assert.Equal(CInt(Elemento(Respuesta, "Folio")), CInt(Sitio.Ejecutar("SELECT F.NumFacturaE FROM TFacturas F INNER JOIN TMovimientos M ON M.NumFactura = F.NumFactura AND M.NumSerie = F.NumSerie WHERE M.NumMov = 8301")))
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(Convert.FromBase64String(Elemento(Respuesta, "PDF")), 0, 4))
        Assert.Contains("Comprobante", Text.Encoding.UTF8.GetString(Convert.FromBase64String(Elemento(Respuesta, "XML"))))
    End Sub

    <Fact>
    Public Sub FacturaTicketDevuelveLosArchivosTalCualConEñeEnElNombre()
        Empresa("PEÑA NUÑEZ LUIS", "PENL010101AA1")
        Ticket(8601, 5050, "1", 10, 22.5D)

        Dim Respuesta As String = Soap("PENL010101AA1", 8601, 5050)

        Dim Nombre As String = CStr(Sitio.Ejecutar("SELECT F.NombreArchivo FROM TFacturas F INNER JOIN TMovimientos M ON M.NumFactura = F.NumFactura AND M.NumSerie = F.NumSerie WHERE M.NumMov = 8601"))
        For Each Campo In {({"PDF", "pdf"}), ({"XML", "xml"}), ({"PDFstring", "pdf"}), ({"XMLstring", "xml"})}
            Dim Archivo As String = IO.Path.Combine(Sitio.Carpeta, "fe", Campo(1), Now.ToString("yyyyMM"), Nombre & "." & Campo(1))
            Assert.Equal(IO.File.ReadAllBytes(Archivo), Convert.FromBase64String(Elemento(Respuesta, Campo(0))))
        Next
    End Sub

    <Fact>
    Public Sub LaPaginaEligeEntreVariasEmpresasYRechazaLosTicketsQueNoProceden()
        Empresa("AUTOFACTURA VARIAS A SA", "VAR010101AA1")
        Empresa("AUTOFACTURA VARIAS B SA", "VAR010101AA1")
        Ticket(8401, 1111, "1", 10, 22.5D)
        Ticket(8402, 2222, "1", 10, 22.5D)
        Sitio.Ejecutar("UPDATE TMovimientos SET NumFactura = 99, NumSerie = 2 WHERE NumMov = 8402")

        Dim N As Navegador = Abrir("VAR010101AA1")
        Dim Elegir = Regex.Matches(N.Html, "name=""([^""]*DatosEmpresa\$[^""]*)""").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToList()
        Assert.Equal(2, Elegir.Count)
        N.Enviar(Campos(), Elegir(1))
        Assert.Contains("AUTOFACTURA VARIAS B SA", N.Html)

        Assert.Equal("CODIGO DEL TICKET INCORRECTO", Agregar(N, 8401, 9999))
        Assert.Equal("NO SE ENCONTRO EL TICKET", Agregar(N, 8499, 1111))
        Assert.Equal("NO SE ENCONTRO EL TICKET EL TICKET YA FUE FACTURADO", Agregar(N, 8402, 2222))
        Assert.Equal("", Agregar(N, 8401, 1111))
        Assert.Equal("EL TICKET YA FUE AGREGADO", Agregar(N, 8401, 1111))
        Assert.Contains("FOLIOS AGREGADOS: 8401<", N.Html)
    End Sub

    <Fact>
    Public Sub FacturaTicketRechazaTicketCodigoRfcYSerieNoConfigurada()
        Empresa("AUTOFACTURA RECHAZOS SA", "REC010101AA1")
        Ticket(8501, 2468, "1", 10, 22.5D)

        Assert.Equal("NO SE ENCONTRO", Elemento(Soap("REC010101AA1", 8599, 2468), "Respuesta"))
        Assert.Equal("CODIGO DEL TICKET INCORRECTO", Elemento(Soap("REC010101AA1", 8501, 1), "Respuesta"))
        Assert.Equal("RFC NO EXISTE EN LA GASOLINERA", Elemento(Soap("XXX010101XX1", 8501, 2468), "Respuesta"))
        Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT NumFactura FROM TMovimientos WHERE NumMov = 8501")))

        ' Sin la serie de Internet (factVariables.NumSerieINTERNET = 0, como en este proceso) no factura.
        Dim SinSerie As WS_Facturacion.FacturaWS = New WS_Facturacion().FacturaTicket("REC010101AA1", 8501, 2468, "EFECTIVO", "", "")
        Assert.False(SinSerie.Estatus)
        Assert.Equal("NO SE A CONFIGURADO LA SERIE ELECTRONICA DE AUTOFACTURACION", SinSerie.Respuesta)
    End Sub

End Class
