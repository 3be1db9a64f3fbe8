''' <summary>
''' Valores globales de la aplicación: credenciales de la base de datos y datos de la estación
''' que se leen al arrancar.
''' </summary>
Public Module factVariables

    ' Usuario y contraseña con que se sustituyen @USUARIO y @PASSWORD en la cadena de conexión.
    Public UserBD As String = System.Configuration.ConfigurationManager.AppSettings("UserBD")
    Public PassBD As String = System.Configuration.ConfigurationManager.AppSettings("PassBD")

    Public NumEs As Integer
    ' Serie electrónica con la que se factura por Internet (0 = no configurada).
    Public NumSerieINTERNET As Integer

End Module
