<Serializable()>
Public Class Usuario

    Property NumUsuario() As Integer

End Class
