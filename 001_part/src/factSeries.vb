Public Class factSeries
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    ''' <summary>Las series de facturas; -1 y "-1" no filtran.</summary>
    Function GetSeriesFact(ByVal NumSerie As Integer, ByVal Serie As String) As Boolean
        DataAdapter("SELECT NumSerie, Descripcion, NumFacturaSerie, " &
                    "Descripcion + ' (' + Cast(NumFacturaSerie as varchar(10)) + ')' as DescripcionNumFactura, @BD as BD " &
                    "FROM TSeries " &
                    "WHERE (NumSerie = @NumSerie or @NumSerie = -1) " &
                    "AND (Descripcion = @Serie or @Serie = '-1') " &
                    "ORDER BY NumSerie")
        With objDA.SelectCommand.Parameters
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
            .Add("@Serie", SqlDbType.VarChar).Value = Serie
            .Add("@BD", SqlDbType.VarChar).Value = BD
        End With
        Return Llenar("Ocurrió un error al consultar las Series.")
    End Function

End Class
