' Serves two paths on one page: a company login and an invoice file lookup. The login checks an
' RFC and an access code against the database picked in ddSistema1, fills session values and
' redirects to the invoice listing. The lookup builds a file name from EstacionActual.RFC, the
' chosen series, the zero-padded invoice number and the typed RFC, then searches the configured
' PDF and XML directories. Found paths are kept in label text so the later download postback can
' read them back. The series list depends on the database picked in ddSistema2, so it is reloaded
' whenever that choice changes.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Implementing IRequiresSessionState gives the page read-write session access, which Login needs
''' to store the company data.
''' </summary>
Public Class _Default
    Inherits factPaginas
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents txtRFC As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents RFVRFC As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents RegularExpressionValidator1 As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents txtCodAccesoRemLogin As Global.System.Web.UI.WebControls.TextBox
    ''' <summary>
    ''' Holds a copy of the typed access code so that a later postback from the DatosRFC grid can
    ''' log in with it.
    ''' </summary>
    Protected WithEvents hdnCodAccesoRemLogin As Global.System.Web.UI.WebControls.HiddenField
    Protected WithEvents RequiredFieldValidator2 As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents RangeValidator1 As Global.System.Web.UI.WebControls.RangeValidator
    Protected WithEvents lblSistema1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents ddSistema1 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents lblMensajeLogin As Global.System.Web.UI.WebControls.Label
    Protected WithEvents btnLogin As Global.System.Web.UI.WebControls.Button
    Protected WithEvents lblSistema2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents ddSistema2 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddSerieE As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtNumFacturaE As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents RFVNumFacturaE1 As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents RFVNumFacturaE As Global.System.Web.UI.WebControls.RangeValidator
    Protected WithEvents lblMensaje As Global.System.Web.UI.WebControls.Label
    Protected WithEvents btnPDF As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents btnXML As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents lblArchivoXML As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblArchivoXML0 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblArchivoPDF As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblArchivoPDF0 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblArchivo As Global.System.Web.UI.WebControls.Label
    Protected WithEvents btnBorrarCampos As Global.System.Web.UI.WebControls.Button
    Protected WithEvents btnConsultar As Global.System.Web.UI.WebControls.Button
    Protected WithEvents lblBD As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents BtnAgregarNotaEntrada As Global.System.Web.UI.WebControls.Button
    Protected WithEvents DatosRFC As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents btnCancelarNotaEntrada As Global.System.Web.UI.WebControls.Button
    Protected WithEvents pnlSeleccionarDatos As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents mpeSeleccion As Global.AjaxControlToolkit.ModalPopupExtender
    Protected WithEvents UpdatePanel2 As Global.System.Web.UI.UpdatePanel

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Cleared on every request so an error from an earlier lookup does not stay on screen.
        lblMensaje.Text = ""
        If Not Page.IsPostBack Then
            ' Wired only on the first load because control attributes are kept in view state
            ' across postbacks; each box passes its own client ID and the IDs of two other
            ' controls to the client-side function.
            txtCodAccesoRemLogin.Attributes.Add("onkeyup", "javascrip:inabilitar('" & txtCodAccesoRemLogin.ClientID & "', '" & txtNumFacturaE.ClientID & "', '" & ddSerieE.ClientID & "');")
            txtNumFacturaE.Attributes.Add("onkeyup", "javascrip:inabilitar('" & txtNumFacturaE.ClientID & "', '" & txtCodAccesoRemLogin.ClientID & "', '" & ddSistema2.ClientID & "');")

            ' Must run before CargaSeries, whose filter reads ddSistema2.SelectedValue, which is
            ' empty until the list is filled.
            CargaSistemas()
            CargaSeries()
        End If
    End Sub

    Protected Sub CargaSistemas()
        ' Each Insert(0, ...) puts the item on top, so when BaseDatosC is set it comes first and
        ' is selected by default; with BaseDatos "A" and BaseDatosC "B" the list is B, A.
        ddSistema1.Items.Insert(0, EstacionActual.BaseDatos)
        If EstacionActual.BaseDatosC IsNot Nothing AndAlso EstacionActual.BaseDatosC.Trim() <> "" Then
            ddSistema1.Items.Insert(0, EstacionActual.BaseDatosC)
        End If
        ' With only one database there is nothing to choose, so the selector is hidden;
        ' SelectedValue still returns that single item.
        If ddSistema1.Items.Count = 1 Then
            lblSistema1.Visible = False
            ddSistema1.Visible = False
        End If

        ddSistema2.Items.Insert(0, EstacionActual.BaseDatos)
        If EstacionActual.BaseDatosC IsNot Nothing AndAlso EstacionActual.BaseDatosC.Trim() <> "" Then
            ddSistema2.Items.Insert(0, EstacionActual.BaseDatosC)
        End If
        If ddSistema2.Items.Count = 1 Then
            lblSistema2.Visible = False
            ddSistema2.Visible = False
        End If
    End Sub

    Protected Sub CargaSeries()
        ' Filters the shared series table to rows whose BD column equals the chosen database name.
        ddSerieE.DataSource = FiltraParametros(GlobalDTSeries, String.Format("BD = '{0}'", ddSistema2.SelectedValue.ToString()), "", Nothing)
        ddSerieE.DataBind()
    End Sub

    Protected Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        'LIMPIAR EL ESTADO DE LOS CONTROLES
        btnBorrarCampos.Visible = True
        btnPDF.Visible = False
        btnXML.Visible = False
        ' Default text, replaced only when a PDF or XML match is found.
        lblArchivo.Text = "NO SE ENCONTRO LA FACTURA"

        ' For RFC "AAA010101AAA", series "A", number "123" and typed RFC "xyz" this gives
        ' "AAA010101AAA_SA_00000123_XYZ"; PadLeft leaves numbers of eight or more digits as they
        ' are.
        Dim Archivo As String = EstacionActual.RFC & "_S" & ddSerieE.SelectedItem.Value.Trim() & "_" & txtNumFacturaE.Text.PadLeft(8, "0"c) & "_" & txtRFC.Text.ToUpper()
        Archivo = Archivo.Replace("&", "Y")
        ' A name with characters not allowed in file names ends the lookup silently, leaving the
        ' not-found message.
        If Archivo.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Exit Sub
        End If

        Try
            ' Recursive search for the exact name; if several folders hold it, the labels keep the
            ' last match.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(EstacionActual.ConfiguracionFE.DirectorioPDF, FileIO.SearchOption.SearchAllSubDirectories, Archivo & ".pdf")
                Dim myFileInfo As New IO.FileInfo(foundFile)
                lblArchivoPDF.Text = myFileInfo.FullName
                lblArchivoPDF0.Text = myFileInfo.Name
                btnPDF.Visible = True
                lblArchivo.Text = "Factura: " & ddSerieE.SelectedItem.Value.Trim() & "" & txtNumFacturaE.Text.Trim() & "<br>Click sobre la Imagen para Descargar "
            Next
        Catch ex As Exception
            ' Shows the error but still lets the XML search below run.
            lblMensaje.Text = ex.Message
        End Try

        Try
            ' The trailing wildcard also matches XML names that carry extra text after the base
            ' name.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(EstacionActual.ConfiguracionFE.DirectorioXML, FileIO.SearchOption.SearchAllSubDirectories, Archivo & "*.xml")
                Dim myFileInfo As New IO.FileInfo(foundFile)
                lblArchivoXML.Text = myFileInfo.FullName
                lblArchivoXML0.Text = myFileInfo.Name
                btnXML.Visible = True
                lblArchivo.Text = "Factura: " & ddSerieE.SelectedItem.Value.Trim() & "" & txtNumFacturaE.Text.Trim() & "<br>Click sobre la Imagen para Descargar "
            Next
        Catch ex As Exception
            lblMensaje.Text = ex.Message
        End Try
    End Sub

    Protected Sub btnPDF_Click(sender As Object, e As ImageClickEventArgs) Handles btnPDF.Click
        Dim FilePath As String, FileName As String
        ' These paths come from label text set by the last btnConsultar_Click, restored from view
        ' state.
        FilePath = lblArchivoPDF.Text
        FileName = lblArchivoPDF0.Text
        If Not EstaDentroDe(FilePath, EstacionActual.ConfiguracionFE.DirectorioPDF) Then
            Exit Sub
        End If
        Response.Clear()
        Response.ContentType = "application/octet-stream"
        Response.AddHeader("Content-Disposition", "attachment; filename=" & FileName)
        ' Flushing sends the headers before the file body is written.
        Response.Flush()
        Response.WriteFile(FilePath)
        ' Ends the request so no page markup is appended to the downloaded file.
        Response.End()
    End Sub

    Protected Sub btnXML_Click(sender As Object, e As ImageClickEventArgs) Handles btnXML.Click
        Dim FilePath As String, FileName As String
        FilePath = lblArchivoXML.Text
        FileName = lblArchivoXML0.Text
        If Not EstaDentroDe(FilePath, EstacionActual.ConfiguracionFE.DirectorioXML) Then
            Exit Sub
        End If
        Response.Clear()
        Response.ContentType = "application/octet-stream"
        Response.AddHeader("Content-Disposition", "attachment; filename=" & FileName)
        Response.Flush()
        Response.WriteFile(FilePath)
        Response.End()
    End Sub

    Private Shared Function EstaDentroDe(ByVal ruta As String, ByVal baseDir As String) As Boolean
        If String.IsNullOrEmpty(ruta) OrElse String.IsNullOrEmpty(baseDir) Then
            Return False
        End If
        ' GetFullPath resolves relative segments, and the trailing separator stops a sibling such
        ' as "C:\PDF2\x.pdf" from matching a base of "C:\PDF".
        Dim raiz As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(ruta).StartsWith(raiz, StringComparison.OrdinalIgnoreCase)
    End Function

    Protected Sub btnBorrarCampos_Click(sender As Object, e As EventArgs) Handles btnBorrarCampos.Click
        btnPDF.Visible = False
        btnXML.Visible = False
        lblArchivo.Text = ""

        txtRFC.Text = ""
        ddSerieE.SelectedIndex = 0
        txtNumFacturaE.Text = ""
    End Sub

    Protected Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' Copies the typed code into the hidden field first, so a later grid login can reuse it.
        hdnCodAccesoRemLogin.Value = txtCodAccesoRemLogin.Text
        Login(txtRFC.Text, hdnCodAccesoRemLogin.Value.ToString(), False)
    End Sub

    Protected Sub Login(ByVal RFC As String, ByVal Contraseña As String, ByVal RFCIgual As Boolean)

        Session("defaultTab") = "0"

        'objeto donde guardaremos el resultado del filtro de empresas
        Dim objEmpresa As Empresa = Nothing

        ' Connects to the database chosen in ddSistema1 on the configured SQL server; the Finally
        ' block disposes it even when ValidarEmpresa throws.
        Dim c As New factAcceso(ddSistema1.SelectedValue.Trim(), EstacionActual.ServidorSQL)
        Try
            objEmpresa = Nothing
            objEmpresa = c.ValidarEmpresa(RFC.Trim(), Contraseña.Trim(), RFCIgual)
            ' Set even when validation returns Nothing, which replaces any company stored by an
            ' earlier login.
            Session("Empresa") = objEmpresa
        Finally
            c.Dispose()
        End Try


        If Not objEmpresa Is Nothing Then
            ' cambiar_contraseña.aspx works on these; the default access code is the RFC.
            Session("NumEmpresa") = objEmpresa.NumEmpresa
            Session("RazonSocial") = objEmpresa.RazonSocial
            Session("RFC") = objEmpresa.RFC
            Session("BDConsulta") = ddSistema1.SelectedValue.Trim()
            ' True when the access code equals the RFC, ignoring case; code "aaa010101aaa" for RFC
            ' "AAA010101AAA" sets it.
            Session("CambiarContraseña") = (Contraseña.Trim().ToUpper() = objEmpresa.RFC.ToUpper())
            ' Redirect ends the current request, so nothing after it runs on success.
            Response.Redirect("/facturas/listado_facturas_empresa.aspx")
        Else
            Alert("Usuario y/o Contraseña incorrectos.", modVariables.TipoMensaje.Alerta, "")
        End If
    End Sub

    ''' <summary>
    ''' Does the same copy as btnLogin_Click but does not log in.
    ''' </summary>
    Public Sub FuncionReLogin()
        hdnCodAccesoRemLogin.Value = txtCodAccesoRemLogin.Text
    End Sub

    Protected Sub DatosRFC_ItemCommand(source As Object, e As DataGridCommandEventArgs) Handles DatosRFC.ItemCommand
        ' Takes the RFC from the first cell of the clicked row and passes RFCIgual as True,
        ' reusing the code saved in the hidden field.
        Login(e.Item.Cells(0).Text.Trim(), hdnCodAccesoRemLogin.Value.ToString(), True)
    End Sub

    Protected Sub ddSistema2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddSistema2.SelectedIndexChanged
        ' Rebinds the series for the newly chosen database, which discards the previous series
        ' selection.
        CargaSeries()
    End Sub
End Class
