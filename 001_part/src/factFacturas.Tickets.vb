''' <summary>
''' Tickets de venta (TMovimientos): cargar un ticket y facturar tickets, para la autofacturación
''' (autofactura.aspx y factWS.asmx).
''' </summary>
Partial Public Class factFacturas

    ''' <summary>Un ticket de venta. Producto es la descripción del producto; IEPS la cuota por unidad.</summary>
    Public Class factMovimiento
        Property CodigoTicket As Integer
        Property Producto As String = ""
        Property Volumen As Decimal
        Property Precio As Decimal
        Property Monto As Decimal
        Property IEPS As Decimal
        Property NumFactura As Integer
    End Class

    ''' <summary>El ticket que cargó CargarTicket.</summary>
    Public Property Movimiento As New factMovimiento

    ''' <summary>
    ''' Carga en Movimiento el ticket NumMov; con CodigoTicket distinto de 0, sólo si su código es ése.
    ''' Con SinFacturar = 1 un ticket ya facturado no se carga y EstadoTransaccion lo dice.
    ''' </summary>
    Function CargarTicket(ByVal NumMov As Integer, ByVal CodigoTicket As Integer, ByVal SinFacturar As Integer) As Boolean
        mEstadoTransaccion = ""
        DataAdapter("SELECT TM.CodigoTicket, TP.Descripcion as Producto, TM.Volumen, TM.Precio, TM.Monto, TP.IEPS, TM.NumFactura " &
                    "FROM TMovimientos TM " &
                    "INNER JOIN TProductos TP ON TM.Producto = TP.Codigo " &
                    "WHERE TM.NumMov = @NumMov " &
                    "AND (TM.CodigoTicket = @CodigoTicket or @CodigoTicket = 0)")
        With objDA.SelectCommand.Parameters
            .Add("@NumMov", SqlDbType.Int).Value = NumMov
            .Add("@CodigoTicket", SqlDbType.Int).Value = CodigoTicket
        End With
        If Not Llenar("Ocurrió un error al consultar el Ticket.") OrElse Data.Rows.Count = 0 Then
            Return False
        End If

        With Data.Rows(0)
            Movimiento = New factMovimiento
            Movimiento.CodigoTicket = ToEntero(.Item("CodigoTicket"))
            Movimiento.Producto = .Item("Producto").ToString()
            Movimiento.Volumen = CDec(.Item("Volumen"))
            Movimiento.Precio = CDec(.Item("Precio"))
            Movimiento.Monto = CDec(.Item("Monto"))
            Movimiento.IEPS = CDec(.Item("IEPS"))
            Movimiento.NumFactura = ToEntero(.Item("NumFactura"))
        End With
        If SinFacturar = 1 AndAlso Movimiento.NumFactura <> 0 Then
            mEstadoTransaccion = "EL TICKET YA FUE FACTURADO"
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' El renglón de factura de un ticket: Precio y Monto los del ticket (con impuestos); el IVA de
    ''' la tasa TasaIVA es el que lleva el monto sin el IEPS del ticket.
    ''' </summary>
    Public Shared Function ArticuloTicket(ByVal Ticket As factMovimiento, ByVal TasaIVA As Decimal) As factArticulosFactura
        Dim Articulo As New factArticulosFactura
        Articulo.Volumen = Ticket.Volumen
        Articulo.Descripcion = Ticket.Producto.Trim()
        Articulo.Precio = Ticket.Precio
        Articulo.Monto = Ticket.Monto
        Articulo.IEPS = Ticket.IEPS
        Articulo.TotalIEPS = Math.Round(Ticket.IEPS * Ticket.Volumen, 4)
        Articulo.TotalIVA = Math.Round((Ticket.Monto - Articulo.TotalIEPS) * TasaIVA / (100 + TasaIVA), 4)
        Return Articulo
    End Function

    ''' <summary>
    ''' Registra la factura de contado de los tickets NumMov (folios separados por comas), que no deben
    ''' estar facturados, los marca como facturados en ella y la pide al servicio de facturación
    ''' electrónica (la solicitud queda en NumTransaccion). False si no se pudo.
    ''' </summary>
    Function RealizarFactura(ByVal NumSerie As Integer, ByVal NumMov As String, ByVal NumEmpresa As Integer, ByVal NumUsuario As Integer, ByVal Monto As Decimal,
                             ByVal TipoPago As Integer, ByVal NumCtaPago As String, ByVal Concepto As String, ByVal EnviarCorreo As Integer) As Boolean
        Dim TasaIVA As Decimal = 0
        DataAdapter("SELECT Tasa FROM TImpuestos WHERE TipoImpuesto = 1 AND TipoAplicacionImpuesto = 1")
        If Not Llenar("Ocurrió un error al consultar los Impuestos.") Then Return False
        If Data.Rows.Count > 0 Then TasaIVA = CDec(Data.Rows(0).Item("Tasa"))

        Dim Folios() As String = NumMov.Split(","c)
        Dim Articulos(Folios.Length - 1) As factArticulosFactura
        For i As Integer = 0 To Folios.Length - 1
            If Not CargarTicket(ToEntero(Folios(i)), 0, 1) Then Return False
            Articulos(i) = ArticuloTicket(Movimiento, TasaIVA)
        Next

        Dim NumFactura As Integer = GuardarFactura(NumSerie, NumEmpresa, NumUsuario, Monto, TasaIVA, 1, TipoPago, NumCtaPago, Concepto.Trim(), EnviarCorreo, ToEntero(Folios(0)), Articulos)
        If NumFactura = 0 Then Return False

        For Each Folio As String In Folios
            DataCommand("UPDATE TMovimientos SET NumFactura = @NumFactura, NumSerie = @NumSerie WHERE NumMov = @NumMov")
            With objCmd.Parameters
                .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
                .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
                .Add("@NumMov", SqlDbType.Int).Value = ToEntero(Folio)
            End With
            If Not Ejecutar("Ocurrió un error al marcar el Ticket como facturado.") Then Return False
        Next

        Return SolicitarFacturaElectronica(SolicitudFactura, NumFactura, NumSerie, EnviarCorreo) <> 0
    End Function

End Class
