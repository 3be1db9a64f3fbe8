Imports System.Data.SqlClient

''' <summary>
''' Notas de crédito (nota_credito): se generan de una factura de crédito, se aplican a una factura
''' y se cancelan; el servicio de facturación electrónica las timbra y cancela.
''' </summary>
Partial Public Class factFacturas

    <Serializable()>
    Public Class factNotaCredito
        Property NumNotaCredito() As Integer
        Property NumSerieNC() As Integer
        Property NumEmpresa() As Integer
        Property NumUsuario() As Integer
        Property Fecha_Emision() As Date
        Property Concepto() As String = ""
        Property InfoAdicional() As String = ""
        Property Monto() As Decimal
        ' Tasa de IVA (16 = 16%).
        Property IVA() As Decimal
        Property Porcentaje() As Double
        Property NumFacturaPadre() As Integer
        Property NumSeriePadre() As Integer
        Property NumFacturaAplicada() As Integer
        Property NumSerieAplicada() As Integer
        Property Aplicada() As Boolean
        Property Cancelada() As Boolean
        Property SerieE() As String = ""
        Property NumNotaCreditoE() As Integer
        Property NombreArchivo() As String = ""
        Property RazonSocial() As String = ""
        Property RFC() As String = ""
        Property Direccion() As String = ""
        Property Colonia() As String = ""
        Property Ciudad() As String = ""
        Property Email() As String = ""
        Property ArticulosNotaCredito() As factArticulosNotaCredito()
    End Class

    ''' <summary>Renglón de nota de crédito: Precio y Monto con impuestos, IEPS por unidad.</summary>
    <Serializable()>
    Public Class factArticulosNotaCredito
        Property NumNotaCredito() As Integer
        Property NumSerieNC() As Integer
        Property Volumen() As Double
        Property Descripcion() As String = ""
        Property Precio() As Double
        Property Monto() As Double
        Property IEPS() As Double
        Property TotalIEPS() As Double
        Property TotalIVA() As Double
    End Class

    ''' <summary>Las series de notas de crédito con su folio siguiente.</summary>
    Function BuscarSeriesNC() As DataTable
        DataAdapter("SELECT NumSerieNC, SerieBF, NumNCSiguiente FROM TSeriesNC ORDER BY NumSerieNC")
        Llenar("Ocurrió un error al consultar las Series de Notas de Crédito.")
        Return Data
    End Function

    ''' <summary>La nota de crédito electrónica de folio NumNotaCreditoE en la serie SerieE;
    ''' NumNotaCredito = 0 si no está.</summary>
    Function BuscarNotaCreditoE(ByVal NumNotaCreditoE As String, ByVal SerieE As String) As factNotaCredito
        Dim NotaCredito As New factNotaCredito
        DataAdapter("SELECT NC.NumNotaCredito, NC.NumSerieNC, NC.NumEmpresa, NC.NumUsuario, NC.Fecha_Emision, NC.Concepto, NC.InfoAdicional, " &
                    "NC.Monto, NC.IVA, NC.Porcentaje, NC.NumFacturaPadre, NC.NumSeriePadre, NC.NumFacturaAplicada, NC.NumSerieAplicada, " &
                    "NC.Aplicada, NC.Cancelada, NC.SerieE, NC.NumNotaCreditoE, NC.NombreArchivo, " &
                    "TE.RazonSocial, TE.RFC, TE.Direccion, TE.Colonia, TE.Ciudad, TE.Email " &
                    "FROM TNotasCredito NC INNER JOIN TEmpresas TE ON TE.NumEmpresa = NC.NumEmpresa " &
                    "WHERE NC.NumNotaCreditoE = @NumNotaCreditoE AND NC.SerieE = @SerieE ORDER BY NC.NumNotaCredito")
        With objDA.SelectCommand.Parameters
            .Add("@NumNotaCreditoE", SqlDbType.Int).Value = ToEntero(NumNotaCreditoE)
            .Add("@SerieE", SqlDbType.VarChar).Value = SerieE.Trim()
        End With
        If Not Llenar("Ocurrió un error al consultar la Nota de Crédito.") OrElse Data.Rows.Count = 0 Then
            Return NotaCredito
        End If
        With Data.Rows(0)
            NotaCredito.NumNotaCredito = ToEntero(.Item("NumNotaCredito"))
            NotaCredito.NumSerieNC = ToEntero(.Item("NumSerieNC"))
            NotaCredito.NumEmpresa = ToEntero(.Item("NumEmpresa"))
            NotaCredito.NumUsuario = ToEntero(.Item("NumUsuario"))
            NotaCredito.Fecha_Emision = CDate(.Item("Fecha_Emision"))
            NotaCredito.Concepto = .Item("Concepto").ToString()
            NotaCredito.InfoAdicional = .Item("InfoAdicional").ToString()
            NotaCredito.Monto = ToDouble(.Item("Monto"))
            NotaCredito.IVA = ToDouble(.Item("IVA"))
            NotaCredito.Porcentaje = ToDouble(.Item("Porcentaje"))
            NotaCredito.NumFacturaPadre = ToEntero(.Item("NumFacturaPadre"))
            NotaCredito.NumSeriePadre = ToEntero(.Item("NumSeriePadre"))
            NotaCredito.NumFacturaAplicada = ToEntero(.Item("NumFacturaAplicada"))
            NotaCredito.NumSerieAplicada = ToEntero(.Item("NumSerieAplicada"))
            NotaCredito.Aplicada = CBool(.Item("Aplicada"))
            NotaCredito.Cancelada = CBool(.Item("Cancelada"))
            NotaCredito.SerieE = .Item("SerieE").ToString()
            NotaCredito.NumNotaCreditoE = ToEntero(.Item("NumNotaCreditoE"))
            NotaCredito.NombreArchivo = .Item("NombreArchivo").ToString()
            NotaCredito.RazonSocial = .Item("RazonSocial").ToString()
            NotaCredito.RFC = .Item("RFC").ToString()
            NotaCredito.Direccion = .Item("Direccion").ToString()
            NotaCredito.Colonia = .Item("Colonia").ToString()
            NotaCredito.Ciudad = .Item("Ciudad").ToString()
            NotaCredito.Email = .Item("Email").ToString()
        End With

        DataAdapter("SELECT Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA FROM TArticulosNotaCredito " &
                    "WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC ORDER BY Renglon")
        With objDA.SelectCommand.Parameters
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NotaCredito.NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NotaCredito.NumSerieNC
        End With
        If Llenar("Ocurrió un error al consultar los Artículos de la Nota de Crédito.") Then
            Dim Articulos(Data.Rows.Count - 1) As factArticulosNotaCredito
            For i As Integer = 0 To Data.Rows.Count - 1
                Articulos(i) = New factArticulosNotaCredito
                With Data.Rows(i)
                    Articulos(i).NumNotaCredito = NotaCredito.NumNotaCredito
                    Articulos(i).NumSerieNC = NotaCredito.NumSerieNC
                    Articulos(i).Volumen = ToDouble(.Item("Volumen"))
                    Articulos(i).Descripcion = .Item("Descripcion").ToString()
                    Articulos(i).Precio = ToDouble(.Item("Precio"))
                    Articulos(i).Monto = ToDouble(.Item("Monto"))
                    Articulos(i).IEPS = ToDouble(.Item("IEPS"))
                    Articulos(i).TotalIEPS = ToDouble(.Item("TotalIEPS"))
                    Articulos(i).TotalIVA = ToDouble(.Item("TotalIVA"))
                End With
            Next
            NotaCredito.ArticulosNotaCredito = Articulos
        End If
        Return NotaCredito
    End Function

    ''' <summary>
    ''' Registra la nota de crédito con el siguiente número de su serie, la suma a lo generado en
    ''' notas de crédito de la factura padre y, si se aplica, la abona a la factura aplicada; luego la
    ''' pide al servicio de facturación electrónica. Devuelve la solicitud, 0 si no se pudo.
    ''' </summary>
    Function RealizarNotaCredito(ByVal NotaCredito As factNotaCredito, ByVal EnviarCorreo As Integer) As Integer
        DataAdapter("SELECT SerieBF, (SELECT COALESCE(MAX(NumNotaCredito), 0) FROM TNotasCredito WHERE NumSerieNC = @NumSerieNC) + 1 AS NumNotaCredito " &
                    "FROM TSeriesNC WHERE NumSerieNC = @NumSerieNC")
        objDA.SelectCommand.Parameters.Add("@NumSerieNC", SqlDbType.Int).Value = NotaCredito.NumSerieNC
        If Not Llenar("Ocurrió un error al numerar la Nota de Crédito.") OrElse Data.Rows.Count = 0 Then Return 0
        NotaCredito.NumNotaCredito = ToEntero(Data.Rows(0).Item("NumNotaCredito"))
        NotaCredito.SerieE = Data.Rows(0).Item("SerieBF").ToString().Trim()

        DataCommand("INSERT INTO TNotasCredito (NumNotaCredito, NumSerieNC, NumEmpresa, NumUsuario, Fecha_Emision, Concepto, InfoAdicional, Monto, IVA, " &
                    "Porcentaje, NumFacturaPadre, NumSeriePadre, NumFacturaAplicada, NumSerieAplicada, Aplicada, Cancelada, SerieE, NumNotaCreditoE, " &
                    "NombreArchivo, EnviarCorreo) " &
                    "VALUES (@NumNotaCredito, @NumSerieNC, @NumEmpresa, @NumUsuario, @Fecha_Emision, @Concepto, @InfoAdicional, @Monto, @IVA, " &
                    "@Porcentaje, @NumFacturaPadre, @NumSeriePadre, @NumFacturaAplicada, @NumSerieAplicada, @Aplicada, 0, @SerieE, 0, '', @EnviarCorreo)")
        With objCmd.Parameters
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NotaCredito.NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NotaCredito.NumSerieNC
            .Add("@NumEmpresa", SqlDbType.Int).Value = NotaCredito.NumEmpresa
            .Add("@NumUsuario", SqlDbType.Int).Value = NotaCredito.NumUsuario
            .Add("@Fecha_Emision", SqlDbType.DateTime).Value = Now
            .Add("@Concepto", SqlDbType.VarChar).Value = NotaCredito.Concepto.Trim()
            .Add("@InfoAdicional", SqlDbType.VarChar).Value = NotaCredito.InfoAdicional.Trim()
            .Add("@Monto", SqlDbType.Money).Value = NotaCredito.Monto
            .Add("@IVA", SqlDbType.Decimal).Value = NotaCredito.IVA
            .Add("@Porcentaje", SqlDbType.Decimal).Value = NotaCredito.Porcentaje
            .Add("@NumFacturaPadre", SqlDbType.Int).Value = NotaCredito.NumFacturaPadre
            .Add("@NumSeriePadre", SqlDbType.Int).Value = NotaCredito.NumSeriePadre
            .Add("@NumFacturaAplicada", SqlDbType.Int).Value = NotaCredito.NumFacturaAplicada
            .Add("@NumSerieAplicada", SqlDbType.Int).Value = NotaCredito.NumSerieAplicada
            .Add("@Aplicada", SqlDbType.Bit).Value = NotaCredito.Aplicada
            .Add("@SerieE", SqlDbType.VarChar).Value = NotaCredito.SerieE
            .Add("@EnviarCorreo", SqlDbType.Bit).Value = (EnviarCorreo = 1)
        End With
        If Not Ejecutar("Ocurrió un error al registrar la Nota de Crédito.") Then Return 0

        If NotaCredito.ArticulosNotaCredito IsNot Nothing Then
            For i As Integer = 0 To NotaCredito.ArticulosNotaCredito.Length - 1
                Dim Articulo As factArticulosNotaCredito = NotaCredito.ArticulosNotaCredito(i)
                DataCommand("INSERT INTO TArticulosNotaCredito (NumNotaCredito, NumSerieNC, Renglon, Volumen, Descripcion, Precio, Monto, IEPS, TotalIEPS, TotalIVA) " &
                            "VALUES (@NumNotaCredito, @NumSerieNC, @Renglon, @Volumen, @Descripcion, @Precio, @Monto, @IEPS, @TotalIEPS, @TotalIVA)")
                With objCmd.Parameters
                    .Add("@NumNotaCredito", SqlDbType.Int).Value = NotaCredito.NumNotaCredito
                    .Add("@NumSerieNC", SqlDbType.Int).Value = NotaCredito.NumSerieNC
                    .Add("@Renglon", SqlDbType.Int).Value = i + 1
                    .Add("@Volumen", SqlDbType.Decimal).Value = Articulo.Volumen
                    .Add("@Descripcion", SqlDbType.VarChar).Value = Articulo.Descripcion.Trim()
                    .Add("@Precio", SqlDbType.Decimal).Value = Articulo.Precio
                    .Add("@Monto", SqlDbType.Decimal).Value = Articulo.Monto
                    .Add("@IEPS", SqlDbType.Decimal).Value = Articulo.IEPS
                    .Add("@TotalIEPS", SqlDbType.Decimal).Value = Articulo.TotalIEPS
                    .Add("@TotalIVA", SqlDbType.Decimal).Value = Articulo.TotalIVA
                End With
                If Not Ejecutar("Ocurrió un error al registrar los Artículos de la Nota de Crédito.") Then Return 0
            Next
        End If

        If Not GenerarNotaCredito(NotaCredito.NumFacturaPadre, NotaCredito.NumSeriePadre, NotaCredito.Monto) Then Return 0

        If NotaCredito.Aplicada Then
            If Not AbonarFactura(NotaCredito.NumFacturaAplicada, NotaCredito.NumSerieAplicada, NotaCredito.Monto) Then Return 0
        End If

        Return SolicitarFacturaElectronica(SolicitudNotaCredito, NotaCredito.NumNotaCredito, NotaCredito.NumSerieNC, EnviarCorreo)
    End Function

    ''' <summary>
    ''' Aplica la nota de crédito a la factura: se abona a lo pagado. Lanza una excepción con el
    ''' motivo si no se puede.
    ''' </summary>
    Sub AplicarNotaCredito(ByVal NumNotaCredito As Integer, ByVal NumSerieNC As Integer, ByVal NumFactura As Integer, ByVal NumSerie As Integer, ByVal NumUsuario As Integer)
        DataAdapter("SELECT NC.Monto, NC.Aplicada, NC.Cancelada, TF.Monto - TF.MontoPagado AS Adeudo " &
                    "FROM TNotasCredito NC, TFacturas TF " &
                    "WHERE NC.NumNotaCredito = @NumNotaCredito AND NC.NumSerieNC = @NumSerieNC " &
                    "AND TF.NumFactura = @NumFactura AND TF.NumSerie = @NumSerie")
        With objDA.SelectCommand.Parameters
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NumSerieNC
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
        End With
        If Not Llenar("Ocurrió un error al consultar la Nota de Crédito.") OrElse Data.Rows.Count = 0 Then
            Throw New Exception("NO SE ENCONTRO LA NOTA DE CREDITO O LA FACTURA")
        End If
        Dim Monto As Decimal = ToDouble(Data.Rows(0).Item("Monto"))
        If CBool(Data.Rows(0).Item("Aplicada")) Or CBool(Data.Rows(0).Item("Cancelada")) Then
            Throw New Exception("LA NOTA DE CREDITO YA ESTA APLICADA O CANCELADA")
        End If
        If Math.Round(ToDouble(Data.Rows(0).Item("Adeudo")), 2) < Math.Round(Monto, 2) Then
            Throw New Exception("NO PUEDE APLICAR LA NOTA DE CREDITO A ESTA FACTURA PORQUE EL ADEUDO ES MENOR")
        End If

        DataCommand("UPDATE TNotasCredito SET Aplicada = 1, NumFacturaAplicada = @NumFactura, NumSerieAplicada = @NumSerie " &
                    "WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC")
        With objCmd.Parameters
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NumSerieNC
        End With
        If Not Ejecutar("Ocurrió un error al aplicar la Nota de Crédito.") OrElse Not AbonarFactura(NumFactura, NumSerie, Monto) Then
            Throw New Exception("OCURRIO UN ERROR AL APLICAR LA NOTA DE CREDITO")
        End If
    End Sub

    ' Suma Monto a lo generado en notas de crédito de la factura (negativo lo quita).
    Private Function GenerarNotaCredito(ByVal NumFactura As Integer, ByVal NumSerie As Integer, ByVal Monto As Decimal) As Boolean
        DataCommand("UPDATE TFacturas SET MontoGeneradoNC = MontoGeneradoNC + @Monto WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie")
        With objCmd.Parameters
            .Add("@Monto", SqlDbType.Money).Value = Monto
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
        End With
        Return Ejecutar("Ocurrió un error al actualizar la Factura de la Nota de Crédito.")
    End Function

    ' Abona Monto a lo pagado de la factura (negativo lo quita).
    Private Function AbonarFactura(ByVal NumFactura As Integer, ByVal NumSerie As Integer, ByVal Monto As Decimal) As Boolean
        DataCommand("UPDATE TFacturas SET MontoPagado = MontoPagado + @Monto, Adeudo = Adeudo - @Monto WHERE NumFactura = @NumFactura AND NumSerie = @NumSerie")
        With objCmd.Parameters
            .Add("@Monto", SqlDbType.Money).Value = Monto
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
        End With
        Return Ejecutar("Ocurrió un error al abonar a la Factura.")
    End Function

    ''' <summary>
    ''' Cancela la nota de crédito: la marca cancelada, la resta de lo generado en notas de crédito de
    ''' la factura padre y, si estaba aplicada, la quita de lo pagado de la factura aplicada; luego
    ''' pide la cancelación al servicio de facturación electrónica. Devuelve la solicitud, 0 si no se
    ''' pudo. Lanza una excepción con el motivo si no se puede cancelar.
    ''' </summary>
    Function CancelarNotaCredito(ByVal NumNotaCredito As Integer, ByVal NumSerieNC As Integer, ByVal NumUsuario As Integer) As Integer
        DataAdapter("SELECT Monto, NumFacturaPadre, NumSeriePadre, NumFacturaAplicada, NumSerieAplicada, Aplicada, Cancelada, NumNotaCreditoE " &
                    "FROM TNotasCredito WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC")
        With objDA.SelectCommand.Parameters
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NumSerieNC
        End With
        If Not Llenar("Ocurrió un error al consultar la Nota de Crédito.") OrElse Data.Rows.Count = 0 Then
            Throw New Exception("NOTA DE CREDITO NO ENCONTRADA")
        End If
        Dim NotaCredito As DataRow = Data.Rows(0)
        If ToEntero(NotaCredito.Item("NumNotaCreditoE")) = 0 Then Throw New Exception("LA NOTA DE CREDITO NO ES ELECTRONICA")
        If CBool(NotaCredito.Item("Cancelada")) Then Throw New Exception("LA NOTA DE CREDITO YA ESTA CANCELADA")
        Dim Monto As Decimal = ToDouble(NotaCredito.Item("Monto"))

        DataCommand("UPDATE TNotasCredito SET Cancelada = 1 WHERE NumNotaCredito = @NumNotaCredito AND NumSerieNC = @NumSerieNC")
        With objCmd.Parameters
            .Add("@NumNotaCredito", SqlDbType.Int).Value = NumNotaCredito
            .Add("@NumSerieNC", SqlDbType.Int).Value = NumSerieNC
        End With
        If Not Ejecutar("Ocurrió un error al cancelar la Nota de Crédito.") Then Return 0

        If Not GenerarNotaCredito(ToEntero(NotaCredito.Item("NumFacturaPadre")), ToEntero(NotaCredito.Item("NumSeriePadre")), -Monto) Then Return 0

        If CBool(NotaCredito.Item("Aplicada")) Then
            If Not AbonarFactura(ToEntero(NotaCredito.Item("NumFacturaAplicada")), ToEntero(NotaCredito.Item("NumSerieAplicada")), -Monto) Then Return 0
        End If

        Return SolicitarFacturaElectronica(SolicitudCancelacionNotaCredito, NumNotaCredito, NumSerieNC, 0)
    End Function

End Class
