Imports System.Data.SqlClient

''' <summary>
''' Facturas: su captura (facturaespecial), su búsqueda y las solicitudes al servicio de facturación
''' electrónica, que timbra la factura y contesta en TSolicitudesFE.
''' </summary>
Partial Public Class factFacturas

    ' Tipos de solicitud al servicio de facturación electrónica (TSolicitudesFE.TipoSolicitud).
    Public Const SolicitudFactura As Integer = 1
    Public Const SolicitudNotaCredito As Integer = 2
    Public Const SolicitudCancelacionNotaCredito As Integer = 3

    ' Segundos que EsperarRespuesta espera la respuesta del servicio.
    Public Const SegundosEsperaRespuesta As Integer = 60

    Private mNumTransaccion As Integer
    Private mNombreArchivo As String = ""
    Private mRespuestaTransaccion As String = ""
    Private mEstadoTransaccion As String = ""

    ''' <summary>La última solicitud hecha al servicio de facturación electrónica.</summary>
    ReadOnly Property NumTransaccion() As Integer
        Get
            Return mNumTransaccion
        End Get
    End Property

    ''' <summary>El archivo (sin extensión) de la última respuesta satisfactoria.</summary>
    ReadOnly Property NombreArchivo() As String
        Get
            Return mNombreArchivo
        End Get
    End Property

    ''' <summary>La respuesta del servicio: "00" + NombreArchivo, o el código de error y su texto.</summary>
    ReadOnly Property RespuestaTransaccion() As String
        Get
            Return mRespuestaTransaccion
        End Get
    End Property

    ''' <summary>En qué quedó la última operación: TERMINADA, ERROR, PENDIENTE o el motivo.</summary>
    ReadOnly Property EstadoTransaccion() As String
        Get
            Return mEstadoTransaccion
        End Get
    End Property

    <Serializable()>
    Public Class factFactura
        Property NumFactura() As Integer
        Property NumSerie() As Integer
        Property NumEmpresa() As Integer
        Property Fecha_Emision() As Date
        Property Monto() As Decimal
        ' Tasa de IVA de la factura (16 = 16%).
        Property IVA() As Decimal
        Property MontoPagado() As Decimal
        Property MontoGeneradoNC() As Decimal
        Property Cancelada() As Boolean
        ' 1 contado, 2 crédito (2 y 4 son de crédito).
        Property TipoFactura() As Integer
        Property SerieE() As String = ""
        Property NumFacturaE() As Integer
        Property RazonSocial() As String = ""
        Property Direccion() As String = ""
        Property Colonia() As String = ""
        Property Ciudad() As String = ""
        Property RFC() As String = ""
        Property Email() As String = ""
        Property ArticulosFactura() As factArticulosFactura()
    End Class

    ''' <summary>Renglón de factura: Precio y Monto con impuestos, IEPS por unidad.</summary>
    <Serializable()>
    Public Class factArticulosFactura
        Property NumFactura() As Integer
        Property NumSerie() As Integer
        Property Volumen() As Double
        Property Descripcion() As String = ""
        Property Precio() As Double
        Property Monto() As Double
        Property IEPS() As Double
        Property TotalIEPS() As Double
        Property TotalIVA() As Double
    End Class

    <Serializable()>
    Public Class factProducto
        Property ENCONTRADO() As Boolean
        Property Precio() As Double
        Property IEPS() As Double
    End Class

    ''' <summary>Las series de facturas.</summary>
    Function BuscarSeries() As DataTable
        DataAdapter("SELECT NumSerie, Descripcion, NumFacturaSerie FROM TSeries ORDER BY NumSerie")
        Llenar("Ocurrió un error al consultar las Series.")
        Return Data
    End Function

    ''' <summary>El producto con ese código; ENCONTRADO dice si está.</summary>
    Function BuscarProducto(ByVal Codigo As String) As factProducto
        Dim Producto As New factProducto
        DataAdapter("SELECT Precio, IEPS FROM TProductos WHERE Codigo = @Codigo")
        objDA.SelectCommand.Parameters.Add("@Codigo", SqlDbType.VarChar).Value = Codigo.Trim()
        If Llenar("Ocurrió un error al consultar el Producto.") AndAlso Data.Rows.Count > 0 Then
            With Data.Rows(0)
                Producto.ENCONTRADO = True
                Producto.Precio = ToDouble(.Item("Precio"))
                Producto.IEPS = ToDouble(.Item("IEPS"))
            End With
        End If
        Return Producto
    End Function

    ''' <summary>Cuántas empresas tienen ese RFC.</summary>
    Function VerificarRFCs(ByVal RFC As String) As Integer
        DataAdapter("SELECT COUNT(*) AS Empresas FROM TEmpresas " &
                    "WHERE NumEmpresa > 0 AND Siglas <> 'BORRADO.' AND RFC = @RFC")
        objDA.SelectCommand.Parameters.Add("@RFC", SqlDbType.VarChar).Value = RFC.Trim()
        If Llenar("Ocurrió un error al verificar el RFC.") AndAlso Data.Rows.Count > 0 Then
            Return ToEntero(Data.Rows(0).Item("Empresas"))
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Las empresas con ese RFC (y razón social, si se da) para elegir una. La razón social va
    ''' seguida de dos espacios, como en una columna de ancho fijo: la página la corta ahí.
    ''' </summary>
    Function CargarEmpresas(ByVal RFC As String, ByVal RazonSocial As String) As DataTable
        DataAdapter("SELECT NumEmpresa, RFC, Siglas, RazonSocial + '  ' AS RazonSocial, Direccion, Ciudad " &
                    "FROM TEmpresas " &
                    "WHERE NumEmpresa > 0 AND Siglas <> 'BORRADO.' AND RFC = @RFC " &
                    "AND (RazonSocial Like '%'+@RazonSocial+'%' or @RazonSocial = '') " &
                    "ORDER BY RazonSocial")
        With objDA.SelectCommand.Parameters
            .Add("@RFC", SqlDbType.VarChar).Value = RFC.Trim()
            .Add("@RazonSocial", SqlDbType.VarChar).Value = RazonSocial.Trim()
        End With
        Llenar("Ocurrió un error al consultar las Empresas.")
        Return Data
    End Function

    ''' <summary>La factura electrónica de folio NumFacturaE en la serie SerieE; NumFactura = 0 si no
    ''' está.</summary>
    Function BuscarFacturaE(ByVal NumFacturaE As Integer, ByVal SerieE As String) As factFactura
        DataAdapter(SelectFactura & "WHERE TF.NumFacturaE = @NumFacturaE AND TF.SerieE = @SerieE ORDER BY TF.NumFactura")
        With objDA.SelectCommand.Parameters
            .Add("@NumFacturaE", SqlDbType.Int).Value = NumFacturaE
            .Add("@SerieE", SqlDbType.VarChar).Value = SerieE.Trim()
        End With
        Return LeerFactura()
    End Function

    ''' <summary>La factura por su número interno y su serie (NumSerie).</summary>
    Function BuscarFacturaE(ByVal NumFactura As Integer, ByVal NumSerie As Integer) As factFactura
        DataAdapter(SelectFactura & "WHERE TF.NumFactura = @NumFactura AND TF.NumSerie = @NumSerie")
        With objDA.SelectCommand.Parameters
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
        End With
        Return LeerFactura()
    End Function

    ''' <summary>La factura de la solicitud ID (NumTransaccion) al servicio de facturación.</summary>
    Function BuscarFacturaE(ByVal ID As Integer) As factFactura
        DataAdapter(SelectFactura &
                    "INNER JOIN TSolicitudesFE TS ON TS.NumDocumento = TF.NumFactura AND TS.NumSerie = TF.NumSerie " &
                    "WHERE TS.ID = @ID AND TS.TipoSolicitud = @TipoSolicitud")
        With objDA.SelectCommand.Parameters
            .Add("@ID", SqlDbType.Int).Value = ID
            .Add("@TipoSolicitud", SqlDbType.Int).Value = SolicitudFactura
        End With
        Return LeerFactura()
    End Function

    Private Const SelectFactura As String =
        "SELECT TF.NumFactura, TF.NumSerie, TF.NumEmpresa, TF.Fecha_Emision, TF.Monto, TF.IVA, " &
        "TF.MontoPagado, TF.MontoGeneradoNC, TF.Cancelada, TF.TipoFactura, TF.SerieE, TF.NumFacturaE, " &
        "TE.RazonSocial, TE.Direccion, TE.Colonia, TE.Ciudad, TE.RFC, TE.Email " &
        "FROM TFacturas TF INNER JOIN TEmpresas TE ON TE.NumEmpresa = TF.NumEmpresa "

    ' Lee la primera factura de la consulta en curso con sus renglones.
    Private Function LeerFactura() As factFactura
        Dim Factura As New factFactura
        If Not Llenar("Ocurrió un error al consultar la Factura.") OrElse Data.Rows.Count = 0 Then
            Return Factura
        End If
        With Data.Rows(0)
            Factura.NumFactura = ToEntero(.Item("NumFactura"))
            Factura.NumSerie = ToEntero(.Item("NumSerie"))
            Factura.NumEmpresa = ToEntero(.Item("NumEmpresa"))
            Factura.Fecha_Emision = CDate(.Item("Fecha_Emision"))
            Factura.Monto = ToDouble(.Item("Monto"))
            Factura.IVA = ToDouble(.Item("IVA"))
            Factura.MontoPagado = ToDouble(.Item("MontoPagado"))
            Factura.MontoGeneradoNC = ToDouble(.Item("MontoGeneradoNC"))
            Factura.Cancelada = CBool(.Item("Cancelada"))
            Factura.TipoFactura = ToEntero(.Item("TipoFactura"))
            Factura.SerieE = .Item("SerieE").ToString()
            Factura.NumFacturaE = ToEntero(.Item("NumFacturaE"))
            Factura.RazonSocial = .Item("RazonSocial").ToString()
            Factura.Direccion = .Item("Direccion").ToString()
            Factura.Colonia = .Item("Colonia").ToString()
            Factura.Ciudad = .Item("Ciudad").ToString()
            Factura.RFC = .Item("RFC").ToString()
            Factura.Email = .Item("Email").ToString()
        End With

        DataAdapter("SELECT Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA FROM TArticulosFactura " &
                    "WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie ORDER BY Renglon")
        With objDA.SelectCommand.Parameters
            .Add("@NumFactura", SqlDbType.Int).Value = Factura.NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = Factura.NumSerie
        End With
        If Llenar("Ocurrió un error al consultar los Artículos de la Factura.") Then
            Dim Articulos(Data.Rows.Count - 1) As factArticulosFactura
            For i As Integer = 0 To Data.Rows.Count - 1
                Articulos(i) = New factArticulosFactura
                With Data.Rows(i)
                    Articulos(i).NumFactura = Factura.NumFactura
                    Articulos(i).NumSerie = Factura.NumSerie
                    Articulos(i).Volumen = ToDouble(.Item("Volumen"))
                    Articulos(i).Descripcion = .Item("Descripcion").ToString()
                    Articulos(i).Precio = ToDouble(.Item("Precio"))
                    Articulos(i).Monto = ToDouble(.Item("Monto"))
                    Articulos(i).IEPS = ToDouble(.Item("IEPS"))
                    Articulos(i).TotalIEPS = ToDouble(.Item("TotalIEPS"))
                    Articulos(i).TotalIVA = ToDouble(.Item("TotalIVA"))
                End With
            Next
            Factura.ArticulosFactura = Articulos
        End If
        Return Factura
    End Function

    ''' <summary>
    ''' Registra la factura de facturaespecial con los renglones capturados en DatosFactura (el último
    ''' renglón es el de captura) y los impuestos de DatosTotales, y la pide al servicio de
    ''' facturación electrónica. Devuelve la solicitud (NumTransaccion) que espera EsperarRespuesta,
    ''' 0 si no se pudo registrar.
    ''' </summary>
    Function RealizarFacturaEspecial(ByVal NumSerie As Integer, ByVal NumEmpresa As Integer, ByVal NumUsuario As Integer, ByVal Total As Decimal,
                                     ByVal TipoPago As Integer, ByVal NumCtaPago As String, ByVal Concepto As String, ByVal EnviarCorreo As Integer,
                                     ByVal DatosFactura As DataGrid, ByVal DatosTotales As DataGrid) As Integer
        Dim Impuestos As DataTable = ImpuestosCapturados(DatosTotales)
        Dim TasaIVA As Double = 0
        Dim IEPSDesglosado As Boolean = False
        For Each Impuesto As DataRow In Impuestos.Rows
            If Impuesto("TipoImpuesto") = 1 And Impuesto("TipoAplicacionImpuesto") = 1 Then TasaIVA = Impuesto("Tasa")
            If Impuesto("TipoImpuesto") = 3 Then IEPSDesglosado = True
        Next

        Dim Articulos(DatosFactura.Items.Count - 2) As factArticulosFactura
        For i As Integer = 0 To DatosFactura.Items.Count - 2
            Dim Fila As DataGridItem = DatosFactura.Items(i)
            Articulos(i) = ArticuloCapturado(ToDouble(CType(Fila.FindControl("lblCantidad"), Label).Text),
                                             CType(Fila.FindControl("lblDescripcion"), Label).Text,
                                             CDbl(CType(Fila.FindControl("lblImporte"), Label).Text),
                                             ToDouble(CType(Fila.FindControl("lblIEPS"), Label).Text),
                                             ToDouble(CType(Fila.FindControl("lblTotalIEPS"), Label).Text),
                                             TasaIVA, IEPSDesglosado)
        Next

        Dim TipoFactura As Integer = 1
        DataAdapter("SELECT TipoEmpresa FROM TEmpresas WHERE NumEmpresa = @NumEmpresa")
        objDA.SelectCommand.Parameters.Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        If Llenar("Ocurrió un error al consultar la Empresa.") AndAlso Data.Rows.Count > 0 AndAlso ToEntero(Data.Rows(0).Item("TipoEmpresa")) = 1 Then
            TipoFactura = 2
        End If

        Dim NumFactura As Integer = GuardarFactura(NumSerie, NumEmpresa, NumUsuario, Total, TasaIVA, TipoFactura, TipoPago, NumCtaPago, Concepto.Trim(), EnviarCorreo, 0, Articulos)
        If NumFactura = 0 Then Return 0

        Dim Renglon As Integer = 0
        For Each Impuesto As DataRow In Impuestos.Rows
            Renglon += 1
            DataCommand("INSERT INTO TImpuestosFactura (NumFactura, NumSerie, Renglon, Descripcion, Importe, TipoImpuesto, TipoAplicacionImpuesto, Tasa) " &
                        "VALUES (@NumFactura, @NumSerie, @Renglon, @Descripcion, @Importe, @TipoImpuesto, @TipoAplicacionImpuesto, @Tasa)")
            With objCmd.Parameters
                .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
                .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
                .Add("@Renglon", SqlDbType.Int).Value = Renglon
                .Add("@Descripcion", SqlDbType.VarChar).Value = Impuesto("Descripcion")
                .Add("@Importe", SqlDbType.Money).Value = Impuesto("Importe")
                .Add("@TipoImpuesto", SqlDbType.Int).Value = Impuesto("TipoImpuesto")
                .Add("@TipoAplicacionImpuesto", SqlDbType.Int).Value = Impuesto("TipoAplicacionImpuesto")
                .Add("@Tasa", SqlDbType.Decimal).Value = Impuesto("Tasa")
            End With
            If Not Ejecutar("Ocurrió un error al registrar los Impuestos de la Factura.") Then Return 0
        Next

        Return SolicitarFacturaElectronica(SolicitudFactura, NumFactura, NumSerie, EnviarCorreo)
    End Function

    ''' <summary>
    ''' El renglón de factura de un renglón capturado: Importe es Cantidad × Precio sin IVA (con el
    ''' IEPS dentro si no se desglosa). El IVA se calcula sobre el importe sin IEPS; Monto y Precio
    ''' llevan todos los impuestos.
    ''' </summary>
    Private Shared Function ArticuloCapturado(ByVal Cantidad As Double, ByVal Descripcion As String, ByVal Importe As Double, ByVal IEPS As Double,
                                             ByVal TotalIEPS As Double, ByVal TasaIVA As Double, ByVal IEPSDesglosado As Boolean) As factArticulosFactura
        Dim Articulo As New factArticulosFactura
        Dim Base As Double = If(IEPSDesglosado, Importe, Importe - TotalIEPS)
        Articulo.Volumen = Cantidad
        Articulo.Descripcion = Descripcion.Trim()
        Articulo.IEPS = IEPS
        Articulo.TotalIEPS = TotalIEPS
        Articulo.TotalIVA = Math.Round(Base * TasaIVA / 100, 4)
        Articulo.Monto = Math.Round(Base + Articulo.TotalIVA + TotalIEPS, 4)
        Articulo.Precio = If(Cantidad = 0, 0, Math.Round(Articulo.Monto / Cantidad, 4))
        Return Articulo
    End Function

    ' Los renglones de impuestos (los que tienen tipo) de la tabla de totales de la página.
    Private Function ImpuestosCapturados(ByVal DatosTotales As DataGrid) As DataTable
        Dim Impuestos As New DataTable
        Impuestos.Columns.Add("Descripcion", GetType(String))
        Impuestos.Columns.Add("Importe", GetType(Decimal))
        Impuestos.Columns.Add("TipoImpuesto", GetType(Integer))
        Impuestos.Columns.Add("TipoAplicacionImpuesto", GetType(Integer))
        Impuestos.Columns.Add("Tasa", GetType(Decimal))
        For Each Fila As DataGridItem In DatosTotales.Items
            Dim Tipo As String = CType(Fila.FindControl("txtTipoImpuesto"), TextBox).Text.Trim()
            If Tipo <> "" Then
                Impuestos.Rows.Add(CType(Fila.FindControl("lblDescripcion"), Label).Text.Trim(),
                                   CDec(CType(Fila.FindControl("txtImporte"), TextBox).Text),
                                   ToEntero(Tipo),
                                   ToEntero(CType(Fila.FindControl("txtTipoAplicacionImpuesto"), TextBox).Text),
                                   CDec(CType(Fila.FindControl("txtTasa"), TextBox).Text))
            End If
        Next
        Return Impuestos
    End Function

    ''' <summary>
    ''' Registra una factura con sus renglones en la serie NumSerie, con el siguiente número interno
    ''' de la serie; SerieE es la de la serie y NumFacturaE queda en 0 hasta que el servicio la timbra.
    ''' Devuelve NumFactura, 0 si no se pudo.
    ''' </summary>
    Private Function GuardarFactura(ByVal NumSerie As Integer, ByVal NumEmpresa As Integer, ByVal NumUsuario As Integer, ByVal Monto As Decimal, ByVal TasaIVA As Decimal,
                            ByVal TipoFactura As Integer, ByVal TipoPago As Integer, ByVal NumCtaPago As String, ByVal Concepto As String,
                            ByVal EnviarCorreo As Integer, ByVal NumMov As Integer, ByVal Articulos As factArticulosFactura()) As Integer
        DataAdapter("SELECT Descripcion, (SELECT COALESCE(MAX(NumFactura), 0) FROM TFacturas WHERE NumSerie = @NumSerie) + 1 AS NumFactura " &
                    "FROM TSeries WHERE NumSerie = @NumSerie")
        objDA.SelectCommand.Parameters.Add("@NumSerie", SqlDbType.Int).Value = NumSerie
        If Not Llenar("Ocurrió un error al numerar la Factura.") OrElse Data.Rows.Count = 0 Then Return 0
        Dim NumFactura As Integer = ToEntero(Data.Rows(0).Item("NumFactura"))
        Dim SerieE As String = Data.Rows(0).Item("Descripcion").ToString().Trim()

        ' De contado se paga al facturar; de crédito queda el adeudo.
        Dim MontoPagado As Decimal = If(TipoFactura = 2 Or TipoFactura = 4, 0, Monto)
        DataCommand("INSERT INTO TFacturas (NumFactura, NumSerie, NumEmpresa, NumUsuario, Fecha_Emision, Concepto, Monto, IVA, MontoPagado, Adeudo, " &
                    "MontoGeneradoNC, Cancelada, TipoFactura, TipoPago, NumCtaPago, SerieElectronica, SerieE, NumFacturaE, NombreArchivo, EnviarCorreo, NumMov) " &
                    "VALUES (@NumFactura, @NumSerie, @NumEmpresa, @NumUsuario, @Fecha_Emision, @Concepto, @Monto, @IVA, @MontoPagado, @Adeudo, " &
                    "0, 0, @TipoFactura, @TipoPago, @NumCtaPago, 1, @SerieE, 0, '', @EnviarCorreo, @NumMov)")
        With objCmd.Parameters
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
            .Add("@NumUsuario", SqlDbType.Int).Value = NumUsuario
            .Add("@Fecha_Emision", SqlDbType.DateTime).Value = Now
            .Add("@Concepto", SqlDbType.VarChar).Value = Concepto
            .Add("@Monto", SqlDbType.Money).Value = Monto
            .Add("@IVA", SqlDbType.Decimal).Value = TasaIVA
            .Add("@MontoPagado", SqlDbType.Money).Value = MontoPagado
            .Add("@Adeudo", SqlDbType.Money).Value = Monto - MontoPagado
            .Add("@TipoFactura", SqlDbType.Int).Value = TipoFactura
            .Add("@TipoPago", SqlDbType.Int).Value = TipoPago
            .Add("@NumCtaPago", SqlDbType.VarChar).Value = NumCtaPago.Trim()
            .Add("@SerieE", SqlDbType.VarChar).Value = SerieE
            .Add("@EnviarCorreo", SqlDbType.Bit).Value = (EnviarCorreo = 1)
            .Add("@NumMov", SqlDbType.Int).Value = NumMov
        End With
        If Not Ejecutar("Ocurrió un error al registrar la Factura.") Then Return 0

        For i As Integer = 0 To Articulos.Length - 1
            DataCommand("INSERT INTO TArticulosFactura (NumFactura, NumSerie, Renglon, Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA) " &
                        "VALUES (@NumFactura, @NumSerie, @Renglon, @Volumen, @Descripcion, @Precio, @Monto, @IEPS, @TotalIEPS, @TotalIVA)")
            With objCmd.Parameters
                .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
                .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
                .Add("@Renglon", SqlDbType.Int).Value = i + 1
                .Add("@Volumen", SqlDbType.Decimal).Value = Articulos(i).Volumen
                .Add("@Descripcion", SqlDbType.VarChar).Value = Articulos(i).Descripcion
                .Add("@Precio", SqlDbType.Decimal).Value = Articulos(i).Precio
                .Add("@Monto", SqlDbType.Decimal).Value = Articulos(i).Monto
                .Add("@IEPS", SqlDbType.Decimal).Value = Articulos(i).IEPS
                .Add("@TotalIEPS", SqlDbType.Decimal).Value = Articulos(i).TotalIEPS
                .Add("@TotalIVA", SqlDbType.Decimal).Value = Articulos(i).TotalIVA
            End With
            If Not Ejecutar("Ocurrió un error al registrar los Artículos de la Factura.") Then Return 0
        Next
        Return NumFactura
    End Function

    ''' <summary>
    ''' Deja al servicio de facturación electrónica la solicitud de timbrar (o cancelar) el documento
    ''' NumDocumento de la serie NumSerie. Devuelve el ID de la solicitud (también en NumTransaccion),
    ''' 0 si no se pudo.
    ''' </summary>
    Private Function SolicitarFacturaElectronica(ByVal TipoSolicitud As Integer, ByVal NumDocumento As Integer, ByVal NumSerie As Integer, ByVal EnviarCorreo As Integer) As Integer
        mNumTransaccion = 0
        DataAdapter("INSERT INTO TSolicitudesFE (TipoSolicitud, NumDocumento, NumSerie, EnviarCorreo, Estado, Respuesta, FechaSolicitud) " &
                    "VALUES (@TipoSolicitud, @NumDocumento, @NumSerie, @EnviarCorreo, 0, '', @FechaSolicitud) " &
                    "SELECT @@IDENTITY AS ID")
        With objDA.SelectCommand.Parameters
            .Add("@TipoSolicitud", SqlDbType.Int).Value = TipoSolicitud
            .Add("@NumDocumento", SqlDbType.Int).Value = NumDocumento
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
            .Add("@EnviarCorreo", SqlDbType.Bit).Value = (EnviarCorreo = 1)
            .Add("@FechaSolicitud", SqlDbType.DateTime).Value = Now
        End With
        If Llenar("Ocurrió un error al solicitar la Factura Electrónica.") AndAlso Data.Rows.Count > 0 Then
            mNumTransaccion = ToEntero(Data.Rows(0).Item("ID"))
        End If
        Return mNumTransaccion
    End Function

    ''' <summary>
    ''' Espera la respuesta del servicio de facturación electrónica a la solicitud ID, pedida en
    ''' Inicio: "00" + NombreArchivo si se timbró, si no el código de error y su texto.
    ''' </summary>
    Function EsperarRespuesta(ByVal ID As Integer, ByVal Inicio As Date) As String
        mNombreArchivo = ""
        mRespuestaTransaccion = "01NO SE PUDO REGISTRAR LA SOLICITUD DE FACTURA ELECTRONICA"
        mEstadoTransaccion = ""
        If ID = 0 Then Return mRespuestaTransaccion
        Do
            DataAdapter("SELECT Estado, Respuesta FROM TSolicitudesFE WHERE ID = @ID")
            objDA.SelectCommand.Parameters.Add("@ID", SqlDbType.Int).Value = ID
            If Not Llenar("Ocurrió un error al consultar la respuesta de la Factura Electrónica.") Then
                mRespuestaTransaccion = "02ERROR AL CONSULTAR LA RESPUESTA DE LA FACTURA ELECTRONICA"
                Exit Do
            End If
            If Data.Rows.Count > 0 AndAlso ToEntero(Data.Rows(0).Item("Estado")) <> 0 Then
                mRespuestaTransaccion = Data.Rows(0).Item("Respuesta").ToString().Trim()
                mEstadoTransaccion = If(Left(mRespuestaTransaccion, 2) = "00", "TERMINADA", "ERROR")
                If mEstadoTransaccion = "TERMINADA" Then mNombreArchivo = mRespuestaTransaccion.Substring(2)
                Exit Do
            End If
            If Now > Inicio.AddSeconds(SegundosEsperaRespuesta) Then
                mRespuestaTransaccion = "98NO HUBO RESPUESTA DEL SERVICIO DE FACTURACION ELECTRONICA"
                mEstadoTransaccion = "PENDIENTE"
                Exit Do
            End If
            Threading.Thread.Sleep(250)
        Loop
        Return mRespuestaTransaccion
    End Function

End Class
