Public Class factImpuestos
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    ''' <summary>Los impuestos; -1 no filtra.</summary>
    Function GetImpuestos(ByVal NumImpuesto As Integer, ByVal TipoImpuesto As Integer, ByVal TipoAplicacionImpuesto As Integer) As Boolean
        DataAdapter("SELECT NumImpuesto, Descripcion, Tasa, CAST(Tasa AS FLOAT) as Valor, TipoImpuesto, TipoAplicacionImpuesto, @BD as BD, " &
                    "CASE TipoImpuesto WHEN 1 THEN 'IVA' WHEN 2 THEN 'ISR' WHEN 3 THEN 'IEPS' ELSE '' END as TipoImpuestoD, " &
                    "CASE TipoAplicacionImpuesto WHEN 1 THEN 'TRASLADO' ELSE 'RETENCION' END as TipoAplicacionImpuestoD " &
                    "FROM TImpuestos " &
                    "WHERE (NumImpuesto = @NumImpuesto or @NumImpuesto = -1) " &
                    "AND (TipoImpuesto = @TipoImpuesto or @TipoImpuesto = -1) " &
                    "AND (TipoAplicacionImpuesto = @TipoAplicacionImpuesto or @TipoAplicacionImpuesto = -1) " &
                    "ORDER BY NumImpuesto")
        With objDA.SelectCommand.Parameters
            .Add("@NumImpuesto", SqlDbType.Int).Value = NumImpuesto
            .Add("@TipoImpuesto", SqlDbType.Int).Value = TipoImpuesto
            .Add("@TipoAplicacionImpuesto", SqlDbType.Int).Value = TipoAplicacionImpuesto
            .Add("@BD", SqlDbType.VarChar).Value = BD
        End With
        Return Llenar("Ocurrió un error al consultar los Impuestos.")
    End Function

End Class
