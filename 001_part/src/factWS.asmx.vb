Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Data

''' <summary>
''' SOAP service that turns a point-of-sale ticket into an electronic invoice and returns the
''' generated PDF and XML to the caller.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Web.Services.WebService(Namespace:="http://tempuri.org/")> _
<System.Web.Services.WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)> _
Public Class WS_Facturacion
    Inherits System.Web.Services.WebService

    ''' <summary>
    ''' Backed by application state, so one table is shared by every request and session; it is
    ''' Nothing until something stores it under that key.
    ''' </summary>
    Private Property GlobalDTFormasPago() As DataTable
        Get
            Return CType(Application("GlobalDTFormasPago"), DataTable)
        End Get
        Set(ByVal value As DataTable)
            Application("GlobalDTFormasPago") = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Result returned to SOAP callers: on every failure Estatus is False and Respuesta carries the
    ''' message, while PDF and XML plus their Base64 string copies are filled only on success.
    ''' </summary>
    Public Class FacturaWS
        Public Respuesta As String
        Public Estatus As Boolean
        Public Folio As Integer
        Public Serie As String
        Public PDF As Byte()
        Public XML As Byte()
        Public PDFstring As String
        Public XMLstring As String
    End Class

    ''' <summary>
    ''' Checks run in a fixed order and the first one that fails decides the message: series
    ''' configured, ticket loaded, code matches, RFC maps to exactly one company, invoice
    ''' registered, and then a reply starting with "00".
    ''' </summary>
    <WebMethod()> Public Function FacturaTicket(ByVal RFC As String, ByVal NumMov As Integer, ByVal Codigo As Integer, ByVal TipoPago As String, ByVal Usuario As String, ByVal Pass As String) As FacturaWS
        Dim Result As New FacturaWS
        ' A value of zero or less skips all database work and returns the configuration message.
        If NumSerieINTERNET > 0 Then
            Dim mEstacion As Estacion = Application("Estacion")
            Dim mFacturas As New factFacturas(mEstacion.BaseDatos, mEstacion.ServidorSQL)
            Dim mEmpresas As New factEmpresas(mEstacion.BaseDatos, mEstacion.ServidorSQL)
            ' When the ticket cannot be loaded, the reply is "NO SE ENCONTRO", with
            ' EstadoTransaccion appended if it has text.
            If mFacturas.CargarTicket(NumMov, 0, 1) Then
                ' The caller must supply the code stored with the ticket, so knowing the movement
                ' number alone is not enough.
                If mFacturas.Movimiento.CodigoTicket = Codigo Then
                    ' A failed lookup and a lookup that finds zero or several companies give two
                    ' different messages, and only the latter omits ":ERROR".
                    If mEmpresas.GetEmpresas(-1, "-1", RFC, True, False) Then
                        If mEmpresas.DtResultados.Rows.Count = 1 Then
                            ' Builds the invoice line from the ticket, for example Volumen 20.5,
                            ' Producto "Magna " and Precio 22.1 give "20.5 de Magna 22.1", with
                            ' numbers formatted by the current culture.
                            Dim mDescripcion As String = mFacturas.Movimiento.Volumen.ToString() + " de " + mFacturas.Movimiento.Producto.Trim() + " " + mFacturas.Movimiento.Precio.ToString()
                            ' Starts from the company's default payment type and changes it only
                            ' when exactly one row of the shared table matches TipoPago, ignoring
                            ' surrounding spaces.
                            Dim mTipoPago As Integer = mEmpresas.TipoPagoDefault
                            ' Single quotes are doubled so that a value containing an apostrophe
                            ' still forms a valid filter expression.
                            If FiltraParametros(GlobalDTFormasPago, String.Format("TRIM(Descripcion) = TRIM('{0}')", Replace(TipoPago, "'", "''")), "", Nothing).Rows.Count = 1 Then
                                mTipoPago = ToEntero(FiltraParametros(GlobalDTFormasPago, String.Format("TRIM(Descripcion) = TRIM('{0}')", Replace(TipoPago, "'", "''")), "", Nothing).Rows(0)("TipoPago").ToString())
                            End If

                            Try
                            Catch mErr As Exception

                            End Try

                            ' Invoices the full ticket amount under the internet series for the
                            ' matched company.
                            If mFacturas.RealizarFactura(NumSerieINTERNET, NumMov, mEmpresas.NumEmpresa, 0, mFacturas.Movimiento.Monto, mTipoPago, "", mDescripcion, 1) Then
                                Dim Numfactura As Integer = mFacturas.NumTransaccion
                                ' EsperarRespuesta is given the new transaction number and the
                                ' current time, and only a reply whose first two characters are
                                ' "00" counts as stamped; any other reply returns
                                ' RespuestaTransaccion.
                                If Left(mFacturas.EsperarRespuesta(Numfactura, Now), 2) = "00" Then
                                    Dim mFactura As factFacturas.factFactura = mFacturas.BuscarFacturaE(Numfactura)
                                    Dim mNomArchivo As String = mFacturas.NombreArchivo

                                    Result.Estatus = True
                                    Result.Folio = mFactura.NumFacturaE
                                    Result.Respuesta = "OK"
                                    Result.Serie = mFactura.SerieE

                                    ' Files sit in a year-plus-two-digit-month folder, so month 3
                                    ' becomes "03" and the folder name is the year followed by
                                    ' "03", under the configured PDF or XML directory.
                                    Result.PDF = GetBytes(String.Format("{0}\{1}{2}\{3}.pdf", mEstacion.ConfiguracionFE.DirectorioPDF.Trim(), mFactura.Fecha_Emision.Year, mFactura.Fecha_Emision.Month.ToString().PadLeft(2, "0"c), mNomArchivo))
                                    Result.XML = GetBytes(String.Format("{0}\{1}{2}\{3}.xml", mEstacion.ConfiguracionFE.DirectorioXML.Trim(), mFactura.Fecha_Emision.Year, mFactura.Fecha_Emision.Month.ToString().PadLeft(2, "0"c), mNomArchivo))

                                    ' Reads the same files again to give clients a Base64 text
                                    ' copy alongside the raw bytes.
                                    Result.PDFstring = GetBytesString(String.Format("{0}\{1}{2}\{3}.pdf", mEstacion.ConfiguracionFE.DirectorioPDF.Trim(), mFactura.Fecha_Emision.Year, mFactura.Fecha_Emision.Month.ToString().PadLeft(2, "0"c), mNomArchivo))
                                    Result.XMLstring = GetBytesString(String.Format("{0}\{1}{2}\{3}.xml", mEstacion.ConfiguracionFE.DirectorioXML.Trim(), mFactura.Fecha_Emision.Year, mFactura.Fecha_Emision.Month.ToString().PadLeft(2, "0"c), mNomArchivo))

                                Else
                                    Result.Estatus = False
                                    Result.Respuesta = mFacturas.RespuestaTransaccion
                                End If
                            Else
                                Result.Estatus = False
                                Result.Respuesta = "Error al registrar la Factura"
                            End If
                        Else
                            Result.Estatus = False
                            Result.Respuesta = "RFC NO EXISTE EN LA GASOLINERA"
                        End If
                    Else
                        Result.Estatus = False
                        Result.Respuesta = "RFC NO EXISTE EN LA GASOLINERA:ERROR"
                    End If
                Else
                    Result.Estatus = False
                    Result.Respuesta = "CODIGO DEL TICKET INCORRECTO"
                End If
            Else
                Result.Estatus = False
                Result.Respuesta = "NO SE ENCONTRO"
                If mFacturas.EstadoTransaccion.Trim() <> "" Then
                    Result.Respuesta = Result.Respuesta + " " + mFacturas.EstadoTransaccion
                End If
            End If
            ' Releases the invoice helper on every branch once the series check has passed.
            mFacturas.Dispose()
        Else
            Result.Estatus = False
            Result.Respuesta = "NO SE A CONFIGURADO LA SERIE ELECTRONICA DE AUTOFACTURACION"
        End If
        Return Result

    End Function

    ''' <summary>
    ''' Swaps backslashes for the platform separator so the same path string works outside Windows,
    ''' and returns Nothing when the file does not exist.
    ''' </summary>
    Protected Function GetBytes(ByVal Path As String) As Byte()
        Dim mBytes() As Byte = Nothing
        Path = Path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        If System.IO.File.Exists(Path) Then
            mBytes = System.IO.File.ReadAllBytes(Path)
        End If
        Return mBytes
    End Function

    ''' <summary>
    ''' Converts backslashes the same way as GetBytes and returns the file contents as a Base64
    ''' string.
    ''' </summary>
    Protected Function GetBytesString(ByVal Path As String) As String
        Dim mBytes() As Byte = Nothing
        Path = Path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        If System.IO.File.Exists(Path) Then
            mBytes = System.IO.File.ReadAllBytes(Path)
        End If
        Return Convert.ToBase64String(mBytes)
    End Function
End Class
