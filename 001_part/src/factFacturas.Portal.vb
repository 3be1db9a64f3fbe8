''' <summary>
''' Lo que usan las empresas en el portal: sus facturas y su código de acceso.
''' </summary>
Partial Public Class factFacturas

    ''' <summary>Las facturas electrónicas de la empresa, la más reciente primero.</summary>
    Function CargarFacturas(ByVal NumEmpresa As Integer) As DataTable
        DataAdapter("SELECT F.NumFactura, F.NumSerie, F.NumFacturaE, F.SerieE, " &
                    "F.SerieE + Cast(F.NumFacturaE as varchar(10)) as Factura, " &
                    "S.Descripcion + '-' + Cast(F.NumFactura as varchar(10)) as RefID, " &
                    "F.Fecha_Emision as Fecha, F.Concepto, F.Monto " &
                    "FROM TFacturas F INNER JOIN TSeries S ON S.NumSerie = F.NumSerie " &
                    "WHERE F.NumEmpresa = @NumEmpresa AND F.NumFacturaE > 0 " &
                    "ORDER BY F.Fecha_Emision DESC, F.NumFacturaE DESC")
        objDA.SelectCommand.Parameters.Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        Llenar("Ocurrió un error al consultar las Facturas de la Empresa.")
        Return Data
    End Function

    ''' <summary>Guarda el nuevo código de acceso de la empresa; 0 si se cambió.</summary>
    Function CambiarContraseña(ByVal NumEmpresa As Integer, ByVal CodAccesoRem As String) As Integer
        DataCommand("UPDATE TEmpresas SET CodAccesoRem = @CodAccesoRem WHERE NumEmpresa = @NumEmpresa")
        With objCmd.Parameters
            .Add("@CodAccesoRem", SqlDbType.VarChar).Value = CodAccesoRem
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With
        Try
            Return If(objCmd.ExecuteNonQuery() = 1, 0, 1)
        Catch ex As Exception
            OnError(Me, "Ocurrió un error al cambiar la contraseña de la Empresa.", ex, ParametrosInfo(objCmd.Parameters))
            Return -1
        End Try
    End Function

End Class
