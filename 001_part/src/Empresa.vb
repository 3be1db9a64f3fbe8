<Serializable()>
Public Class Empresa

    Property NumEmpresa() As Integer
    Property RazonSocial() As String
    Property RFC() As String

End Class
