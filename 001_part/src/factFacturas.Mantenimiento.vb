''' <summary>
''' Mantenimiento a facturas: las facturas de una serie en un rango de folios, de una empresa o de
''' todas.
''' </summary>
Partial Public Class factFacturas

    ''' <summary>
    ''' Las facturas de la serie NumSerie entre FacturaInicial y FacturaFinal; -1 no filtra por
    ''' NumFactura, NumSerie ni NumEmpresa. Las marcas (bit) salen como números, que es como las
    ''' leen las páginas.
    ''' </summary>
    Function GetFacturas(ByVal NumFactura As Integer, ByVal NumSerie As Integer, ByVal NumEmpresa As Integer, ByVal FacturaInicial As Integer, ByVal FacturaFinal As Integer) As Boolean
        DataAdapter("SELECT TF.NumFactura, TF.NumSerie, TS.Descripcion + '-' + Cast(TF.NumFactura as varchar(10)) as RefID, " &
                    "TF.SerieE + Cast(TF.NumFacturaE as varchar(10)) as Folio, " &
                    "TF.NumEmpresa, TE.Siglas, TF.NumUsuario, TF.Fecha_Emision, TF.Concepto, TF.Monto, TF.Adeudo, " &
                    "Cast(TF.Cancelada as int) as Cancelada, TF.TipoFactura, Cast(TF.SerieElectronica as int) as SerieElectronica, " &
                    "Cast(TF.VerificadaCFD as int) as VerificadaCFD, Cast(TF.VerificadaCCFD as int) as VerificadaCCFD, " &
                    "TF.NombreArchivo, Cast(TF.EnviadoPorCorreo as int) as EnviadoPorCorreo, TF.ErrorFacturaElectronica, @BD as BD " &
                    "FROM TFacturas TF " &
                    "INNER JOIN TSeries TS ON TF.NumSerie = TS.NumSerie " &
                    "INNER JOIN TEmpresas TE ON TF.NumEmpresa = TE.NumEmpresa " &
                    "WHERE (TF.NumFactura = @NumFactura or @NumFactura = -1) " &
                    "AND (TF.NumSerie = @NumSerie or @NumSerie = -1) " &
                    "AND (TF.NumEmpresa = @NumEmpresa or @NumEmpresa = -1) " &
                    "AND TF.NumFactura BETWEEN @FacturaInicial AND @FacturaFinal " &
                    "ORDER BY TF.NumFactura")
        With objDA.SelectCommand.Parameters
            .Add("@NumFactura", SqlDbType.Int).Value = NumFactura
            .Add("@NumSerie", SqlDbType.Int).Value = NumSerie
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
            .Add("@FacturaInicial", SqlDbType.Int).Value = FacturaInicial
            .Add("@FacturaFinal", SqlDbType.Int).Value = FacturaFinal
            .Add("@BD", SqlDbType.VarChar).Value = BD
        End With
        Return Llenar("Ocurrió un error al consultar las Facturas.")
    End Function

End Class
