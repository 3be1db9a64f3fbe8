Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web.Security
Imports System.Web.SessionState
Imports System.Web.Mail
Imports System.Web
Imports TORRARIA.SAT
Imports TORRARIA.Clases
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

''' <summary>
''' Login page that lists the station's databases, works out whether the request comes from outside
''' the local network, and checks users against the chosen database. On first load Page_Load fills
''' the selector, stores a kiosk flag and the network flag, and for some return URLs calls Login
''' with fixed credentials, depending on the station's invoicing settings. Login validates through
''' factAcceso and stores the user and station in the session. On success it reloads the station
''' from the selected database before the forms-authentication redirect.
''' </summary>
Public Class login
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState


    Public Property EstacionActual() As Estacion
        Get
            ' The getter reads Application state, so all sessions share this station object.
            Return CType(Application.Item("Estacion"), Estacion)
        End Get
        Set(ByVal Value As Estacion)
            ViewState("EstacionActual") = Value
        End Set
    End Property
    Private Property PorInternet() As Boolean
        Get
            Return CType(ViewState("PorInternet"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            ViewState("PorInternet") = Value
        End Set
    End Property
    Protected Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then
            CargaSistemas()

            Session("Kiosco") = IIf(Request("Kiosco") = "1", 1, 0)

            Dim IpLocal As String = Request.ServerVariables("REMOTE_ADDR").Trim()
            If ((Not IpLocal.StartsWith("192.168.")) Or (IpLocal.Trim = "192.168.1.254")) Then
                ViewState("PorInternet") = True
            Else
                ViewState("PorInternet") = False
            End If
            lblMensaje.Text = String.Format("PorInternet:{0}, REMOTE_ADDR:{1}", PorInternet, Request.ServerVariables("REMOTE_ADDR"))
            If Request("ReturnUrl") IsNot Nothing Then
                Dim RT As String
                ' Only slashes are removed, so "/FacturasDefault.aspx" becomes
                ' "FACTURASDEFAULT.ASPX", while a value carrying a query string matches nothing.
                RT = Request("ReturnUrl").Trim().ToUpper().Replace("/", "")
                If RT = "FACTURAS" OrElse RT = "FACTURASDEFAULT.ASPX" Then
                    Login("0", "0")
                ElseIf RT = "FACTURASAUTOFACTURA.ASPX" Then
                    If ddSistema.SelectedValue.ToString().Trim().ToUpper() = "CENTRORADEC" Then
                        ddSistema.SelectedValue = "SELVOTO"
                    End If

                    ' PorInternet cannot be both True and False, so at most one of these two Login
                    ' calls runs.
                    If EstacionActual.ConfiguracionFE.PermitirFacturacionInternet And PorInternet Then
                        Login("0", "0")
                    End If

                    If EstacionActual.ConfiguracionFE.PermitirFacturacionLocalSinLoguearse And Not PorInternet Then
                        Login("0", "0")
                    End If

                End If
            End If

        End If
    End Sub

    Protected Sub CargaSistemas()
        ' Both inserts go to index 0, so BaseDatosC, when present, ends up first and becomes the
        ' default selection.
        ddSistema.Items.Insert(0, EstacionActual.BaseDatos.ToUpper().Trim)
        If EstacionActual.BaseDatosC IsNot Nothing AndAlso EstacionActual.BaseDatosC.Trim <> "" Then
            ddSistema.Items.Insert(0, EstacionActual.BaseDatosC.ToUpper().Trim)
        End If
        ' With one database the selector is hidden, but Login still reads its SelectedValue.
        If ddSistema.Items.Count = 1 Then
            lblSistema.Visible = False
            ddSistema.Visible = False
        End If
    End Sub

    Protected Sub btnEntrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEntrar.Click
        Login(txtUsuario.Text, txtContraseña.Text)
    End Sub

    Protected Sub Login(ByVal UUsuario As String, ByVal Contraseña As String)

        Session("defaultTab") = "0"

        Dim BaseDatosActual As String = ddSistema.SelectedValue.ToString()

        Dim Fac As New factAcceso(BaseDatosActual, EstacionActual.ServidorSQL)
        Dim oUsuario As Usuario = Nothing

        ' Finally disposes the accessor even when validation throws; the exception still
        ' propagates.
        Try
            oUsuario = Fac.ValidarUsuario(UUsuario, Contraseña)
        Finally
            Fac.Dispose()
        End Try
        ' This is set even when validation fails, which clears any earlier user in the session.
        Session("Usuario") = oUsuario
        Session("Estacion") = EstacionActual

        If oUsuario Is Nothing = False Then
            Dim fest As New factEstacion(BaseDatosActual, EstacionActual.ServidorSQL)
            Dim estacion As Estacion
            Try
                estacion = fest.GetEstacion()
                ' The station loaded from the database is given the shared station's connection
                ' settings, plus the database actually selected.
                estacion.BaseDatos = EstacionActual.BaseDatos
                estacion.BaseDatosC = EstacionActual.BaseDatosC
                estacion.BaseDatosActual = BaseDatosActual
                estacion.ServidorSQL = EstacionActual.ServidorSQL
            Finally
                fest.Dispose()
            End Try
            Session("Estacion") = estacion
            ' Every user is signed in under the same name "SIG" with a non-persistent cookie.
            FormsAuthentication.RedirectFromLoginPage("SIG", False)
        Else
            Alert(Me, "Usuario y/o Contraseña incorrectos.", TipoMensaje.Informacion, "")
        End If
    End Sub
End Class
