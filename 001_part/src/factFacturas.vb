''' <summary>
''' Facturas, notas de crédito y tickets. Cada tema está en su propio archivo de la clase.
''' </summary>
Partial Public Class factFacturas
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    ''' <summary>Las formas de pago; "-1" no filtra.</summary>
    Function GetFormasPago(ByVal Descripcion As String) As Boolean
        DataAdapter("SELECT TipoPago, Descripcion, @BD as BD FROM TTipoPago " &
                    "WHERE (Descripcion = @Descripcion or @Descripcion = '-1') " &
                    "ORDER BY TipoPago")
        With objDA.SelectCommand.Parameters
            .Add("@Descripcion", SqlDbType.VarChar).Value = Descripcion
            .Add("@BD", SqlDbType.VarChar).Value = BD
        End With
        Return Llenar("Ocurrió un error al consultar las Formas de Pago.")
    End Function

End Class
