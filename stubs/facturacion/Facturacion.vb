' Stand-in for the electronic-invoicing service. In production a separate program takes the requests
' that factFacturas leaves in TSolicitudesFE, stamps the CFDI of the invoice or credit note (or cancels
' a credit note) and answers in the same row. This plain stand-in does that from the request's own
' data, through SqlClient like the real service: it numbers the document in its series, writes
' <DirectorioXML>\yyyyMM\<NombreArchivo>.xml (a plain CFDI-like XML) and
' <DirectorioPDF>\yyyyMM\<NombreArchivo>.pdf (a plain one-page PDF with the document's text), the
' directories from TConfiguracionFE relative to the working directory, updates the document and
' answers "00" + NombreArchivo, or an error code and its text. It signs nothing and sends no mail.
'
' Use: mono facturacion.exe <server> <catalog> [<catalog> ...]
'   e.g. mono facturacion.exe 127.0.0.1,14330 FACTURAS
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml

Module Facturacion

    ' The same credentials the site puts in its connection string (web.config, UserBD / PassBD).
    Const Usuario As String = "facturas"
    Const Password As String = "facturas"

    Dim Inv As CultureInfo = CultureInfo.InvariantCulture

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("use: facturacion.exe <server> <catalog> [<catalog> ...]")
            Return 2
        End If
        Console.WriteLine("facturacion: serving requests of " & String.Join(", ", args.Skip(1)) & " on " & args(0))
        Do
            For Each Catalogo As String In args.Skip(1)
                Try
                    Using Conn As New SqlConnection(String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3};", args(0), Catalogo, Usuario, Password))
                        Conn.Open()
                        AtenderSolicitudes(Conn)
                    End Using
                Catch ex As Exception
                    Console.Error.WriteLine("facturacion: " & Catalogo & ": " & ex.Message)
                End Try
            Next
            Threading.Thread.Sleep(300)
        Loop
    End Function

    Sub AtenderSolicitudes(ByVal Conn As SqlConnection)
        Dim Pendientes As DataTable = Consulta(Conn, "SELECT ID, TipoSolicitud, NumDocumento, NumSerie FROM TSolicitudesFE WHERE Estado = 0 ORDER BY ID")
        For Each Solicitud As DataRow In Pendientes.Rows
            Dim Respuesta As String
            Try
                Select Case CInt(Solicitud("TipoSolicitud"))
                    Case 1
                        Respuesta = TimbrarFactura(Conn, CInt(Solicitud("NumDocumento")), CInt(Solicitud("NumSerie")))
                    Case 2
                        Respuesta = TimbrarNotaCredito(Conn, CInt(Solicitud("NumDocumento")), CInt(Solicitud("NumSerie")))
                    Case 3
                        Respuesta = CancelarNotaCredito(Conn, CInt(Solicitud("NumDocumento")), CInt(Solicitud("NumSerie")))
                    Case Else
                        Respuesta = "90TIPO DE SOLICITUD DESCONOCIDO"
                End Select
            Catch ex As Exception
                Respuesta = "99ERROR DEL SERVICIO DE FACTURACION ELECTRONICA: " & ex.Message
            End Try
            Ejecuta(Conn, "UPDATE TSolicitudesFE SET Estado = @Estado, Respuesta = @Respuesta, FechaRespuesta = @Fecha WHERE ID = @ID",
                    "@Estado", If(Respuesta.StartsWith("00"), 1, 2), "@Respuesta", Left(Respuesta, 500), "@Fecha", Now, "@ID", CInt(Solicitud("ID")))
            Console.WriteLine("facturacion: request " & Solicitud("ID").ToString() & ": " & Respuesta)
        Next
    End Sub

    ' ---- invoices ----

    Function TimbrarFactura(ByVal Conn As SqlConnection, ByVal NumFactura As Integer, ByVal NumSerie As Integer) As String
        Dim F As DataTable = Consulta(Conn, "SELECT TF.*, TE.RazonSocial, TE.RFC, TE.Direccion, TE.Colonia, TE.Ciudad, TE.CodigoPostal, TS.Descripcion AS SerieSerie, TS.NumFacturaSerie " &
                                            "FROM TFacturas TF INNER JOIN TEmpresas TE ON TE.NumEmpresa = TF.NumEmpresa " &
                                            "INNER JOIN TSeries TS ON TS.NumSerie = TF.NumSerie " &
                                            "WHERE TF.NumFactura = @NumFactura AND TF.NumSerie = @NumSerie",
                                      "@NumFactura", NumFactura, "@NumSerie", NumSerie)
        If F.Rows.Count = 0 Then Return "10FACTURA NO ENCONTRADA"
        Dim Fac As DataRow = F.Rows(0)
        If CInt(Fac("NumFacturaE")) > 0 Then Return "00" & Fac("NombreArchivo").ToString().Trim()
        If CBool(Fac("Cancelada")) Then Return "11LA FACTURA ESTA CANCELADA"
        Dim RFC As String = Fac("RFC").ToString().Trim().ToUpper()
        If Not RFCValido(Conn, RFC) Then
            Dim Err As String = "31RFC DEL CLIENTE INVALIDO: " & RFC
            Ejecuta(Conn, "UPDATE TFacturas SET ErrorFacturaElectronica = @Err WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie",
                    "@Err", Err, "@NumFactura", NumFactura, "@NumSerie", NumSerie)
            Return Err
        End If

        Dim SerieE As String = Fac("SerieSerie").ToString().Trim()
        Dim NumFacturaE As Integer = CInt(Fac("NumFacturaSerie"))
        Ejecuta(Conn, "UPDATE TSeries SET NumFacturaSerie = NumFacturaSerie + 1 WHERE NumSerie = @NumSerie", "@NumSerie", NumSerie)
        Dim Nombre As String = NombreArchivo(Conn, SerieE, NumFacturaE, RFC)
        Dim Fecha As Date = CDate(Fac("Fecha_Emision"))

        Dim Lineas As DataTable = Consulta(Conn, "SELECT Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA FROM TArticulosFactura " &
                                                 "WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie ORDER BY Renglon",
                                           "@NumFactura", NumFactura, "@NumSerie", NumSerie)
        Dim Impuestos As DataTable = Consulta(Conn, "SELECT TipoImpuesto, TipoAplicacionImpuesto, Tasa, Importe FROM TImpuestosFactura " &
                                                    "WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie ORDER BY Renglon",
                                              "@NumFactura", NumFactura, "@NumSerie", NumSerie)
        EscribirDocumento(Conn, "I", "FACTURA", SerieE, NumFacturaE, Fecha, Fac, Lineas, CDec(Fac("Monto")), CDec(Fac("IVA")), Nombre, "", Impuestos)

        Ejecuta(Conn, "UPDATE TFacturas SET SerieE = @SerieE, NumFacturaE = @NumFacturaE, NombreArchivo = @NombreArchivo, ErrorFacturaElectronica = '' " &
                      "WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie",
                "@SerieE", SerieE, "@NumFacturaE", NumFacturaE, "@NombreArchivo", Nombre, "@NumFactura", NumFactura, "@NumSerie", NumSerie)
        Return "00" & Nombre
    End Function

    ' ---- credit notes ----

    Function NotaCredito(ByVal Conn As SqlConnection, ByVal NumNotaCredito As Integer, ByVal NumSerieNC As Integer) As DataTable
        Return Consulta(Conn, "SELECT NC.*, TE.RazonSocial, TE.RFC, TE.Direccion, TE.Colonia, TE.Ciudad, TE.CodigoPostal, TS.SerieBF, TS.NumNCSiguiente " &
                              "FROM TNotasCredito NC INNER JOIN TEmpresas TE ON TE.NumEmpresa = NC.NumEmpresa " &
                              "INNER JOIN TSeriesNC TS ON TS.NumSerieNC = NC.NumSerieNC " &
                              "WHERE NC.NumNotaCredito = @NumNotaCredito AND NC.NumSerieNC = @NumSerieNC",
                        "@NumNotaCredito", NumNotaCredito, "@NumSerieNC", NumSerieNC)
    End Function

    Function TimbrarNotaCredito(ByVal Conn As SqlConnection, ByVal NumNotaCredito As Integer, ByVal NumSerieNC As Integer) As String
        Dim T As DataTable = NotaCredito(Conn, NumNotaCredito, NumSerieNC)
        If T.Rows.Count = 0 Then Return "12NOTA DE CREDITO NO ENCONTRADA"
        Dim NC As DataRow = T.Rows(0)
        If CInt(NC("NumNotaCreditoE")) > 0 Then Return "00" & NC("NombreArchivo").ToString().Trim()
        Dim RFC As String = NC("RFC").ToString().Trim().ToUpper()
        If Not RFCValido(Conn, RFC) Then
            Dim Err As String = "31RFC DEL CLIENTE INVALIDO: " & RFC
            Ejecuta(Conn, "UPDATE TNotasCredito SET ErrorFacturaElectronica = @Err WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC",
                    "@Err", Err, "@NumNotaCredito", NumNotaCredito, "@NumSerieNC", NumSerieNC)
            Return Err
        End If

        Dim SerieE As String = NC("SerieBF").ToString().Trim()
        Dim NumNotaCreditoE As Integer = CInt(NC("NumNCSiguiente"))
        Ejecuta(Conn, "UPDATE TSeriesNC SET NumNCSiguiente = NumNCSiguiente + 1 WHERE NumSerieNC = @NumSerieNC", "@NumSerieNC", NumSerieNC)
        Dim Nombre As String = NombreArchivo(Conn, SerieE, NumNotaCreditoE, RFC)

        Dim Lineas As DataTable = Consulta(Conn, "SELECT Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA FROM TArticulosNotaCredito " &
                                                 "WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC ORDER BY Renglon",
                                           "@NumNotaCredito", NumNotaCredito, "@NumSerieNC", NumSerieNC)
        EscribirDocumento(Conn, "E", "NOTA DE CREDITO", SerieE, NumNotaCreditoE, CDate(NC("Fecha_Emision")), NC, Lineas, CDec(NC("Monto")), CDec(NC("IVA")), Nombre, NC("InfoAdicional").ToString())

        Ejecuta(Conn, "UPDATE TNotasCredito SET SerieE = @SerieE, NumNotaCreditoE = @NumNotaCreditoE, NombreArchivo = @NombreArchivo, ErrorFacturaElectronica = '' " &
                      "WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC",
                "@SerieE", SerieE, "@NumNotaCreditoE", NumNotaCreditoE, "@NombreArchivo", Nombre, "@NumNotaCredito", NumNotaCredito, "@NumSerieNC", NumSerieNC)
        Return "00" & Nombre
    End Function

    ' Stamps the cancellation of the credit note, which factFacturas has already checked, marked
    ' cancelled and taken back from its invoices: writes its PDF again marked CANCELADA.
    Function CancelarNotaCredito(ByVal Conn As SqlConnection, ByVal NumNotaCredito As Integer, ByVal NumSerieNC As Integer) As String
        Dim NC As DataRow = NotaCredito(Conn, NumNotaCredito, NumSerieNC).Rows(0)
        Dim Monto As Decimal = CDec(NC("Monto"))
        Dim Nombre As String = NC("NombreArchivo").ToString().Trim()
        Dim Lineas As DataTable = Consulta(Conn, "SELECT Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA FROM TArticulosNotaCredito " &
                                                 "WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC ORDER BY Renglon",
                                           "@NumNotaCredito", NumNotaCredito, "@NumSerieNC", NumSerieNC)
        EscribirPDF(Conn, "NOTA DE CREDITO", NC("SerieE").ToString().Trim(), CInt(NC("NumNotaCreditoE")), CDate(NC("Fecha_Emision")), NC, Lineas, Monto, Nombre, "*** CANCELADA " & Now.ToString("yyyy-MM-dd HH:mm", Inv) & " ***")
        Return "00" & Nombre
    End Function

    ' ---- files ----

    ' <station RFC>_S<serie>_<folio, 8 digits>_<client RFC>, "&" as "Y".
    Function NombreArchivo(ByVal Conn As SqlConnection, ByVal SerieE As String, ByVal Folio As Integer, ByVal RFC As String) As String
        Return (Estacion(Conn)("RFC").ToString().Trim() & "_S" & SerieE & "_" & Folio.ToString().PadLeft(8, "0"c) & "_" & RFC).Replace("&", "Y")
    End Function

    Function Estacion(ByVal Conn As SqlConnection) As DataRow
        Return Consulta(Conn, "SELECT TOP 1 E.NumEs, E.RazonSocial, E.RFC, E.Direccion, E.Ciudad, E.Estado, C.DirectorioPDF, C.DirectorioXML " &
                              "FROM TEstacion E INNER JOIN TConfiguracionFE C ON C.NumEs = E.NumEs ORDER BY E.NumEs").Rows(0)
    End Function

    ' The folder <Directorio>\yyyyMM of the document, relative to the working directory.
    Function Carpeta(ByVal Directorio As String, ByVal Fecha As Date) As String
        Dim Ruta As String = Path.Combine(Directorio.Trim().Replace("\"c, Path.DirectorySeparatorChar), Fecha.ToString("yyyyMM", Inv))
        Directory.CreateDirectory(Ruta)
        Return Ruta
    End Function

    ' The XML adds up: each Importe is the line's Monto without its IVA (and without its IEPS where the
    ' document has an IEPS tax line), ValorUnitario is Importe / Cantidad, SubTotal the sum of the Importes,
    ' Total SubTotal + traslados - retenciones. The taxes are the document's own (TImpuestosFactura of a
    ' special invoice: TipoImpuesto 3 IEPS, else IVA; TipoAplicacionImpuesto 1 traslado, else retencion),
    ' or else the IVA of its lines.
    Sub EscribirDocumento(ByVal Conn As SqlConnection, ByVal TipoComprobante As String, ByVal Titulo As String, ByVal Serie As String, ByVal Folio As Integer, ByVal Fecha As Date,
                          ByVal Doc As DataRow, ByVal Lineas As DataTable, ByVal Total As Decimal, ByVal TasaIVA As Decimal, ByVal Nombre As String, ByVal Nota As String,
                          Optional ByVal Impuestos As DataTable = Nothing)
        Dim Est As DataRow = Estacion(Conn)
        If Impuestos Is Nothing OrElse Impuestos.Rows.Count = 0 Then
            Impuestos = New DataTable
            For Each Columna As String In {"TipoImpuesto", "TipoAplicacionImpuesto", "Tasa", "Importe"}
                Impuestos.Columns.Add(Columna, GetType(Decimal))
            Next
            Impuestos.Rows.Add(1, 1, TasaIVA, Lineas.Rows.Cast(Of DataRow)().Sum(Function(L) Math.Round(CDec(L("TotalIVA")), 2)))
        End If
        Dim IEPSDesglosado As Boolean = Impuestos.Select("TipoImpuesto = 3").Length > 0
        Dim Importes As Decimal() = Lineas.Rows.Cast(Of DataRow)().Select(Function(L) Math.Round(CDec(L("Monto")) - CDec(L("TotalIVA")) - If(IEPSDesglosado, CDec(L("TotalIEPS")), 0D), 2)).ToArray()
        Dim Trasladados As Decimal = Impuestos.Select("TipoAplicacionImpuesto = 1").Sum(Function(I) Math.Round(CDec(I("Importe")), 2))
        Dim Retenidos As Decimal = Impuestos.Select("TipoAplicacionImpuesto <> 1").Sum(Function(I) Math.Round(CDec(I("Importe")), 2))
        Dim Ajustes As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}
        Using X As XmlWriter = XmlWriter.Create(Path.Combine(Carpeta(Est("DirectorioXML").ToString(), Fecha), Nombre & ".xml"), Ajustes)
            Const Ns As String = "http://www.sat.gob.mx/cfd/3"
            X.WriteStartElement("cfdi", "Comprobante", Ns)
            X.WriteAttributeString("Version", "3.3")
            X.WriteAttributeString("Serie", Serie)
            X.WriteAttributeString("Folio", Folio.ToString(Inv))
            X.WriteAttributeString("Fecha", Fecha.ToString("yyyy-MM-ddTHH:mm:ss", Inv))
            X.WriteAttributeString("SubTotal", Importes.Sum().ToString("0.00", Inv))
            X.WriteAttributeString("Total", (Importes.Sum() + Trasladados - Retenidos).ToString("0.00", Inv))
            X.WriteAttributeString("Moneda", "MXN")
            X.WriteAttributeString("TipoDeComprobante", TipoComprobante)
            X.WriteStartElement("cfdi", "Emisor", Ns)
            X.WriteAttributeString("Rfc", Est("RFC").ToString().Trim())
            X.WriteAttributeString("Nombre", Est("RazonSocial").ToString().Trim())
            X.WriteEndElement()
            X.WriteStartElement("cfdi", "Receptor", Ns)
            X.WriteAttributeString("Rfc", Doc("RFC").ToString().Trim().ToUpper())
            X.WriteAttributeString("Nombre", Doc("RazonSocial").ToString().Trim())
            X.WriteEndElement()
            X.WriteStartElement("cfdi", "Conceptos", Ns)
            For i As Integer = 0 To Lineas.Rows.Count - 1
                Dim L As DataRow = Lineas.Rows(i)
                X.WriteStartElement("cfdi", "Concepto", Ns)
                X.WriteAttributeString("Cantidad", CDec(L("Volumen")).ToString("0.####", Inv))
                X.WriteAttributeString("Descripcion", L("Descripcion").ToString().Trim())
                X.WriteAttributeString("ValorUnitario", If(CDec(L("Volumen")) = 0, 0D, Importes(i) / CDec(L("Volumen"))).ToString("0.######", Inv))
                X.WriteAttributeString("Importe", Importes(i).ToString("0.00", Inv))
                X.WriteEndElement()
            Next
            X.WriteEndElement()
            X.WriteStartElement("cfdi", "Impuestos", Ns)
            If Retenidos > 0 Then X.WriteAttributeString("TotalImpuestosRetenidos", Retenidos.ToString("0.00", Inv))
            X.WriteAttributeString("TotalImpuestosTrasladados", Trasladados.ToString("0.00", Inv))
            For Each Grupo As String() In {({"Retenciones", "Retencion", "<> 1"}), ({"Traslados", "Traslado", "= 1"})}
                Dim Filas As DataRow() = Impuestos.Select("TipoAplicacionImpuesto " & Grupo(2))
                If Filas.Length = 0 Then Continue For
                X.WriteStartElement("cfdi", Grupo(0), Ns)
                For Each I As DataRow In Filas
                    ' IEPS is a quota per unit; IVA a rate in percent.
                    Dim IEPS As Boolean = CInt(I("TipoImpuesto")) = 3
                    X.WriteStartElement("cfdi", Grupo(1), Ns)
                    X.WriteAttributeString("Impuesto", If(IEPS, "003", "002"))
                    X.WriteAttributeString("TasaOCuota", If(IEPS, CDec(I("Tasa")), CDec(I("Tasa")) / 100).ToString("0.000000", Inv))
                    X.WriteAttributeString("Importe", Math.Round(CDec(I("Importe")), 2).ToString("0.00", Inv))
                    X.WriteEndElement()
                Next
                X.WriteEndElement()
            Next
            X.WriteEndElement()
            X.WriteEndElement()
        End Using
        EscribirPDF(Conn, Titulo, Serie, Folio, Fecha, Doc, Lineas, Total, Nombre, Nota)
    End Sub

    Sub EscribirPDF(ByVal Conn As SqlConnection, ByVal Titulo As String, ByVal Serie As String, ByVal Folio As Integer, ByVal Fecha As Date,
                    ByVal Doc As DataRow, ByVal Lineas As DataTable, ByVal Total As Decimal, ByVal Nombre As String, ByVal Nota As String)
        Dim Est As DataRow = Estacion(Conn)
        Dim Texto As New List(Of String)
        Texto.Add(Est("RazonSocial").ToString().Trim() & "   RFC " & Est("RFC").ToString().Trim())
        Texto.Add(Est("Direccion").ToString().Trim() & ", " & Est("Ciudad").ToString().Trim() & ", " & Est("Estado").ToString().Trim())
        Texto.Add("")
        Texto.Add(Titulo & " " & Serie & Folio.ToString(Inv) & "   " & Fecha.ToString("dd/MM/yyyy HH:mm", Inv))
        Texto.Add("Cliente: " & Doc("RazonSocial").ToString().Trim() & "   RFC " & Doc("RFC").ToString().Trim().ToUpper())
        Texto.Add(Doc("Direccion").ToString().Trim() & ", " & Doc("Colonia").ToString().Trim() & ", " & Doc("Ciudad").ToString().Trim())
        Texto.Add("")
        For Each L As DataRow In Lineas.Rows
            Texto.Add(CDec(L("Volumen")).ToString("0.##", Inv) & " x " & L("Descripcion").ToString().Trim() & " a " & CDec(L("Precio")).ToString("0.0000", Inv) &
                      " = " & CDec(L("Monto")).ToString("0.00", Inv) & "  (IVA " & CDec(L("TotalIVA")).ToString("0.00", Inv) & ", IEPS " & CDec(L("TotalIEPS")).ToString("0.00", Inv) & ")")
        Next
        Texto.Add("")
        Texto.Add("TOTAL: " & Total.ToString("0.00", Inv) & " MXN")
        If Nota <> "" Then Texto.Add(Nota)
        Texto.Add("")
        Texto.Add(Nombre)
        File.WriteAllBytes(Path.Combine(Carpeta(Est("DirectorioPDF").ToString(), Fecha), Nombre & ".pdf"), PDF(Texto))
    End Sub

    ' A one-page PDF with the lines in Helvetica (WinAnsi).
    Function PDF(ByVal Lineas As List(Of String)) As Byte()
        Dim Contenido As New StringBuilder("BT /F1 10 Tf 50 800 Td 14 TL" & vbLf)
        For Each Linea As String In Lineas
            Contenido.Append("(" & Linea.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
        Next
        Contenido.Append("ET")
        Dim Latin1 As Encoding = Encoding.GetEncoding("iso-8859-1")
        Dim Flujo As Byte() = Latin1.GetBytes(Contenido.ToString())
        Dim Objetos As String() = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
            Nothing}
        Using M As New MemoryStream()
            Dim Escribe = Sub(s As String)
                              Dim b As Byte() = Latin1.GetBytes(s)
                              M.Write(b, 0, b.Length)
                          End Sub
            Dim Posiciones As New List(Of Long)
            Escribe("%PDF-1.4" & vbLf)
            For i As Integer = 0 To Objetos.Length - 1
                Posiciones.Add(M.Position)
                If Objetos(i) IsNot Nothing Then
                    Escribe((i + 1).ToString(Inv) & " 0 obj" & vbLf & Objetos(i) & vbLf & "endobj" & vbLf)
                Else
                    Escribe((i + 1).ToString(Inv) & " 0 obj" & vbLf & "<< /Length " & Flujo.Length.ToString(Inv) & " >>" & vbLf & "stream" & vbLf)
                    M.Write(Flujo, 0, Flujo.Length)
                    Escribe(vbLf & "endstream" & vbLf & "endobj" & vbLf)
                End If
            Next
            Dim Xref As Long = M.Position
            Escribe("xref" & vbLf & "0 " & (Objetos.Length + 1).ToString(Inv) & vbLf & "0000000000 65535 f " & vbLf)
            For Each P As Long In Posiciones
                Escribe(P.ToString("0000000000", Inv) & " 00000 n " & vbLf)
            Next
            Escribe("trailer" & vbLf & "<< /Size " & (Objetos.Length + 1).ToString(Inv) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref.ToString(Inv) & vbLf & "%%EOF" & vbLf)
            Return M.ToArray()
        End Using
    End Function

    ' ---- database ----

    Function RFCValido(ByVal Conn As SqlConnection, ByVal RFC As String) As Boolean
        Return CInt(Consulta(Conn, "SELECT dbo.FE_ValidaRFC(@RFC) AS Valido", "@RFC", RFC).Rows(0)("Valido")) = 1
    End Function

    Function Comando(ByVal Conn As SqlConnection, ByVal Sql As String, ByVal Parametros As Object()) As SqlCommand
        Dim Cmd As New SqlCommand(Sql, Conn)
        For i As Integer = 0 To Parametros.Length - 2 Step 2
            Cmd.Parameters.AddWithValue(CStr(Parametros(i)), Parametros(i + 1))
        Next
        Return Cmd
    End Function

    Function Consulta(ByVal Conn As SqlConnection, ByVal Sql As String, ByVal ParamArray Parametros As Object()) As DataTable
        Dim Tabla As New DataTable
        Using DA As New SqlDataAdapter(Comando(Conn, Sql, Parametros))
            DA.Fill(Tabla)
        End Using
        Return Tabla
    End Function

    Sub Ejecuta(ByVal Conn As SqlConnection, ByVal Sql As String, ByVal ParamArray Parametros As Object())
        Comando(Conn, Sql, Parametros).ExecuteNonQuery()
    End Sub

End Module
