''' <summary>
''' Master page that fills the shared header: on every request it can hide the header table and
''' shows the session's location, and on the first request only it sets session values, copies the
''' current station from session item "Estacion" into the header labels and factVariables.NumEs, and
''' toggles the close image for kiosk sessions.
''' </summary>
Public Class MasterPage1
    Inherits System.Web.UI.MasterPage

    Public ReadOnly Property EstacionActual() As Estacion
        Get
            EstacionActual = CType(Me.Session.Item("Estacion"), Estacion)
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The header stays visible unless the request carries SinCabecera=1.
        If Request("SinCabecera") = "1" Then
            Me.tblCabecera.Visible = False
        End If
        lblUbicacion.Text = Session("Ubicacion")

        If Page.IsPostBack = False Then
            ' Session.Timeout is in minutes, so 1440 keeps the session alive for 24 hours.
            Session.Timeout = 1440

            Session("VentanaFE") = "scrollbars=yes,resizable=no,fullscreen=yes,width=1023,height=690,left=0,top=0"

            Try
                With EstacionActual
                    factVariables.NumEs = .NumEs
                    lblRazonSocial.Text = .RazonSocial + "(" + .Siglas.Trim + ")"
                    lblTelefono.Text = .Telefono
                    lblFax.Text = .Fax
                    lblCiudad.Text = .Ciudad
                    lblEstado.Text = .Estado
                End With

                ' The second database name is appended only when BaseDatosC is non-empty, so "A"
                ' and "B" give "A, B", while "A" and "" give "A".
                lblBDs.Text = EstacionActual.BaseDatos + If(EstacionActual.BaseDatosC <> "", ", " + EstacionActual.BaseDatosC, "")
            Catch ex As Exception
            End Try

            ' Shows the close image only when session value Kiosco equals 1.
            imgCerrar.Visible = (Session("Kiosco") = 1)
        End If
    End Sub

    Protected Sub Unnamed1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Response.Redirect("/facturas/index.aspx")
    End Sub
End Class
