Public Class factEstacion
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    ''' <summary>La estación y su configuración de facturación electrónica; Nothing si no está.</summary>
    Function GetEstacion() As Estacion
        DataAdapter("SELECT TOP 1 E.NumEs, E.RazonSocial, E.Siglas, E.Ciudad, E.Estado, E.Telefono, E.Fax, E.RFC, " &
                    "C.NumSerieElectronicaInternet, C.DirectorioPDF, C.DirectorioXML, C.PermitirFacturacionInternet, C.PermitirFacturacionLocalSinLoguearse " &
                    "FROM TEstacion E INNER JOIN TConfiguracionFE C ON C.NumEs = E.NumEs")
        If Not Llenar("Ocurrió un error al consultar la Estación.") OrElse Data.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim Fila As DataRow = Data.Rows(0)
        Dim oEstacion As New Estacion
        With oEstacion
            .NumEs = ToEntero(Fila("NumEs"))
            .RazonSocial = Fila("RazonSocial").ToString()
            .Siglas = Fila("Siglas").ToString()
            .Ciudad = Fila("Ciudad").ToString()
            .Estado = Fila("Estado").ToString()
            .Telefono = Fila("Telefono").ToString()
            .Fax = Fila("Fax").ToString()
            .RFC = Fila("RFC").ToString().Trim()
            .ConfiguracionFE = New ConfiguracionFE
            .ConfiguracionFE.NumSerieElectronicaInternet = ToEntero(Fila("NumSerieElectronicaInternet"))
            ' A relative directory is taken from the working directory of the site.
            .ConfiguracionFE.DirectorioPDF = IO.Path.GetFullPath(Fila("DirectorioPDF").ToString())
            .ConfiguracionFE.DirectorioXML = IO.Path.GetFullPath(Fila("DirectorioXML").ToString())
            .ConfiguracionFE.PermitirFacturacionInternet = CBool(Fila("PermitirFacturacionInternet"))
            .ConfiguracionFE.PermitirFacturacionLocalSinLoguearse = CBool(Fila("PermitirFacturacionLocalSinLoguearse"))
        End With
        Return oEstacion
    End Function

End Class
