''' <summary>
''' Lets a company in session set a new password. Page_Load sends anyone whose session lacks a
''' numeric NumEmpresa back to the start page, and on first load shows the session's RazonSocial and
''' RFC. The change button saves the password through factFacturas only when both entries agree,
''' then clears the session's CambiarContraseña flag and goes to the invoice list.
''' </summary>
Public Class cambiar_contraseña
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object,
                            ByVal e As System.EventArgs) Handles Me.Load
        ' Response.Redirect ends the response by default, so nothing below runs for such a
        ' request.
        If Not IsNumeric(Session("NumEmpresa")) Then Me.Response.Redirect("/facturas/default.aspx")
        If Not Page.IsPostBack Then
            lblRazonSocial.Text = Session("RazonSocial")
            lblRFC.Text = Session("RFC")
        End If
    End Sub

    Protected Sub btnCambiarContraseña_Click(sender As Object, e As System.EventArgs) Handles btnCambiarContraseña.Click
        lblMensaje.Text = ""
        ' The two entries are compared trimmed, and the trimmed text is saved, as login trims the
        ' code it checks.
        If txtContaseñaNueva.Text.Trim = "" Then
            lblMensaje.Text = "LA CONTRASEÑA NO PUEDE ESTAR VACIA"
        ElseIf txtContaseñaNueva.Text.Trim = txtContraseñaConfirmar.Text.Trim Then
            Dim obj As New factFacturas(Session("BDConsulta"), EstacionActual.ServidorSQL)
            Dim intResultado As Integer
            intResultado = obj.CambiarContraseña(Session("NumEmpresa"), txtContaseñaNueva.Text.Trim)
            obj.Dispose()
            obj = Nothing
            ' Only a zero result from CambiarContraseña counts as success; any other value leaves
            ' the user on this page with an error.
            If intResultado <> 0 Then
                lblMensaje.Text = "NO SE PUDO CAMBIAR LA CONTRASEÑA"
            Else
                ' The flag is cleared only after a successful save, before the redirect ends the
                ' request.
                Session("CambiarContraseña") = False
                Me.Response.Redirect("/facturas/listado_facturas_empresa.aspx?Mensaje=CONTRASEÑA CAMBIADA CORRECTAMENTE")
            End If
        Else
            lblMensaje.Text = "CONTRASEÑAS NO SON IGUALES"
        End If
    End Sub

    Protected Sub btnCancelar_Click(sender As Object, e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel saves nothing and leaves CambiarContraseña in the session unchanged.
        Me.Response.Redirect("/facturas/listado_facturas_empresa.aspx")
    End Sub
End Class
