Imports System.IO

''' <summary>Las clases de datos contra el SQL Server de prueba: empresas, los catálogos que se leen
''' al arrancar y los errores de SQL.</summary>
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
            Assert.Equal("1", Empresas.RFCValido)
            Assert.Equal("ESPORADICO", Empresas.TipoEmpresaDesc)
            Assert.True(Empresas.GetEmpresas(-1, "-1", RFC, False))
            Assert.Equal(0, Empresas.DtResultados.Rows.Count)
            Assert.True(Empresas.GetEmpresas(-1, "Y MAS", "-1", True))
            Assert.Contains(Empresas.DtResultados.Rows.Cast(Of DataRow), Function(r) CInt(r("NumEmpresa")) = NumEmpresa)

            Assert.True(Empresas.UpdateEmpresa(NumEmpresa, "DATOS Y MAS SA DE CV", "DATOS", "CALLE 3", "CENTRO", 15, "TOLUCA", 50000, "", "", RFC, 0, 1, "", 0, "e@x.mx", "c2"))
            Assert.Equal("MEXICO", Empresas.DtResultados.Rows(0)("Estado"))
            Assert.True(Empresas.UpdateEmpresaTipoPago(NumEmpresa, 3, "1234"))
            Assert.True(Empresas.GetEmpresas(NumEmpresa, "-1", "-1", True))
            Assert.Equal("DATOS Y MAS SA DE CV", Empresas.RazonSocial)
            Assert.Equal(3, Empresas.TipoPagoDefault)
            Assert.Equal("1234", Empresas.NumCtaPagoDefault)

            Assert.True(Empresas.VerificarRFCExistente(RFC, 0))
            Assert.Equal(1, Empresas.NumEmpresa)
            Assert.True(Empresas.VerificarRFCExistente(RFC, NumEmpresa))
            Assert.Equal(0, Empresas.NumEmpresa)

            Dim Siglas As String = Empresas.GenerarSiglasNoExistentes()
            Assert.Matches("^[0-9]{6}$", Siglas)
            Assert.Equal(0, CInt(Sitio.Ejecutar("SELECT Count(*) FROM TEmpresas WHERE Siglas = @p0", Siglas)))
        End Using
    End Sub

    <Fact>
    Public Sub LosLectoresDelArranqueLeenLaEstacionYLosCatalogos()
        Using Estaciones As New factEstacion(Sitio.BaseDatos, Sitio.ServidorSQL)
            Dim Estacion As Estacion = Estaciones.GetEstacion()
            Assert.Equal("SERVICIO LAS PALMAS SA DE CV", Estacion.RazonSocial)
            Assert.Equal(2, Estacion.ConfiguracionFE.NumSerieElectronicaInternet)
            Assert.True(Path.IsPathRooted(Estacion.ConfiguracionFE.DirectorioPDF))
        End Using
        Using Series As New factSeries(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Series.GetSeriesFact(-1, "A"))
            Assert.Equal("FACTURAS", Series.DtResultados.Rows.Cast(Of DataRow).Single()("BD"))
        End Using
        Using Impuestos As New factImpuestos(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Impuestos.GetImpuestos(-1, -1, 2))
            Assert.Equal("RETENCION IVA 4%", Impuestos.DtResultados.Rows.Cast(Of DataRow).Single()("Descripcion"))
        End Using
        Using Facturas As New factFacturas(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Facturas.GetFormasPago("-1"))
            Assert.Equal("EFECTIVO", Facturas.DtResultados.Rows(0)("Descripcion"))
        End Using
        Using Estados As New factEstados(Sitio.BaseDatos, Sitio.ServidorSQL)
            Assert.True(Estados.GetEstados())
            Assert.Equal("AGUASCALIENTES", Estados.DtResultados.Rows(0)("Descripcion"))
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
