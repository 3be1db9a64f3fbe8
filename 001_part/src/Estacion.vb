''' <summary>
''' Datos de la estación y de la base de datos con que se trabaja.
''' </summary>
<Serializable()>
Public Class Estacion

    Property NumEs() As Integer
    Property RazonSocial() As String
    Property Siglas() As String
    Property Ciudad() As String
    Property Estado() As String
    Property Telefono() As String
    Property Fax() As String
    Property RFC() As String

    Property ServidorSQL() As String
    Property BaseDatos() As String
    Property BaseDatosC() As String
    Property BaseDatosActual() As String

    Property ConfiguracionFE() As ConfiguracionFE

End Class

''' <summary>
''' Configuración de la facturación electrónica de la estación.
''' </summary>
<Serializable()>
Public Class ConfiguracionFE

    Property NumSerieElectronicaInternet() As Integer
    Property DirectorioPDF() As String
    Property DirectorioXML() As String
    Property PermitirFacturacionInternet() As Boolean
    Property PermitirFacturacionLocalSinLoguearse() As Boolean

End Class
