Imports System.Data
Imports System.Web.Security

Partial Public Class login
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Setup runs only on the first request; postbacks keep the dropdown contents and the
    ''' PorInternet flag in ViewState, so systems must be loaded before series, because CargaSeries
    ''' filters by the selected system.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Me.Page.IsPostBack Then
            CargaSistemas()
            CargaSeries()
            ' Kiosco is 1 only when the request value is exactly "1"; a missing or other value
            ' gives 0.
            Session("Kiosco") = IIf(Request("Kiosco") = "1", 1, 0)
            Dim temp As String = Request.ServerVariables("REMOTE_ADDR").Trim
            If (Not temp.StartsWith("192.168.")) Or (temp.Trim = "192.168.1.254") Then
                Me.ViewState("PorInternet") = True
            Else
                Me.ViewState("PorInternet") = False
            End If
            lblMensaje.Text = String.Format("PorInternet:{0}, REMOTE_ADDR:{1}", PorInternet, Request.ServerVariables("REMOTE_ADDR"))

            If Request("ReturnUrl") IsNot Nothing Then
                ' Derives the page name from ReturnUrl: uppercase, slashes removed, cut at the
                ' first "?". For example "/Facturas/AutoFactura.aspx?x=1" becomes
                ' "FACTURASAUTOFACTURA.ASPX?X=1", "?" sits at index 24, so the result is
                ' "FACTURASAUTOFACTURA.ASPX"; with no "?" the whole string is kept.
                Dim UrlPrincipal As String = Request("ReturnUrl").Trim.ToUpper.Replace("/", "").Substring(0, If(Request("ReturnUrl").Trim.ToUpper.Replace("/", "").IndexOf("?") > 0, Request("ReturnUrl").Trim.ToUpper.Replace("/", "").IndexOf("?"), Request("ReturnUrl").Trim.ToUpper.Replace("/", "").Length))
                If UrlPrincipal = "FACTURAS" OrElse UrlPrincipal = "FACTURASDEFAULT.ASPX" Then
                    ' Logs in with the fixed credentials "0"/"0" instead of the form fields.
                    Login("0", "0")
                ElseIf UrlPrincipal = "FACTURASAUTOFACTURA.ASPX" Then
                    ' The self-invoice page is switched from CENTRORADEC to SELVOTO, and the
                    ' series are reloaded so ddSerie matches the new system.
                    If ddSistema.SelectedValue.ToString.Trim.ToUpper = "CENTRORADEC" Then
                        ddSistema.SelectedValue = "SELVOTO"
                        CargaSeries()
                    End If
                    ' PorInternet decides which of the two settings applies, so at most one of
                    ' these two Login calls runs.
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

    Public Property EstacionActual() As Estacion
        Get
            Return CType(Application("Estacion"), Estacion)
        End Get
        Set(ByVal value As Estacion)
            ViewState("EstacionActual") = value
        End Set
    End Property

    Private Property PorInternet() As Boolean
        Get
            Return CBool(ViewState("PorInternet"))
        End Get
        Set(ByVal value As Boolean)
            ViewState("PorInternet") = value
        End Set
    End Property

    Protected Sub CargaSistemas()
        ' Each item is inserted at index 0, so when BaseDatosC is present it ends up first and is
        ' the default selection.
        ddSistema.Items.Insert(0, EstacionActual.BaseDatos.ToUpper.Trim)
        If EstacionActual.BaseDatosC IsNot Nothing AndAlso EstacionActual.BaseDatosC.Trim <> "" Then ddSistema.Items.Insert(0, EstacionActual.BaseDatosC.ToUpper.Trim)
        ' With a single system there is nothing to choose, so the selector and its label are
        ' hidden.
        If ddSistema.Items.Count = 1 Then
            lblSistema.Visible = False
            ddSistema.Visible = False
        End If
    End Sub

    Protected Sub CargaSeries()
        'Carga de series
        Dim DVSeries As New DataView(CType(Application("GlobalDTSeries"), DataTable), String.Format("BD = '{0}'", ddSistema.SelectedValue), "", DataViewRowState.CurrentRows)
        ' ToTable copies the rows whose BD column equals the selected system, so the view can be
        ' disposed right after binding.
        ddSerie.DataSource = DVSeries.ToTable
        ddSerie.DataBind()
        DVSeries.Dispose()
    End Sub

    Protected Sub btnEntrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEntrar.Click
        Login(Me.txtUsuario.Text, Me.txtContraseña.Text)
    End Sub

    ''' <summary>
    ''' Session("Usuario") is written even when validation fails. On success the user carries the
    ''' chosen series, whose value must be numeric for CInt.
    ''' </summary>
    Protected Sub Login(ByVal UUsuario As String, ByVal Contraseña As String)
        Session("defaultTab") = "0"
        Dim BaseDatosActual As String = ddSistema.SelectedValue.ToString
        Dim fBase As New factAcceso(BaseDatosActual, EstacionActual.ServidorSQL)
        Dim Usuario As Usuario = Nothing
        Try
            Usuario = fBase.ValidarUsuario(UUsuario, Contraseña)
            If Usuario IsNot Nothing Then
                Usuario.NumSerie = CInt(ddSerie.SelectedValue)
                Usuario.SerieE = ddSerie.SelectedItem.Text
            End If
            Session("Usuario") = Usuario
            Session("Estacion") = EstacionActual
        Finally
            fBase.Dispose()
        End Try
        If Usuario IsNot Nothing Then
            'Carga variables de sesión
            Dim Estacion As Estacion
            Dim fEstacion As New factEstacion(BaseDatosActual, EstacionActual.ServidorSQL)
            Try
                'La estacion que se obtiene es la del Centro Repostero
                Estacion = fEstacion.GetEstacion
                'Si pertenece a un sistema con estacion, se regresa lo que esta en global.asax (Informaicon de centro repostero y el de selvoto, sobre las bases de datos)
                Estacion.BaseDatos = EstacionActual.BaseDatos
                Estacion.BaseDatosC = EstacionActual.BaseDatosC
                Estacion.BaseDatosActual = BaseDatosActual
                Estacion.ServidorSQL = EstacionActual.ServidorSQL
            Finally
                fEstacion.Dispose()
            End Try
            Session("Estacion") = Estacion
            ' Issues a non-persistent authentication cookie for the fixed name "SIG" and redirects
            ' back to ReturnUrl.
            FormsAuthentication.RedirectFromLoginPage("SIG", False)
        Else
            Alert(Me, "Usuario y/o Contraseña incorrectos.", TipoMensaje.[Error], "")
        End If
    End Sub

    Protected Sub ddSistema_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddSistema.SelectedIndexChanged
        ' Keeps the series list in step with the newly chosen system.
        CargaSeries()
    End Sub
End Class
