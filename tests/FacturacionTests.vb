Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' La factura especial (facturaespecial.aspx), las notas de crédito (nota_credito.aspx) y las
''' respuestas del servicio de facturación electrónica.
''' </summary>
<Collection("Sitio")>
Public Class FacturacionTests

    ''' <summary>Entra como personal de la estación.</summary>
    Private Shared Function Entrar() As Navegador
        Sitio.Ejecutar("DELETE FROM TUsuarios WHERE NumUsuario = 60")
        Sitio.Ejecutar("INSERT INTO TUsuarios (NumUsuario, Usuario, Password, Activo) VALUES (60, 'factu', 'factu60', 1)")
        Dim N As New Navegador()
        N.Abrir("login.aspx")
        N.Enviar(Campos("txtUsuario", "factu", "txtContraseña", "factu60"), "btnEntrar")
        Return N
    End Function

    Private Shared Function Empresa(ByVal RazonSocial As String, ByVal RFC As String, ByVal TipoEmpresa As Integer) As Integer
        Sitio.Ejecutar("INSERT INTO TEmpresas (RazonSocial, Siglas, Direccion, Colonia, Estado, Ciudad, RFC, TipoEmpresa, EstadoOper, Email) " &
                       "VALUES (@p0, 'CLI', 'CALLE 2', 'CENTRO', 14, 'ZAPOPAN', @p1, @p2, 1, 'cliente@correo.mx')", RazonSocial, RFC, TipoEmpresa)
        Return CInt(Sitio.Ejecutar("SELECT MAX(NumEmpresa) FROM TEmpresas WHERE RFC = @p0", RFC))
    End Function

    ' La serie NCT (62) de las facturas de las notas de crédito.
    Private Shared Sub SerieNCT()
        If CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TSeries WHERE NumSerie = 62")) = 0 Then Serie(62, "NCT", 1)
    End Sub

    Private Shared Sub Serie(ByVal NumSerie As Integer, ByVal Descripcion As String, ByVal Siguiente As Integer)
        Sitio.Ejecutar("DELETE FROM TSeries WHERE NumSerie = @p0", NumSerie)
        Sitio.Ejecutar("INSERT INTO TSeries (NumSerie, Descripcion, NumFacturaSerie) VALUES (@p0, @p1, @p2)", NumSerie, Descripcion, Siguiente)
    End Sub

    ''' <summary>Una factura electrónica de 10 litros a 11.60 (116 con IVA) en la serie NCT (62).</summary>
    Private Shared Sub Factura(ByVal NumFactura As Integer, ByVal NumFacturaE As Integer, ByVal NumEmpresa As Integer, ByVal TipoFactura As Integer,
                               Optional ByVal Cancelada As Boolean = False, Optional ByVal MontoPagado As Decimal = 0, Optional ByVal MontoGeneradoNC As Decimal = 0)
        Sitio.Ejecutar("INSERT INTO TFacturas (NumFactura, NumSerie, NumEmpresa, Fecha_Emision, Concepto, Monto, IVA, MontoPagado, Adeudo, MontoGeneradoNC, Cancelada, TipoFactura, SerieE, NumFacturaE) " &
                       "VALUES (@p0, 62, @p1, @p2, '10 de MAGNA', 116, 16, @p3, @p4, @p5, @p6, @p7, 'NCT', @p8)",
                       NumFactura, NumEmpresa, Now, MontoPagado, 116 - MontoPagado, MontoGeneradoNC, Cancelada, TipoFactura, NumFacturaE)
        Sitio.Ejecutar("INSERT INTO TArticulosFactura (NumFactura, NumSerie, Renglon, Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA) " &
                       "VALUES (@p0, 62, 1, 10, 'MAGNA', 11.6, 116, 0, 0, 16)", NumFactura)
    End Sub

    ''' <summary>Una nota de crédito electrónica NC de 20 de la factura NumFactura (serie 62).</summary>
    Private Shared Sub NotaCredito(ByVal NumNotaCredito As Integer, ByVal NumFactura As Integer, ByVal NumEmpresa As Integer, ByVal Aplicada As Boolean)
        Sitio.Ejecutar("INSERT INTO TNotasCredito (NumNotaCredito, NumSerieNC, NumEmpresa, Fecha_Emision, Concepto, Monto, IVA, Porcentaje, NumFacturaPadre, NumSeriePadre, " &
                       "NumFacturaAplicada, NumSerieAplicada, Aplicada, SerieE, NumNotaCreditoE, NombreArchivo) " &
                       "VALUES (@p0, 1, @p1, @p2, 'NC', 20, 16, 0, @p3, 62, @p4, @p5, @p6, 'NC', @p0, @p7)",
                       NumNotaCredito, NumEmpresa, Now, NumFactura, If(Aplicada, NumFactura, 0), If(Aplicada, 62, 0), Aplicada, "NC_" & NumNotaCredito)
        Sitio.Ejecutar("INSERT INTO TArticulosNotaCredito (NumNotaCredito, NumSerieNC, Renglon, Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA) " &
                       "VALUES (@p0, 1, 1, 1.72, 'MAGNA', 11.6, 20, 0, 0, 2.76)", NumNotaCredito)
    End Sub

    Private Shared Function Archivo(ByVal Directorio As String, ByVal Nombre As String) As String
        Return Path.Combine(Sitio.Carpeta, "fe", Directorio, Now.ToString("yyyyMM"), Nombre)
    End Function

    ''' <summary>El nombre completo del último control cuyo nombre termina en Corto.</summary>
    Private Shared Function Control(ByVal N As Navegador, ByVal Corto As String, Optional ByVal Indice As Integer = -1) As String
        Dim Nombres = Regex.Matches(N.Html, "name=""([^""]*\$" & Corto & ")""").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToList()
        Return Nombres(If(Indice < 0, Nombres.Count - 1, Indice))
    End Function

    Private Shared Function Texto(ByVal N As Navegador) As String
        Return Regex.Replace(Regex.Replace(N.Html, "<[^>]+>", " "), "\s+", " ")
    End Function

    <Fact>
    Public Sub FacturaEspecialConRenglonesEImpuestosSeTimbra()
        Serie(61, "FE", 5)
        Empresa("CLIENTE UNICO SA", "FEU010101AB1", 1)
        Empresa("CLIENTE DOBLE UNO", "FEV010101AB2", 3)
        Empresa("CLIENTE DOBLE DOS", "FEV010101AB2", 3)
        Dim N As Navegador = Entrar()
        ' La lista de facturas deja elegida la serie con que se factura.
        N.Abrir("mantenimiento_facturas/listar_solo_facturas.aspx?FacturaInicial=1&FacturaFinal=1&NumSerie=61")

        N.Abrir("facturaespecial.aspx")
        N.Enviar(Campos("txtRFC", "FEN010101AB3"), "btnValidarRFC")
        Assert.Contains("NO SE ENCONTRO CLIENTE CON ESE RFC", N.Html)
        N.Enviar(Campos("txtRFC", "FEV010101AB2"), "btnValidarRFC")
        Assert.Contains("CLIENTE DOBLE UNO", N.Html)
        Assert.Contains("CLIENTE DOBLE DOS", N.Html)

        N.Abrir("facturaespecial.aspx")
        N.Enviar(Campos("txtRFC", "FEU010101AB1"), "btnValidarRFC")
        Assert.Contains("CLIENTE UNICO SA", N.Html)
        Assert.Contains("IVA 16%", N.Html)
        N.Enviar(Campos(Control(N, "ChkAgregar", 0), "on", Control(N, "ChkAgregar", 1), "on"), "btnAplicarImpuestos")
        For Each Renglon In {({"1", "10"}), ({"ACE", "2"})}
            N.Enviar(Campos("txtDescripcion", Renglon(0)), Evento:=Control(N, "txtDescripcion"))
            N.Enviar(Campos("txtCantidad", Renglon(1)), "BtnAgrega")
        Next
        Assert.Contains("$258.62", N.Html)
        N.Enviar(Campos(Control(N, "ChkEliminar", 1), "on"), "btnEliminar")
        Assert.DoesNotContain("$258.62", N.Html)
        ' 10 de MAGNA a 22.50 con IVA (IEPS 0.40 dentro): base 190.52, IVA 30.48, 225 con IVA; menos la
        ' retención del 4% (7.62), total 217.38.
        Assert.Contains("$30.48", N.Html)
        Assert.Contains("$225.00", N.Html)
        Assert.Contains("$217.38", N.Html)

        N.Enviar(Campos("ddFormaPago", "3"), "btnRealizarFactura")
        Const Nombre As String = "SPA010101AB1_SFE_00000005_FEU010101AB1"
        Assert.Contains("Resultado=0", N.Url.Query)
        Assert.Contains("NombreArchivo=" & Nombre & ".pdf", N.Html)
        Assert.StartsWith("%PDF", File.ReadAllText(Archivo("pdf", Nombre & ".pdf")))
        Assert.Contains("Folio=""5""", File.ReadAllText(Archivo("xml", Nombre & ".xml")))
        Assert.Equal(6, CInt(Sitio.Ejecutar("SELECT NumFacturaSerie FROM TSeries WHERE NumSerie = 61")))
        Assert.Equal(217.38D, Math.Round(CDec(Sitio.Ejecutar("SELECT Adeudo FROM TFacturas WHERE NumSerie = 61 AND NumFacturaE = 5 AND TipoFactura = 2")), 2))

        ' El XML cuadra: ValorUnitario × Cantidad = Importe, SubTotal la suma de los importes (con el IEPS),
        ' y SubTotal + IVA - retención = Total.
        Dim Documento As New Xml.XmlDocument()
        Documento.Load(Archivo("xml", Nombre & ".xml"))
        Dim Valor = Function(Nodo As Xml.XmlNode, Atributo As String) Decimal.Parse(Nodo.Attributes(Atributo).Value, Globalization.CultureInfo.InvariantCulture)
        Dim Conceptos = Documento.SelectNodes("//*[local-name()='Concepto']").Cast(Of Xml.XmlNode)().ToList()
        Dim Impuestos As Xml.XmlNode = Documento.SelectSingleNode("//*[local-name()='Impuestos']")
        For Each Concepto In Conceptos
            Assert.Equal(Valor(Concepto, "Importe"), Math.Round(Valor(Concepto, "ValorUnitario") * Valor(Concepto, "Cantidad"), 2))
        Next
        Assert.Equal(Conceptos.Sum(Function(c) Valor(c, "Importe")), Valor(Documento.DocumentElement, "SubTotal"))
        Assert.Equal({194.52D, 30.48D, 7.62D, 217.38D}, {Valor(Documento.DocumentElement, "SubTotal"), Valor(Impuestos, "TotalImpuestosTrasladados"),
                                                       Valor(Impuestos, "TotalImpuestosRetenidos"), Valor(Documento.DocumentElement, "Total")})

        ' La ventana que abre la página muestra el PDF.
        N.Abrir(Regex.Match(N.Html, "window.open\('([^']*)'").Groups(1).Value)
        Assert.Equal(200, N.Estado)
        Assert.Contains("/FE-PDF/", N.Html)
        N.Abrir("/FE-PDF/" & Now.ToString("yyyyMM") & "/" & Nombre & ".pdf")
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(N.Bytes, 0, 4))
    End Sub

    <Fact>
    Public Sub FacturaEspecialNoAgregaUnRenglonSinCantidad()
        Serie(63, "FZ", 1)
        Empresa("CLIENTE CERO SA", "FEZ010101AB1", 1)
        Dim N As Navegador = Entrar()
        N.Abrir("mantenimiento_facturas/listar_solo_facturas.aspx?FacturaInicial=1&FacturaFinal=1&NumSerie=63")
        N.Abrir("facturaespecial.aspx")
        N.Enviar(Campos("txtRFC", "FEZ010101AB1"), "btnValidarRFC")
        N.Enviar(Campos(Control(N, "ChkAgregar", 0), "on"), "btnAplicarImpuestos")
        For Each Cantidad In {"", "10"}
            N.Enviar(Campos("txtDescripcion", "1"), Evento:=Control(N, "txtDescripcion"))
            N.Enviar(Campos("txtCantidad", Cantidad), "BtnAgrega")
        Next
        Assert.Contains("$225.00", N.Html)
        N.Enviar(Campos("ddFormaPago", "3"), "btnRealizarFactura")
        Assert.Contains("Resultado=0", N.Url.Query)
        Assert.Equal(1, CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TArticulosFactura WHERE NumSerie = 63")))
    End Sub

    <Fact>
    Public Sub NotaCreditoPorPorcentajeAplicadaALaMismaFactura()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE CREDITO SA", "NCU010101AB1", 1)
        Factura(1, 7, NumEmpresa, 2)
        Dim N As Navegador = Entrar()
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumFacturaE", "7", "ddSerieE", "NCT"), "btnBuscarFactura")
        N.Enviar(Campos("rbTipo", "1", "txtRazonAplicar", "25"), "btnReCalcular")
        Assert.Contains("Nota de Credito por 25% de la Factura NCT7", N.Html)
        N.Enviar(Campos("chkAplicarEstaFactura", "on"), "btnRealizarNotaCredito")

        Assert.Contains("Resultado=0", N.Url.Query)
        Dim Nombre As String = Regex.Match(N.Url.Query, "NombreArchivoFacturaElectronica=([^&]*)\.pdf").Groups(1).Value
        Assert.Matches("^SPA010101AB1_SNC_\d{8}_NCU010101AB1$", Nombre)
        Assert.True(File.Exists(Archivo("pdf", Nombre & ".pdf")))
        ' El 25% de 116.
        Assert.Equal(29D, Math.Round(CDec(Sitio.Ejecutar("SELECT Monto FROM TNotasCredito WHERE NumFacturaPadre = 1 AND NumSeriePadre = 62 AND NombreArchivo = @p0", Nombre)), 2))
        Assert.Equal(87D, Math.Round(CDec(Sitio.Ejecutar("SELECT Adeudo FROM TFacturas WHERE NumFactura = 1 AND NumSerie = 62")), 2))
    End Sub

    <Fact>
    Public Sub NotaCreditoExistenteSeAplicaAUnaFactura()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE APLICA SA", "NCA010101AB1", 1)
        Factura(2, 8, NumEmpresa, 2)
        NotaCredito(900, 2, NumEmpresa, False)
        Dim N As Navegador = Entrar()
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumFacturaEAplicar", "8", "ddSerieEAplicar", "NCT", "txtNumNotaCreditoE", "900"), "btnBuscarFacturaAplicar")
        Assert.Contains("NC900", N.Html)
        N.Enviar(Campos(), "btnAplicarNotaCredito")

        Assert.Equal(2, CInt(Sitio.Ejecutar("SELECT NumFacturaAplicada FROM TNotasCredito WHERE NumNotaCredito = 900 AND Aplicada = 1")))
        Assert.Equal(96D, Math.Round(CDec(Sitio.Ejecutar("SELECT Adeudo FROM TFacturas WHERE NumFactura = 2 AND NumSerie = 62")), 2))
    End Sub

    <Fact>
    Public Sub NotaCreditoAplicadaSeCancelaYDevuelveElAdeudo()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE CANCELA SA", "NCC010101AB1", 1)
        Factura(3, 9, NumEmpresa, 2, MontoPagado:=20, MontoGeneradoNC:=20)
        NotaCredito(910, 3, NumEmpresa, True)
        Dim N As Navegador = Entrar()
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumNotaCreditoECancelar", "910"), "btnBuscarNotaCredito")
        Assert.Contains("NC910", N.Html)
        Assert.Contains("NCT9", N.Html)
        N.Enviar(Campos(), "btnCancelarNotaCredito")

        Assert.Contains("Resultado=0", N.Url.Query)
        Assert.True(CBool(Sitio.Ejecutar("SELECT Cancelada FROM TNotasCredito WHERE NumNotaCredito = 910")))
        Assert.Equal(116D, Math.Round(CDec(Sitio.Ejecutar("SELECT Adeudo FROM TFacturas WHERE NumFactura = 3 AND NumSerie = 62")), 2))
        Assert.Equal(0D, Math.Round(CDec(Sitio.Ejecutar("SELECT MontoPagado FROM TFacturas WHERE NumFactura = 3 AND NumSerie = 62")), 2))
        Assert.Equal(0D, Math.Round(CDec(Sitio.Ejecutar("SELECT MontoGeneradoNC FROM TFacturas WHERE NumFactura = 3 AND NumSerie = 62")), 2))
    End Sub

    <Fact>
    Public Sub NotaCreditoSinAplicarSeCancelaUnaSolaVezSinTocarLoPagado()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE SIN APLICAR SA", "NCS010101AB1", 1)
        Factura(4, 10, NumEmpresa, 2, MontoPagado:=50, MontoGeneradoNC:=20)
        NotaCredito(920, 4, NumEmpresa, False)
        Dim N As Navegador = Entrar()
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumNotaCreditoECancelar", "920"), "btnBuscarNotaCredito")
        ' La misma nota abierta en otra ventana.
        Dim OtraVentana As String = N.Html
        N.Enviar(Campos(), "btnCancelarNotaCredito")

        Assert.Contains("Resultado=0", N.Url.Query)
        Assert.Equal(50D, Math.Round(CDec(Sitio.Ejecutar("SELECT MontoPagado FROM TFacturas WHERE NumFactura = 4 AND NumSerie = 62")), 2))
        Assert.Equal(0D, Math.Round(CDec(Sitio.Ejecutar("SELECT MontoGeneradoNC FROM TFacturas WHERE NumFactura = 4 AND NumSerie = 62")), 2))

        ' Cancelarla otra vez se niega sin volver a restarla.
        N.Html = OtraVentana
        N.Enviar(Campos(), "btnCancelarNotaCredito")
        Assert.Contains("LA NOTA DE CREDITO YA ESTA CANCELADA", N.Html)
        Assert.Equal(0D, Math.Round(CDec(Sitio.Ejecutar("SELECT MontoGeneradoNC FROM TFacturas WHERE NumFactura = 4 AND NumSerie = 62")), 2))
    End Sub

    <Fact>
    Public Sub NotaCreditoSeNiegaPorFacturaOMonto()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE NIEGA SA", "NCN010101AB1", 1)
        Factura(11, 0, NumEmpresa, 2)
        Factura(12, 21, NumEmpresa, 2, Cancelada:=True)
        Factura(13, 22, NumEmpresa, 1)
        Factura(14, 23, NumEmpresa, 2, MontoPagado:=100)
        Factura(15, 24, NumEmpresa, 2, MontoGeneradoNC:=100)
        Dim N As Navegador = Entrar()
        N.Abrir("nota_credito.aspx")
        For Each Caso In {({"99", "FACTURA NO ENCONTRADA"}), ({"0", "LA FACTURA NO ES ELECTORNICA"}),
                          ({"21", "LA FACTURA ESTA CANCELADA"}), ({"22", "LA FACTURA NO ES DE CREDITO"})}
            N.Enviar(Campos("txtNumFacturaE", Caso(0), "ddSerieE", "NCT"), "btnBuscarFactura")
            Assert.Contains(Caso(1), N.Html)
        Next

        ' 25% (29) aplicado a una factura que debe 16.
        N.Enviar(Campos("txtNumFacturaE", "23", "ddSerieE", "NCT"), "btnBuscarFactura")
        N.Enviar(Campos("rbTipo", "1", "txtRazonAplicar", "25"), "btnReCalcular")
        N.Enviar(Campos("chkAplicarEstaFactura", "on"), "btnRealizarNotaCredito")
        Assert.Contains("NO PUEDE APLICAR LA NOTA DE CREDITO A ESTA MISMA FACTURA", N.Html)

        ' 20 sobre una factura a la que le quedan 16 por notas de crédito.
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumFacturaE", "24", "ddSerieE", "NCT"), "btnBuscarFactura")
        N.Enviar(Campos("rbTipo", "2", "txtRazonAplicar", "20"), "btnReCalcular")
        N.Enviar(Campos(), "btnRealizarNotaCredito")
        Assert.Contains("SUPERARAN LAS NOTAS DE CREDITO EL TOTAL DE LA FACTURA", N.Html)
        Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TNotasCredito WHERE NumSeriePadre = 62 AND NumFacturaPadre IN (14, 15)")))
    End Sub

    <Fact>
    Public Sub ServicioContestaConElErrorYAplicarNiegaMasQueElAdeudo()
        SerieNCT()
        Dim NumEmpresa As Integer = Empresa("CLIENTE RFC MALO", "MAL-RFC", 1)
        Factura(31, 31, NumEmpresa, 2, MontoPagado:=100)
        Dim N As Navegador = Entrar()
        ' El servicio no acepta el RFC: la página abre la ventana de mensajes con su error.
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumFacturaE", "31", "ddSerieE", "NCT"), "btnBuscarFactura")
        N.Enviar(Campos("rbTipo", "2", "txtRazonAplicar", "10"), "btnReCalcular")
        N.Enviar(Campos(), "btnRealizarNotaCredito")
        Assert.Contains("Resultado=1", N.Url.Query)
        Assert.Matches("mensajes\.asp\?[^']*MAL-RFC", N.Html)

        ' Una nota de crédito de 20 no se aplica a una factura que debe 16.
        NotaCredito(931, 31, NumEmpresa, False)
        N.Abrir("nota_credito.aspx")
        N.Enviar(Campos("txtNumFacturaEAplicar", "31", "ddSerieEAplicar", "NCT", "txtNumNotaCreditoE", "931"), "btnBuscarFacturaAplicar")
        N.Enviar(Campos(), "btnAplicarNotaCredito")
        Assert.Contains("EL ADEUDO ES MENOR", N.Html)
        Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT COUNT(*) FROM TNotasCredito WHERE NumNotaCredito = 931 AND Aplicada = 1")))
    End Sub

End Class
