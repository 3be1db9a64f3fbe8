''' <summary>Las reglas de modVariables en que se apoyan las páginas.</summary>
Public Class ReglasTests

    <Fact>
    Public Sub FiltraParametrosFiltraYOrdenaSinTocarLaTabla()
        Dim Series As New DataTable()
        Series.Columns.Add("NumSerie", GetType(Integer))
        Series.Columns.Add("Descripcion", GetType(String))
        Series.Columns.Add("BD", GetType(String))
        Series.Rows.Add(1, "A", "FACTURAS")
        Series.Rows.Add(2, "B", "OTRA")
        Series.Rows.Add(3, "C", "FACTURAS")

        Dim Resultado As DataTable = FiltraParametros(Series, "BD = 'FACTURAS'", "NumSerie Desc", Nothing)

        Assert.Equal({"C", "A"}, Resultado.Rows.Cast(Of DataRow).Select(Function(r) r("Descripcion").ToString()).ToArray())
        Assert.Equal(3, Series.Rows.Count)
        Assert.Equal(0, FiltraParametros(Series, "BD = 'NINGUNA'", "", Nothing).Rows.Count)
    End Sub

    <Fact>
    Public Sub LasConversionesDanSuValorPorOmisionConTextoVacioOMalo()
        Assert.Equal(0, ToEntero(""))
        Assert.Equal(0, ToEntero("abc"))
        Assert.Equal(0, ToEntero(Nothing))
        Assert.Equal(42, ToEntero(" 42 "))

        Assert.Equal(0.0, ToDouble(""))
        Assert.Equal(1.0, ToDouble("x", 1))
        Assert.Equal(1234.5, ToDouble("1234.5", 1))

        Assert.Equal(Date.MinValue, ToDate(""))
        Assert.Equal(Date.MinValue, ToDate("31/02/2024"))
        Assert.Equal(New Date(2024, 3, 5), ToDate("05/03/2024").Date)
    End Sub

End Class
