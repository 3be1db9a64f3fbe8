Imports System.IO

''' <summary>El portal público: consulta de facturas, el área de las empresas y la entrada del personal.</summary>
<Collection("Sitio")>
Public Class PortalTests

    ''' <summary>El destino de __doPostBack del LinkButton Id.</summary>
    Private Shared Function Enlace(ByVal Html As String, ByVal Id As String) As String
        Return Text.RegularExpressions.Regex.Match(Html, "__doPostBack\((?:&#39;|')([^&']*\$" & Id & ")").Groups(1).Value
    End Function

    ''' <summary>Deja el PDF y el XML de una factura donde los deja el servicio de facturación
    ''' electrónica y devuelve el contenido del PDF.</summary>
    Private Shared Function DejarArchivos(ByVal SerieE As String, ByVal Folio As Integer, ByVal RFC As String) As Byte()
        Dim Nombre As String = String.Format("SPA010101AB1_S{0}_{1}_{2}", SerieE, Folio.ToString().PadLeft(8, "0"c), RFC.Replace("&", "Y"))
        Dim Pdf As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 " & Nombre)
        For Each Tipo As String In {"pdf", "xml"}
            Dim Carpeta As String = Path.Combine(Sitio.Carpeta, "fe", Tipo, "202611")
            Directory.CreateDirectory(Carpeta)
            File.WriteAllBytes(Path.Combine(Carpeta, Nombre & "." & Tipo), If(Tipo = "pdf", Pdf, Text.Encoding.UTF8.GetBytes("<Comprobante Folio=""" & Folio & """/>")))
        Next
        Return Pdf
    End Function

    ''' <summary>Da de alta una empresa con factEmpresas, como el alta por Internet.</summary>
    Private Shared Function NuevaEmpresa(ByVal RFC As String, ByVal Codigo As String) As Integer
        Using Empresas As New factEmpresas(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Empresas.AddEmpresa("EMPRESA " & RFC, RFC.Substring(0, 6), "CALLE 1", "CENTRO", 14, "GUADALAJARA", 44100, "", "", RFC, 3, 1, "", 0, "", Codigo))
        End Using
        Return CInt(Sitio.Ejecutar("SELECT NumEmpresa FROM TEmpresas WHERE RFC = @p0", RFC))
    End Function

    <Fact>
    Public Sub ConsultaDeFacturaEncuentraYDescargaSusArchivos()
        Dim Pdf As Byte() = DejarArchivos("A", 123, "XAXX010101AB1")
        Dim N As New Navegador()
        N.Abrir("default.aspx")
        Assert.EndsWith("/facturas/default.aspx", N.Url.AbsolutePath)

        N.Enviar(Campos("txtRFC", "XAXX010101AB1", "ddSerieE", "A", "txtNumFacturaE", "123"), "btnConsultar")
        Assert.Contains("Factura: A123", N.Html)
        N.Enviar(Campos(), "btnPDF")
        Assert.Equal(Pdf, N.Bytes)
        N.Enviar(Campos(), "btnXML")
        Assert.Contains("<Comprobante Folio=""123""/>", Text.Encoding.UTF8.GetString(N.Bytes))

        N.Enviar(Campos(), "btnBorrarCampos")
        Assert.DoesNotContain("XAXX010101AB1", N.Html)
        Assert.DoesNotContain("btnPDF", N.Html)
    End Sub

    <Fact>
    Public Sub ConsultaConRFCMalFormadoLaDetieneElValidador()
        Dim N As New Navegador()
        N.Abrir("default.aspx")
        N.Enviar(Campos("txtRFC", "12AB", "txtNumFacturaE", "1"), "btnConsultar")
        Assert.Matches("id=""[^""]*RegularExpressionValidator1""[^>]*>ERROR<", N.Html)
        Assert.Contains("NO SE ENCONTRO LA FACTURA", N.Html)
    End Sub

    <Fact>
    Public Sub EmpresaEntraVeSusFacturasYCambiaSuCodigo()
        Dim RFC As String = "EMP" & Now.ToString("yyMMdd") & "E01"
        Dim NumEmpresa As Integer = NuevaEmpresa(RFC, RFC)
        Sitio.Ejecutar("INSERT INTO TFacturas (NumFactura, NumSerie, NumEmpresa, Concepto, Monto, SerieE, NumFacturaE) VALUES (900, 1, @p0, '10 de MAGNA', 225, 'A', 900)", NumEmpresa)
        Dim Pdf As Byte() = DejarArchivos("A", 900, RFC)

        Dim N As New Navegador()
        N.Abrir("default.aspx")
        N.Enviar(Campos("txtRFC", RFC, "txtCodAccesoRemLogin", "otro"), "btnLogin")
        Assert.Contains("Usuario y/o Contrase", N.Html)

        ' El código de omisión (el RFC) entra y sugiere cambiarlo.
        N.Enviar(Campos("txtRFC", RFC, "txtCodAccesoRemLogin", RFC), "btnLogin")
        Assert.EndsWith("listado_facturas_empresa.aspx", N.Url.AbsolutePath)
        Assert.Contains("LE SUGERIMOS QUE CAMBIE SU CONTRASE", N.Html)
        Assert.Contains("10 de MAGNA", N.Html)
        Dim BotonPdf As String = Text.RegularExpressions.Regex.Match(N.Html, "name=""([^""]*DatosFacturas[^""]*btnPDF)""").Groups(1).Value
        N.Enviar(Campos(), BotonPdf)
        Assert.Equal(Pdf, N.Bytes)

        N.Enviar(Campos(), Evento:=Enlace(N.Html, "btnCambiarContraseña"))
        Assert.Contains("txtContraseñaConfirmar", N.Html)
        Assert.Contains(RFC, N.Html)
        N.Enviar(Campos("txtContaseñaNueva", "nueva1", "txtContraseñaConfirmar", "nueva2"), "btnCambiarContraseña")
        Assert.Contains("CONTRASEÑAS NO SON IGUALES", N.Html)
        N.Enviar(Campos("txtContaseñaNueva", "nueva1", "txtContraseñaConfirmar", "nueva1"), "btnCambiarContraseña")
        Assert.Contains("CAMBIADA CORRECTAMENTE", N.Html)
        Assert.DoesNotContain("LE SUGERIMOS", N.Html)

        N.Enviar(Campos(), Evento:=Enlace(N.Html, "btnSalir"))
        Assert.EndsWith("default.aspx", N.Url.AbsolutePath)
        N.Enviar(Campos("txtRFC", RFC, "txtCodAccesoRemLogin", RFC), "btnLogin")
        Assert.Contains("Usuario y/o Contrase", N.Html)
        N.Enviar(Campos("txtRFC", RFC, "txtCodAccesoRemLogin", "nueva1"), "btnLogin")
        Assert.EndsWith("listado_facturas_empresa.aspx", N.Url.AbsolutePath)

        ' Un código en blanco no se guarda; uno con espacios se guarda sin ellos, como lo compara la entrada.
        N.Enviar(Campos(), Evento:=Enlace(N.Html, "btnCambiarContraseña"))
        N.Enviar(Campos("txtContaseñaNueva", " ", "txtContraseñaConfirmar", " "), "btnCambiarContraseña")
        Assert.Contains("NO PUEDE ESTAR VACIA", N.Html)
        N.Enviar(Campos("txtContaseñaNueva", " nueva3", "txtContraseñaConfirmar", "nueva3"), "btnCambiarContraseña")
        Assert.Equal("nueva3", CStr(Sitio.Ejecutar("SELECT CodAccesoRem FROM TEmpresas WHERE NumEmpresa = @p0", NumEmpresa)))
    End Sub

    <Fact>
    Public Sub PersonalEntraConSuClaveYNoConOtra()
        Sitio.Ejecutar("INSERT INTO TUsuarios (NumUsuario, Usuario, Password) VALUES (7, 'cajero', 'clave7')")
        Dim N As New Navegador()
        N.Abrir("login.aspx")
        N.Enviar(Campos("txtUsuario", "cajero", "txtContraseña", "mala"), "btnEntrar")
        Assert.Contains("Usuario y/o Contrase", N.Html)
        N.Enviar(Campos("txtUsuario", "cajero", "txtContraseña", "clave7"), "btnEntrar")
        Assert.EndsWith("default.aspx", N.Url.AbsolutePath)
        N.Abrir("inicio.aspx")
        Assert.Contains("listar_solo_facturas.aspx", N.Html)
    End Sub

End Class
