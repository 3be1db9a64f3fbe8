Imports System.IO

''' <summary>Las clases de datos contra el SQL Server de prueba: empresas y los errores de SQL.</summary>
<Collection("Sitio")>
Public Class DatosTests

    <Fact>
    Public Sub EmpresasSeDanDeAltaSeBuscanYSeActualizan()
        Dim RFC As String = "DAT" & Now.ToString("yyMMdd") & "D01"
        Using Empresas As New factEmpresas(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Empresas.AddEmpresa("DATOS Y MAS SA", "DATOS", "CALLE 2", "CENTRO", 14, "ZAPOPAN", 45100, "3311", "", RFC, 0, 1, "", 0, "d@x.mx", "c1"))
            Assert.Equal(RFC, Empresas.DtResultados.Rows(0)("RFC"))
            Dim NumEmpresa As Integer = CInt(Empresas.DtResultados.Rows(0)("NumEmpresa"))

            Assert.True(Empresas.GetEmpresas(-1, "-1", RFC, True))
            Assert.Equal(NumEmpresa, Empresas.NumEmpresa)
            Assert.Equal("ESPORADICO", Empresas.TipoEmpresaDesc)

            Assert.True(Empresas.UpdateEmpresa(NumEmpresa, "DATOS Y MAS SA DE CV", "DATOS", "CALLE 3", "CENTRO", 15, "TOLUCA", 50000, "", "", RFC, 0, 1, "", 0, "e@x.mx", "c2"))
            Assert.Equal("MEXICO", Empresas.DtResultados.Rows(0)("Estado"))
            Assert.True(Empresas.UpdateEmpresaTipoPago(NumEmpresa, 3, "1234"))
            Assert.True(Empresas.GetEmpresas(NumEmpresa, "-1", "-1", True))
            Assert.Equal("DATOS Y MAS SA DE CV", Empresas.RazonSocial)
            Assert.Equal(3, Empresas.TipoPagoDefault)
            Assert.Equal("1234", Empresas.NumCtaPagoDefault)

            Assert.True(Empresas.VerificarRFCExistente(RFC, 0))
            Assert.Equal(1, Empresas.NumEmpresa)

            Dim Siglas As String = Empresas.GenerarSiglasNoExistentes()
            Assert.Matches("^[0-9]{6}$", Siglas)
            Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT Count(*) FROM TEmpresas WHERE Siglas = @p0", Siglas)))
        End Using
    End Sub

    <Fact>
    Public Sub UnErrorDeSQLLlegaAOnError()
        File.Delete(ArchivoErrores)
        Using Empresas As New factEmpresas(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.False(Empresas.AddEmpresa(Nothing, "NULO", "", "", 14, "", 0, "", "", "NUL010101AAA", 0, 1, "", 0, "", ""))
        End Using
        Assert.Contains("Ocurrió un error al Ingresar la Empresa.", File.ReadAllText(ArchivoErrores))
    End Sub

End Class
