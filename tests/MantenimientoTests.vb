Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Net

''' <summary>
''' Mantenimiento a facturas (mantenimiento_facturas/): la búsqueda de empresas y de un rango de
''' facturas, las facturas de una empresa y las de un rango, con sus descargas.
''' </summary>
<Collection("Sitio")>
Public Class MantenimientoTests

    Private Const Empresas As String = "mantenimiento_facturas/listar_empresas_mantenimiento_facturas.aspx"
    Private Const Fecha As String = "2024-03-15"
    Private Const Carpeta As String = "202403"

    ''' <summary>Entra al sitio como personal de la estación, por la página de entrada.</summary>
    Private Shared Function Entrar(ByVal Ruta As String) As Navegador
        Sitio.Ejecutar("DELETE FROM TUsuarios WHERE NumUsuario = 70")
        Sitio.Ejecutar("INSERT INTO TUsuarios (NumUsuario, Usuario, Password, Activo) VALUES (70, 'mant', 'mant70', 1)")
        Dim N As New Navegador()
        N.Abrir(Ruta)
        Assert.Contains("login.aspx", N.Url.ToString())
        N.Enviar(New Dictionary(Of String, String) From {{"txtUsuario", "mant"}, {"txtContraseña", "mant70"}}, "btnEntrar")
        Return N
    End Function

    Private Shared Function Empresa(ByVal RazonSocial As String, ByVal TipoEmpresa As Integer, ByVal EstadoOper As Integer) As Integer
        Sitio.Ejecutar("INSERT INTO TEmpresas (RazonSocial, Siglas, Estado, RFC, TipoEmpresa, EstadoOper) VALUES (@p0, @p1, 14, 'XAXX010101000', @p2, @p3)",
                       RazonSocial, RazonSocial.Substring(0, Math.Min(20, RazonSocial.Length)), TipoEmpresa, EstadoOper)
        Return CInt(Sitio.Ejecutar("SELECT Max(NumEmpresa) FROM TEmpresas WHERE RazonSocial = @p0", RazonSocial))
    End Function

    ''' <summary>Una serie nueva para la prueba, con su siguiente folio.</summary>
    Private Shared Sub Serie(ByVal NumSerie As Integer, ByVal Siguiente As Integer)
        Sitio.Ejecutar("DELETE FROM TSeries WHERE NumSerie = @p0", NumSerie)
        Sitio.Ejecutar("INSERT INTO TSeries (NumSerie, Descripcion, NumFacturaSerie) VALUES (@p0, @p1, @p2)", NumSerie, "M" & NumSerie, Siguiente)
    End Sub

    Private Shared Sub Factura(ByVal NumFactura As Integer, ByVal NumSerie As Integer, ByVal NumEmpresa As Integer, ByVal NombreArchivo As String, Optional ByVal Cancelada As Boolean = False, Optional ByVal Enviada As Boolean = False)
        Sitio.Ejecutar("INSERT INTO TFacturas (NumFactura, NumSerie, NumEmpresa, Fecha_Emision, Concepto, Monto, Adeudo, Cancelada, SerieElectronica, VerificadaCFD, VerificadaCCFD, EnviadoPorCorreo, NombreArchivo, SerieE, NumFacturaE) " &
                       "VALUES (@p0, @p1, @p2, @p3, @p4, 116, 0, @p5, 1, 1, 1, @p6, @p7, 'E', @p0)",
                       NumFactura, NumSerie, NumEmpresa, Date.Parse(Fecha), "CONCEPTO " & NumFactura, Cancelada, Enviada, NombreArchivo)
    End Sub

    ''' <summary>El PDF y el XML (con Addenda) de una factura, donde el servicio los deja.</summary>
    Private Shared Sub Archivos(ByVal NombreArchivo As String)
        Directory.CreateDirectory(Path.Combine(Sitio.Carpeta, "fe", "pdf", Carpeta))
        Directory.CreateDirectory(Path.Combine(Sitio.Carpeta, "fe", "xml", Carpeta))
        File.WriteAllText(Path.Combine(Sitio.Carpeta, "fe", "pdf", Carpeta, NombreArchivo & ".pdf"), "%PDF-1.4 " & NombreArchivo)
        File.WriteAllText(Path.Combine(Sitio.Carpeta, "fe", "xml", Carpeta, NombreArchivo & ".xml"),
                          "<?xml version=""1.0"" encoding=""utf-8""?><cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/3"" Folio=""1""><cfdi:Emisor /><cfdi:Addenda><Extra /></cfdi:Addenda></cfdi:Comprobante>")
    End Sub

    Private Shared Function Rango(ByVal Lista As String, ByVal NumSerie As Integer, ByVal Inicial As Integer, ByVal Final As Integer) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{Lista, NumSerie.ToString()}, {"txtFacturaInicial", Inicial.ToString()}, {"txtFacturaFinal", Final.ToString()}}
    End Function

    Private Shared ReadOnly Ninguno As New Dictionary(Of String, String)

    ''' <summary>Las filas de datos de la rejilla (las que llevan Marca), en orden.</summary>
    Private Shared Function Filas(ByVal Html As String, ByVal Rejilla As String, Optional ByVal Marca As String = "lblRefID") As List(Of String)
        Dim Tabla As String = Regex.Match(Html, "<table[^>]*id=""[^""]*" & Rejilla & """.*?</table>", RegexOptions.Singleline).Value
        Return Regex.Matches(Tabla, "<tr[^>]*>.*?</tr>", RegexOptions.Singleline).Cast(Of Match)().Select(Function(m) m.Value).Where(Function(f) f.Contains(Marca)).ToList()
    End Function

    ''' <summary>El archivo que se descargó.</summary>
    Private Shared Function Archivo(ByVal N As Navegador) As String
        Return Text.Encoding.UTF8.GetString(N.Bytes)
    End Function

    Private Shared Function Pagina(ByVal N As Navegador, ByVal Rejilla As String, ByVal Numero As Integer) As String
        Dim Destino As String = Regex.Match(WebUtility.HtmlDecode(N.Html), "__doPostBack\('([^']*" & Rejilla & ")','Page\$" & Numero & "'\)").Groups(1).Value
        Assert.NotEqual("", Destino)
        Return N.Enviar(Ninguno, "", Destino, "Page$" & Numero)
    End Function

    <Fact>
    Public Sub BuscarEmpresaElegirlaYBuscarUnRangoDeFacturas()
        Dim NumEmpresa As Integer = Empresa("MANTUNO TRANSPORTES SA", 1, 1)
        Serie(71, 3)
        Factura(1, 71, NumEmpresa, "")
        Dim N As Navegador = Entrar(Empresas)

        N.Enviar(New Dictionary(Of String, String) From {{"txtBusqueda", "MANTUNO"}}, "BtnBuscar")
        Assert.Single(Filas(N.Html, "gvEmpresas", "btnElegir"))
        N.Enviar(Ninguno, "btnElegir")
        Assert.EndsWith("mantenimiento_facturas/listar_facturas.aspx?NumEmpresa=" & NumEmpresa, N.Url.ToString())
        Assert.Contains("MANTUNO TRANSPORTES SA", N.Html)

        N.Abrir(Empresas)
        N.Enviar(Rango("ddSerie", 71, 1, 2), "BtnBuscarFactura")
        Assert.Contains("mantenimiento_facturas/listar_solo_facturas.aspx?FacturaInicial=1&FacturaFinal=2&NumSerie=71", N.Url.ToString())
        Assert.Contains("CONCEPTO 1", N.Html)
    End Sub

    <Fact>
    Public Sub BusquedaDeEmpresasGuardadaEsporadicosColoresYPaginas()
        Empresa("MANTDOS ROJA SUSPENDIDA", 1, 0)
        Empresa("MANTDOS ROJA BLOQUEADA", 1, 2)
        Empresa("MANTDOS ESPORADICA", 3, 1)
        For i As Integer = 1 To 4
            Empresa("MANTDOS ACTIVA " & i, 0, 1)
        Next
        Dim N As Navegador = Entrar(Empresas)

        N.Enviar(New Dictionary(Of String, String) From {{"txtBusqueda", "MANTDOS ROJA"}}, "BtnBuscar")
        Dim Rojas As List(Of String) = Filas(N.Html, "gvEmpresas", "btnElegir")
        Assert.Contains("background-color:Red;color:White", Rojas.Single(Function(f) f.Contains("SUSPENDIDA")))
        Assert.Contains("background-color:White;color:Red", Rojas.Single(Function(f) f.Contains("BLOQUEADA")))

        N.Enviar(New Dictionary(Of String, String) From {{"txtBusqueda", "MANTDOS ESPORADICA"}}, "BtnBuscar")
        Assert.Empty(Filas(N.Html, "gvEmpresas", "btnElegir"))
        N.Enviar(New Dictionary(Of String, String) From {{"chkEsporadicos", "on"}}, "BtnBuscar")
        Assert.Single(Filas(N.Html, "gvEmpresas", "btnElegir"))

        N.Enviar(New Dictionary(Of String, String) From {{"txtBusqueda", "MANTDOS"}, {"chkEsporadicos", Nothing}}, "BtnBuscar")
        Assert.Equal(5, Filas(N.Html, "gvEmpresas", "btnElegir").Count)
        Pagina(N, "gvEmpresas", 2)
        Assert.Single(Filas(N.Html, "gvEmpresas", "btnElegir"))
        Assert.DoesNotContain("ESPORADICA", N.Html)

        ' La búsqueda se guarda para la siguiente visita.
        N.Abrir(Empresas)
        Assert.Contains("value=""MANTDOS""", Regex.Match(N.Html, "<input[^>]*txtBusqueda[^>]*>").Value)
        Assert.Equal(5, Filas(N.Html, "gvEmpresas", "btnElegir").Count)
    End Sub

    <Fact>
    Public Sub UnRangoSinFacturasLoDice()
        Serie(72, 1)
        Dim N As Navegador = Entrar(Empresas)
        N.Enviar(Rango("ddSerie", 72, 1, 5), "BtnBuscarFactura")
        Assert.Contains(Empresas, N.Url.ToString())
        Assert.Contains("No se encontro ninguna factura", N.Html)
    End Sub

    <Fact>
    Public Sub FacturasDeUnaEmpresaConColoresYDescargas()
        Dim NumEmpresa As Integer = Empresa("MANTTRES COMBUSTIBLES", 1, 1)
        Dim Otra As Integer = Empresa("MANTTRES OTRA", 1, 1)
        Serie(73, 4)
        Factura(1, 73, NumEmpresa, "", Cancelada:=True)
        Factura(2, 73, Otra, "")
        Factura(3, 73, NumEmpresa, "SPA010101AB1_SM73_00000003_XAXX010101000", Enviada:=True)
        Archivos("SPA010101AB1_SM73_00000003_XAXX010101000")
        Dim N As Navegador = Entrar("mantenimiento_facturas/listar_facturas.aspx?NumEmpresa=" & NumEmpresa)
        Assert.Contains("MANTTRES COMBUSTIBLES", N.Html)

        N.Enviar(Rango("ddlNumSerie", 73, 1, 3), "BtnBuscarFactura")
        Dim Lista As List(Of String) = Filas(N.Html, "GvFacturas")
        Assert.Equal(2, Lista.Count)
        Assert.Contains("M73-3", Lista(0))
        Assert.Contains("/facturas/design/SobreRojo.gif", Lista(0))
        Assert.Contains("background-color:LightSteelBlue", Lista(0))
        Assert.Contains("M73-1", Lista(1))
        Assert.Contains("background-color:Red", Lista(1))

        N.Enviar(Ninguno, "ibPDF")
        Assert.Contains("SPA010101AB1_SM73_00000003_XAXX010101000.pdf", N.ContentDisposition)
        Assert.StartsWith("%PDF-1.4", Archivo(N))
        N.Enviar(Ninguno, "ibXML")
        Assert.Contains("SPA010101AB1_SM73_00000003_XAXX010101000.xml", N.ContentDisposition)
        Assert.Contains("Addenda", Archivo(N))
        N.Enviar(Ninguno, "ibXMLSinAddenda")
        Assert.Contains("SPA010101AB1_SM73_00000003_XAXX010101000SinAddenda.xml", N.ContentDisposition)
        Assert.Contains("cfdi:Emisor", Archivo(N))
        Assert.DoesNotContain("Addenda", Archivo(N))
        Assert.True(File.Exists(Path.Combine(Sitio.Carpeta, "fe", "xml", Carpeta, "SPA010101AB1_SM73_00000003_XAXX010101000SinAddenda.xml")))

        ' Un rango en la dirección sin serie abre la página.
        N.Abrir("mantenimiento_facturas/listar_facturas.aspx?FacturaInicial=1&FacturaFinal=3&NumEmpresa=" & NumEmpresa)
        Assert.Equal(200, N.Estado)
        Assert.Contains("MANTTRES COMBUSTIBLES", N.Html)
    End Sub

    <Fact>
    Public Sub FacturasDeUnaEmpresaPorPaginas()
        Dim NumEmpresa As Integer = Empresa("MANTCUATRO", 1, 1)
        Serie(74, 12)
        For i As Integer = 1 To 11
            Factura(i, 74, NumEmpresa, "")
        Next
        Dim N As Navegador = Entrar("mantenimiento_facturas/listar_facturas.aspx?NumEmpresa=" & NumEmpresa)
        N.Enviar(Rango("ddlNumSerie", 74, 1, 11), "BtnBuscarFactura")
        Assert.Contains("M74-11", Filas(N.Html, "GvFacturas")(0))
        Pagina(N, "GvFacturas", 2)
        Assert.Contains("M74-1<", Filas(N.Html, "GvFacturas")(0))
    End Sub

    <Fact>
    Public Sub FacturasDeUnRangoDesdeInicioConDescarga()
        Dim NumEmpresa As Integer = Empresa("MANTCINCO", 1, 1)
        Serie(75, 2)
        Factura(1, 75, NumEmpresa, "SPA010101AB1_SM75_00000001_XAXX010101000")
        Archivos("SPA010101AB1_SM75_00000001_XAXX010101000")
        Dim N As Navegador = Entrar("inicio.aspx")
        N.Abrir(Regex.Match(N.Html, "href=""([^""]*listar_solo_facturas.aspx)""").Groups(1).Value)
        Assert.Contains("listar_solo_facturas.aspx", N.Url.ToString())

        N.Enviar(Rango("ddlNumSerie", 75, 1, 1), "BtnBuscarFactura")
        Assert.Contains("MANTCINCO", Filas(N.Html, "GvFacturas").Single())
        N.Enviar(Ninguno, "ibXMLSinAddenda")
        Assert.Contains("SPA010101AB1_SM75_00000001_XAXX010101000SinAddenda.xml", N.ContentDisposition)
        Assert.DoesNotContain("Addenda", Archivo(N))

        ' Un rango en la dirección sin serie abre la página.
        N.Abrir("mantenimiento_facturas/listar_solo_facturas.aspx?FacturaInicial=1&FacturaFinal=1")
        Assert.Equal(200, N.Estado)
        Assert.Contains("GvFacturas", N.Html)
    End Sub

    ''' <summary>Un nombre de archivo que sale de los directorios de facturas no se envía.</summary>
    <Theory>
    <InlineData("mantenimiento_facturas/listar_facturas.aspx?NumEmpresa=", 76)>
    <InlineData("mantenimiento_facturas/listar_solo_facturas.aspx?NumEmpresa=", 77)>
    Public Sub UnaRutaFueraDeLosDirectoriosNoSeEnvia(ByVal Pagina As String, ByVal NumSerie As Integer)
        Dim NumEmpresa As Integer = Empresa("MANTSEIS " & NumSerie, 1, 1)
        Serie(NumSerie, 2)
        Factura(1, NumSerie, NumEmpresa, "..\..\..\secreto" & NumSerie)
        File.WriteAllText(Path.Combine(Sitio.Carpeta, "secreto" & NumSerie & ".pdf"), "secreto")
        File.WriteAllText(Path.Combine(Sitio.Carpeta, "secreto" & NumSerie & ".xml"), "<secreto />")
        Dim N As Navegador = Entrar(Pagina & NumEmpresa)
        N.Enviar(Rango("ddlNumSerie", NumSerie, 1, 1), "BtnBuscarFactura")
        For Each Boton As String In {"ibPDF", "ibXML"}
            N.Enviar(Ninguno, Boton)
            Assert.Equal("", N.ContentDisposition)
            Assert.DoesNotContain("secreto", N.Html)
            Assert.Contains("No se encontro la factura", N.Html)
        Next
    End Sub

End Class
