''' <summary>
''' Página base del sitio: la estación, el usuario y la empresa de la sesión, las tablas que se
''' cargan al arrancar la aplicación, y los mensajes al usuario.
''' </summary>
Public Class factPaginas
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property EstacionActual() As Estacion
        Get
            Return CType(Session("Estacion"), Estacion)
        End Get
    End Property

    Public ReadOnly Property UsuarioActual() As Usuario
        Get
            Return CType(Session("Usuario"), Usuario)
        End Get
    End Property

    Public ReadOnly Property EmpresaActual() As Empresa
        Get
            Return CType(Session("Empresa"), Empresa)
        End Get
    End Property

    Public ReadOnly Property GlobalDTSeries() As DataTable
        Get
            Return CType(Application("GlobalDTSeries"), DataTable)
        End Get
    End Property

    Public ReadOnly Property GlobalDTFormasPago() As DataTable
        Get
            Return CType(Application("GlobalDTFormasPago"), DataTable)
        End Get
    End Property

    ''' <summary>Los impuestos de la base de datos BD.</summary>
    Public ReadOnly Property GlobalDTImpuestos(ByVal BD As String) As DataTable
        Get
            Return FiltraParametros(CType(Application("GlobalDTImpuestos"), DataTable), String.Format("BD = '{0}'", BD), "", Nothing)
        End Get
    End Property

    ' Una sesión nueva (al salir, o al vencer) no tiene estación: login.aspx la pone y regresa.
    Protected Overrides Sub OnPreInit(ByVal e As EventArgs)
        If Session("Estacion") Is Nothing Then
            Response.Redirect(System.Web.Security.FormsAuthentication.LoginUrl & "?ReturnUrl=" & Server.UrlEncode(Request.Path))
        End If
        MyBase.OnPreInit(e)
    End Sub

    Public Sub Alert(ByVal Mensaje As String, ByVal Tipo As TipoMensaje, ByVal UrlDestino As String)
        modVariables.Alert(Me, Mensaje, Tipo, UrlDestino)
    End Sub

    ''' <summary>Registra el error y se lo muestra al usuario.</summary>
    Public Overloads Sub OnError(ByVal Origen As Object, ByVal Mensaje As String, ByVal ex As Exception, ByVal Info As String)
        modVariables.OnError(Origen, Mensaje, ex, Info)
        Alert(Mensaje, TipoMensaje.Error, "")
    End Sub

End Class
