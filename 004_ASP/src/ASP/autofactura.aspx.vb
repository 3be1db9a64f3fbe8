' Builds the server-side control tree for the auto-invoicing page. Each private builder function
' creates one control (a static markup literal, label, text box or button), styles it, stores
' server controls in the page's named members and returns it. The literals carry raw HTML that
' opens and closes table cells, so each server control lands inside the cell that the literal
' before it left open; builder order and markup must stay matched. A client script in the first
' literal loads a PDF into a hidden iframe and prints it after a delay. Every builder also reports
' its control to an optional tracing helper that is located by reflection once and skipped when
' absent.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
<CompilerGlobalScope()>
Partial Public Class autofactura_aspx
    Inherits Global.autofactura

    ''' <summary>
    ''' Shared by all instances of the page: it becomes True once the first constructor has built
    ''' the dependency list, so later requests skip that work.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the wrapped dependency list from the first construction; being shared, every later
    ''' instance reuses this same object.
    ''' </summary>
    Private Shared __fileDependencies As Object
    ''' <summary>
    ''' Resolved once, when the type is first used; stays Nothing when the tracing assembly cannot
    ''' be loaded, which turns every trace call below into a no-op.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    ''' <summary>
    ''' DebuggerNonUserCode lets a debugger with Just My Code enabled step over this constructor and
    ''' the builders marked the same way.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        ' Sets the application-relative path on every instance, before the one-time dependency
        ' set-up that follows.
        Me.AppRelativeVirtualPath = "~/autofactura.aspx"
        ' Only the first instance builds the list; the flag is set after the shared field is
        ' assigned, so a later instance never finds the flag True with the field still empty.
        If Not __initialized Then
            ' The list names the page markup, the master page and its code file, this page's code
            ' file, and one further .asp file, all as application-relative paths.
            Dim dependencies As String() = New String() {"~/autofactura.aspx", "~/cuadro_acerca.asp", "~/MasterPage1.master", "~/MasterPage1.master.vb", "~/autofactura.aspx.vb"}
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' ScriptTimeout is measured in seconds, so 30000000 lets a request run about 347 days
        ' (30000000 / 86400 ≈ 347.2) before the server ends it; it is reassigned on every
        ' construction, not only the first.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False stops ASP.NET from wiring Page_Load-style methods by name, so page events
    ''' reach handlers only through explicit Handles clauses or AddHandler.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        ' In the script, printPDF calls actualizaIframeContenido to point the hidden iframe
        ' PDFtoPrint at the given file, keeps that iframe in the global objPDF, then schedules
        ' imprimePDFdeVerdad 10000 ms later to focus it and print its content window. The delay
        ' gives the PDF time to load; objPDF is only set by printPDF, so the print step depends on
        ' printPDF running first. The iframe sits in a hidden 10px div, and the markup ends inside
        ' an open right-aligned cell that the reset button fills.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "    <script>" & vbCrLf &
            "        function GetParam(param) {" & vbCrLf &
            "            var searchStr = window.location.search;" & vbCrLf &
            "            var start = searchStr.indexOf(param);" & vbCrLf &
            "            if (start == -1) {" & vbCrLf &
            "                return """";" & vbCrLf &
            "            }" & vbCrLf &
            "            else {" & vbCrLf &
            "                var keyLen = param.length;" & vbCrLf &
            "                var theEnd = searchStr.indexOf(""&"", start + keyLen);" & vbCrLf &
            "                if (theEnd == -1)" & vbCrLf &
            "                    theEnd = searchStr.length;" & vbCrLf &
            "                return (searchStr.substring(start + keyLen + 1, theEnd));" & vbCrLf &
            "            }" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "        var ventanaPDF;" & vbCrLf &
            "        var objPDF;" & vbCrLf &
            "        function printPDF(nombreArchivo) {" & vbCrLf &
            "            //var nombreArchivo = GetParam(""NombreArchivo"")" & vbCrLf &
            "            actualizaIframeContenido(nombreArchivo)" & vbCrLf &
            vbCrLf &
            "            //objPDF = document.getElementById(""objPDF"");" & vbCrLf &
            "            objPDF = document.getElementById(""PDFtoPrint"");" & vbCrLf &
            "                        " & vbCrLf &
            "            setTimeout(""imprimePDFdeVerdad()"", 10000);" & vbCrLf &
            vbCrLf &
            "        }" & vbCrLf &
            "        function imprimePDFdeVerdad() {" & vbCrLf &
            "            //objPDF.print();" & vbCrLf &
            "            objPDF.focus();" & vbCrLf &
            "            objPDF.contentWindow.print();" & vbCrLf &
            vbCrLf &
            "            //setTimeout(""window.close()"", 10000);" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function actualizaIframeContenido(NombreArchivo) {" & vbCrLf &
            "            //document.getElementById(""divPDF"").innerHTML = ""<object height='100' width='100' id='objPDF' type='application/pdf' data='"" + NombreArchivo + ""'></object>"";" & vbCrLf &
            "            document.getElementById(""PDFtoPrint"").src = NombreArchivo;" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "    </script>" & vbCrLf &
            "    <table width=""100%"">" & vbCrLf &
            "        <tr>" & vbCrLf &
            "            <td>" & vbCrLf &
            "                <img id=""ctl00_imgSuperior"" src=""design/serv_fact2.jpg"" style=""width: 782px; border-width: 0px;"" /><a id=""SinCabecera"" name=""SinCabecera""></a></td>" & vbCrLf &
            "            <td align=""right"">" & vbCrLf &
            "                <div id=""divPDF"" style=""height: 10px; visibility:hidden; width: 10px"" >                    " & vbCrLf &
            "                    <iframe src=""/FE-PDF/201410/EJE010101AB1_SERIE_00000017_EJM010101CD2.pdf"" id=""PDFtoPrint""></iframe>" & vbCrLf &
            "                </div>" & vbCrLf &
            "                ")
        ' Records this page as the template control that contains the literal.
        literal.TemplateControl = Me
        ' Passes the control plus four fixed values, unchanged, to the trace helper; when no
        ' helper was found the call returns without doing anything.
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 230, 2041, True})
        Return literal
    End Function

    ''' <summary>
    ''' Looks the helper type up by its assembly-qualified name; throwOnError False makes a missing
    ''' assembly give Nothing instead of an exception, and ignoreCase False requires the exact
    ''' casing.
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            ' GetMethod matches by name alone; it returns Nothing when no public method has that
            ' name, so the shared field above can still be Nothing even when the type loads.
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Invokes the helper as a shared method, with no target instance; every builder routes through
    ''' here, so tracing stays optional without any check at the call sites.
    ''' </summary>
    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnReiniciar() As Button
        ' The page member is assigned before any property is set, so it refers to the very object
        ' that is configured and returned.
        Dim button As Button = New Button()
        Me.btnReiniciar = button
        button.TemplateControl = Me
        ' Applies the theme skin first; properties assigned after this line override matching skin
        ' values, so moving it below them would let the skin win.
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btnReiniciar"
        ' With CausesValidation False, a click posts back without running page validation, so the
        ' reset works even when the entry fields hold invalid input.
        button.CausesValidation = False
        button.Text = "Volver al Inicio"
        button.Font.Names = New String() {"Verdana"}
        button.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 2271, 135, False})
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As LiteralControl
        ' Closes the header cell holding the reset button and the header table, then opens the
        ' data-capture fieldset and the cell that the next controls fill.
        Dim literal As LiteralControl = New LiteralControl("</td>" & vbCrLf &
            "        </tr>" & vbCrLf &
            "    </table>" & vbCrLf &
            "    <fieldset>" & vbCrLf &
            "        <legend>Capture los datos Solicitados</legend>" & vbCrLf &
            "        <table style=""height: 200px; width: 100%; border-width: 0px;"">" & vbCrLf &
            "            <tr>" & vbCrLf &
            "                <td>" & vbCrLf &
            "                    ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2406, 240, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        ' Whitespace only; it keeps the rendered indentation between neighbouring controls and
        ' carries no content.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                            ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2761, 30, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        ' Opens the invoice header block: a titled table with a dark blue heading row, then nested
        ' tables whose first 120px-wide cell receives the Razón Social caption.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                <table class=""TablaSecAzul"" width=""100%"">" & vbCrLf &
            "                                    <tr bgcolor=""#000099"">" & vbCrLf &
            "                                        <td>Factura</td>" & vbCrLf &
            "                                    </tr>" & vbCrLf &
            "                                    <tr>" & vbCrLf &
            "                                        <td>" & vbCrLf &
            "                                            <table class=""TablaAncha"" width=""100%"">" & vbCrLf &
            "                                                <tr>" & vbCrLf &
            "                                                    <td colspan=""4"">" & vbCrLf &
            "                                                        <table class=""TablaAncha"" width=""100%"">" & vbCrLf &
            "                                                            <tr>" & vbCrLf &
            "                                                                <td style=""width: 120px"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2848, 857, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel7() As Label
        ' Caption label with fixed text; its matching value, lblRazonSocial, is placed in the
        ' two-column cell opened by the next literal.
        Dim label As Label = New Label()
        Me.Label7 = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "Label7"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        label.Text = "Razón Social"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 3705, 183, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As LiteralControl
        ' Ends the caption cell and opens a cell spanning two columns for the company-name value.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                                <td colspan=""2"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3888, 223, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblRazonSocial() As Label
        ' No Text is assigned here, so it renders empty unless other page code fills it; bold
        ' distinguishes value labels from captions.
        Dim label As Label = New Label()
        Me.lblRazonSocial = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblRazonSocial"
        label.Font.Bold = True
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 4111, 188, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        ' Closes the company-name cell and opens the last cell of the first row, which holds the
        ' invoice number.
        Dim literal As LiteralControl = New LiteralControl("</td>" & vbCrLf &
            "                                                                <td>" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4299, 145, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblFactura() As Label
        ' The only label here given a fore color; red, bold and large set the invoice number apart
        ' from the other values.
        Dim label As Label = New Label()
        Me.lblFactura = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblFactura"
        label.Font.Bold = True
        label.ForeColor = System.Drawing.Color.Red
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 4444, 199, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        ' Ends the first row and opens the second, whose first cell receives the Direccion
        ' caption.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                            </tr>" & vbCrLf &
            "                                                            <tr>" & vbCrLf &
            "                                                                <td>" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4643, 344, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel8() As Label
        Dim label As Label = New Label()
        Me.Label8 = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "Label8"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        label.Text = "Direccion"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 4987, 180, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        ' The value cell spans three columns, so the address value, the Colonia caption and its
        ' value all share this one cell.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                                <td colspan=""3"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5167, 223, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblDireccion() As Label
        Dim label As Label = New Label()
        Me.lblDireccion = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblDireccion"
        label.Font.Bold = True
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 5390, 186, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As LiteralControl
        ' A non-breaking space keeps the address value and the Colonia caption apart on the same
        ' line inside the three-column cell.
        Dim literal As LiteralControl = New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5576, 6, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel11() As Label
        Dim label As Label = New Label()
        Me.Label11 = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "Label11"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        label.Text = "Colonia"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 5582, 183, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As LiteralControl
        ' Places a non-breaking space between the Colonia caption and its value so the two do not
        ' run together.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                    &nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5765, 76, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblColonia() As Label
        Dim label As Label = New Label()
        Me.lblColonia = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblColonia"
        label.Font.Bold = True
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 5841, 184, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As LiteralControl
        ' Ends the address row and opens the third row, starting with the Poblacion caption cell.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                            </tr>" & vbCrLf &
            "                                                            <tr>" & vbCrLf &
            "                                                                <td>" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6025, 344, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel9() As Label
        Dim label As Label = New Label()
        Me.Label9 = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "Label9"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        label.Text = "Poblacion"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6369, 180, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As LiteralControl
        ' Closes the Poblacion caption cell and opens the cell that receives lblCiudad, so the
        ' city value sits under that caption.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                                <td>" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6549, 211, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCiudad() As Label
        Dim label As Label = New Label()
        Me.lblCiudad = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblCiudad"
        label.Font.Bold = True
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6760, 183, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As LiteralControl
        ' After the city value, a 100px-wide cell is opened for the RFC caption.
        Dim literal As LiteralControl = New LiteralControl("</td>" & vbCrLf &
            "                                                                <td style=""width: 100px"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6943, 166, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel10() As Label
        Dim label As Label = New Label()
        Me.Label10 = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "Label10"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        label.Text = "RFC"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7109, 175, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                                <td>" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7284, 211, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblRFC() As Label
        Dim label As Label = New Label()
        Me.lblRFC = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblRFC"
        label.Font.Bold = True
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Medium
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7495, 180, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As LiteralControl
        ' Closes all the header tables, adds a full-width horizontal rule row, and opens a
        ' centered, 100px-high row whose nested table puts the ticket caption right-aligned and
        ' the entry controls left-aligned.
        Dim literal As LiteralControl = New LiteralControl("</td>" & vbCrLf &
            "                                                            </tr>" & vbCrLf &
            "                                                        </table>" & vbCrLf &
            "                                                    </td>" & vbCrLf &
            "                                                </tr>" & vbCrLf &
            "                                                <tr>" & vbCrLf &
            "                                                    <td colspan=""4"">" & vbCrLf &
            "                                                        <hr>" & vbCrLf &
            "                                                    </td>" & vbCrLf &
            "                                                </tr>" & vbCrLf &
            "                                                <tr>" & vbCrLf &
            "                                                    <td valign=""top"" align=""middle"" colspan=""4"" height=""100"">" & vbCrLf &
            "                                                        <table style=""width: 100%; border-width: 0px;"">" & vbCrLf &
            "                                                            <tr>" & vbCrLf &
            "                                                                <td align=""right"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7675, 1042, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblFolioTicket() As Label
        Dim label As Label = New Label()
        ' Unlike the other captions this one uses the large font, matching the text box and button
        ' beside it.
        Me.lblFolioTicket = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "lblFolioTicket"
        label.Font.Names = New String() {"Verdana"}
        label.Font.Size = FontUnit.Large
        label.Text = "Folio Ticket"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 8717, 190, False})
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As LiteralControl
        ' Ends the right-aligned caption cell and opens the left-aligned cell that holds the
        ' ticket entry box and the add button.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                </td>" & vbCrLf &
            "                                                                <td align=""left"">" & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8907, 224, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As LiteralControl
        ' Begins with a space so the rendered entry box is separated from what precedes it in the
        ' left-aligned cell.
        Dim literal As LiteralControl = New LiteralControl(" " & vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9205, 71, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNumMov() As TextBox
        ' Entry box for the ticket number; its width is fixed at 100 pixels through a pixel Unit
        ' rather than left to the browser.
        Dim textBox As TextBox = New TextBox()
        Me.txtNumMov = textBox
        textBox.ApplyStyleSheetSkin(Me)
        textBox.ID = "txtNumMov"
        textBox.Font.Names = New String() {"Verdana"}
        textBox.Font.Size = FontUnit.Large
        textBox.Width = New Unit(100.0, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {textBox, Nothing, 9276, 183, False})
        Return textBox
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9459, 70, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnAgregarTicket() As Button
        ' CausesValidation is not set, so it keeps its default of True and a click runs page
        ' validation before the postback is handled.
        Dim button As Button = New Button()
        Me.btnAgregarTicket = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btnAgregarTicket"
        button.Font.Names = New String() {"Verdana"}
        button.Font.Size = FontUnit.Large
        button.Text = "Agregar >>"
        ' Fixed at 130 pixels so the button text fits at the large font size set just above.
        button.Width = New Unit(130.0, UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 9529, 201, False})
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As LiteralControl
        ' Trailing whitespace only; the left-aligned cell opened by __BuildControl__control18 is
        ' still open after it.
        Dim literal As LiteralControl = New LiteralControl(vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 9730, 74, True})
        Return literal
    End Function
End Class
End Namespace
