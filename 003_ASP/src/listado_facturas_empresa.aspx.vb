Imports System.IO

Partial Class listado_facturas_empresa
    Inherits factPaginas


    ''' <summary>
    ''' On first load only, fills the header labels with the current company's name and RFC, binds
    ''' the invoice grid and builds lblMensaje. Postbacks keep these values through view state and
    ''' the grid events below.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then

            lblRazonSocial.Text = EmpresaActual.RazonSocial
            lblRFC.Text = EmpresaActual.RFC

            Call DoDataBindFacturas()

            ' This is set before the request message is appended below, so when both are present
            ' the password notice comes first.
            If Session("CambiarContraseña") = True Then
                lblMensaje.Text = "LE SUGERIMOS QUE CAMBIE SU CONTRASEÑA, YA QUE ES LA CONTRASEÑA DE DEFAULT<br>"
            End If


            If Request("Mensaje") <> "" Then
                ' Appends instead of replacing so the password notice is kept. HtmlEncode shows
                ' the request text as plain text rather than markup.
                lblMensaje.Text = lblMensaje.Text & Server.HtmlEncode(Request("Mensaje"))
            End If

            If Session("IdentificarEmpresa") = True Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the current company's invoices into the grid, then runs NombresArchivos for each row
    ''' on the current page, passing the number from cell 2 and the series from cell 3.
    ''' </summary>
    Protected Sub DoDataBindFacturas()
        Dim iRecord As Integer
        Dim cFacturas As factFacturas

        cFacturas = New factFacturas(EstacionActual.BaseDatos, EstacionActual.ServidorSQL)

        DatosFacturas.DataSource = cFacturas.CargarFacturas(EmpresaActual.NumEmpresa)

        DatosFacturas.DataBind()
        ' The file lookups below read only the grid's rendered rows, so the invoice object can be
        ' released here.
        cFacturas.Dispose()
        cFacturas = Nothing

        For iRecord = 0 To DatosFacturas.Items.Count - 1

            ' Items holds only the current page's rows, so iRecord is also the row index that
            ' NombresArchivos uses. CInt throws if cell 2 is not numeric.
            Call NombresArchivos(CInt(DatosFacturas.Items(iRecord).Cells(2).Text), DatosFacturas.Items(iRecord).Cells(3).Text, iRecord)

        Next

    End Sub

    ''' <summary>
    ''' Starts each row with both buttons hidden and a not-found text. Then it searches the
    ''' configured PDF and XML folders and their subfolders. A match shows its button and stores the
    ''' file's full path and name in labels that DatosFacturas_ItemCommand reads later.
    ''' </summary>
    Protected Sub NombresArchivos(ByVal NumFacturaE As Integer, ByVal SerieE As String, ByVal i As Integer)
        Dim Archivos As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim archivo As String
        Dim Archivo_ As FileInfo
        Dim RFC As String

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Inicializar Los Valores
        CType(DatosFacturas.Items(i).FindControl("btnPDF"), ImageButton).Visible = False
        CType(DatosFacturas.Items(i).FindControl("btnXML"), ImageButton).Visible = False
        CType(DatosFacturas.Items(i).FindControl("lblArchivo"), Label).Text = "NO SE ENCONTRO LA FACTURA"

        ' Example: series " A " and number 123 give <station RFC>_SA_00000123_<company RFC in
        ' upper case>. The padding only widens numbers shorter than 8 digits.
        RFC = EstacionActual.RFC & "_S" & SerieE.Trim & "_" & NumFacturaE.ToString.PadLeft(8, "0"c) & "_" & lblRFC.Text.ToUpper
        ' Any "&" in either RFC becomes "Y", so files on disk must use that spelling.
        RFC = RFC.Replace("&", "Y")
        Try
            ' The PDF must match the name plus ".pdf" exactly. If several subfolders hold a match,
            ' each one overwrites the labels, so the last one found wins.
            Archivos = My.Computer.FileSystem.GetFiles(EstacionActual.ConfiguracionFE.DirectorioPDF, FileIO.SearchOption.SearchAllSubDirectories, RFC & ".pdf")
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For Each archivo In Archivos
                Archivo_ = New FileInfo(archivo)
                CType(DatosFacturas.Items(i).FindControl("lblArchivoPDF"), Label).Text = Archivo_.FullName
                CType(DatosFacturas.Items(i).FindControl("lblArchivoPDF0"), Label).Text = Archivo_.Name
                CType(DatosFacturas.Items(i).FindControl("btnPDF"), ImageButton).Visible = True
                CType(DatosFacturas.Items(i).FindControl("lblArchivo"), Label).Text = "Factura: " & SerieE.Trim & "" & NumFacturaE.ToString.Trim & "<br>Click sobre la Imagen para Descargar "
            Next

        Catch ex As Exception
            ' A failed PDF search still lets the XML search run. A later error message replaces an
            ' earlier one.
            lblMensaje.Text = ex.Message
        End Try

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try
            ' The "*" before ".xml" also matches names that carry extra text after the base name.
            Archivos = My.Computer.FileSystem.GetFiles(EstacionActual.ConfiguracionFE.DirectorioXML, FileIO.SearchOption.SearchAllSubDirectories, RFC & "*.xml")
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For Each archivo In Archivos
                Archivo_ = New FileInfo(archivo)
                CType(DatosFacturas.Items(i).FindControl("lblArchivoXML"), Label).Text = Archivo_.FullName
                CType(DatosFacturas.Items(i).FindControl("lblArchivoXML0"), Label).Text = Archivo_.Name
                CType(DatosFacturas.Items(i).FindControl("btnXML"), ImageButton).Visible = True
                CType(DatosFacturas.Items(i).FindControl("lblArchivo"), Label).Text = "Factura: " & SerieE.Trim & "" & NumFacturaE.ToString.Trim & "<br>Click sobre la Imagen para Descargar "
            Next
        Catch ex As Exception
            lblMensaje.Text = ex.Message
        End Try
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub

    ''' <summary>
    ''' Sends the file whose path was stored in the row's labels during binding. Response.Clear
    ''' drops any buffered page output, so only the file is downloaded.
    ''' </summary>
    Protected Sub DatosFacturas_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DatosFacturas.ItemCommand
        Dim Archivo As String
        Dim ArchivoSinPath As String

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If e.CommandName = "PDF" Then
            Archivo = CType(e.Item.FindControl("lblArchivoPDF"), Label).Text
            ArchivoSinPath = CType(e.Item.FindControl("lblArchivoPDF0"), Label).Text

            Response.Clear()
            Response.ContentType = "application/octet-stream"
            Response.AddHeader("Content-Disposition", "attachment; filename=" & ArchivoSinPath)
            Response.Flush()
            Response.WriteFile(Archivo)
            Response.End()
            lblMensaje.Text = e.Item.Cells(2).Text

        ElseIf e.CommandName = "XML" Then
            Archivo = CType(e.Item.FindControl("lblArchivoXML"), Label).Text
            ArchivoSinPath = CType(e.Item.FindControl("lblArchivoXML0"), Label).Text

            Response.Clear()
            Response.ContentType = "application/octet-stream"
            Response.AddHeader("Content-Disposition", "attachment; filename=" & ArchivoSinPath)
            Response.Flush()
            Response.WriteFile(Archivo)
            Response.End()
            lblMensaje.Text = e.Item.Cells(2).Text

        End If
    End Sub

    Protected Sub btnCambiarContraseña_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCambiarContraseña.Click
        Response.Redirect("/facturas/cambiar_contraseña.aspx")
    End Sub

    Protected Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' The session is ended before the redirect, so the login page starts without the company
        ' and station data.
        Session.Abandon()
        Response.Redirect("/facturas/default.aspx")
    End Sub


    ''' <summary>
    ''' Rebinding runs NombresArchivos again for the new page's rows, which sets their buttons and
    ''' file labels.
    ''' </summary>
    Protected Sub DatosFacturas_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DatosFacturas.PageIndexChanged
        DatosFacturas.CurrentPageIndex = e.NewPageIndex
        DoDataBindFacturas()
    End Sub

End Class
