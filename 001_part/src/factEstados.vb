Public Class factEstados
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    Function GetEstados() As Boolean
        DataAdapter("SELECT Estado, Descripcion FROM TEstados ORDER BY Descripcion")
        Return Llenar("Ocurrió un error al consultar los Estados.")
    End Function

End Class
