Public Class factAcceso
    Inherits factDatos

    Public Sub New(ByVal BD As String, ByVal Server As String)
        MyBase.New(BD, Server)
    End Sub

    ''' <summary>El usuario activo con ese nombre y contraseña; Nothing si no lo hay.</summary>
    Function ValidarUsuario(ByVal NombreUsuario As String, ByVal Contraseña As String) As Usuario
        DataAdapter("SELECT NumUsuario FROM TUsuarios " &
                    "WHERE Usuario = @Usuario AND Password = @Password AND Activo = 1")
        With objDA.SelectCommand.Parameters
            .Add("@Usuario", SqlDbType.VarChar).Value = NombreUsuario
            .Add("@Password", SqlDbType.VarChar).Value = Contraseña
        End With
        If Not Llenar("Ocurrió un error al validar el Usuario.") OrElse Data.Rows.Count = 0 Then
            Return Nothing
        End If
        Return New Usuario With {.NumUsuario = ToEntero(Data.Rows(0)("NumUsuario"))}
    End Function

    ''' <summary>
    ''' La empresa con ese RFC y código de acceso; Nothing si no la hay. Con RFCIgual el RFC debe
    ''' ser idéntico; sin él se comparan los primeros 13 caracteres sin espacios.
    ''' </summary>
    Function ValidarEmpresa(ByVal RFC As String, ByVal CodAccesoRem As String, ByVal RFCIgual As Boolean) As Empresa
        DataAdapter("SELECT NumEmpresa, RazonSocial, RFC FROM TEmpresas " &
                    "WHERE NumEmpresa > 0 AND Siglas <> 'BORRADO.' AND CodAccesoRem = @CodAccesoRem " &
                    "AND ((@RFCIgual = 1 AND RFC = @RFC) OR (@RFCIgual = 0 AND LTrim(RTrim(SubString(RFC,1,13))) = LTrim(RTrim(@RFC)))) " &
                    "ORDER BY NumEmpresa")
        With objDA.SelectCommand.Parameters
            .Add("@RFC", SqlDbType.VarChar).Value = RFC
            .Add("@CodAccesoRem", SqlDbType.VarChar).Value = CodAccesoRem
            .Add("@RFCIgual", SqlDbType.Bit).Value = RFCIgual
        End With
        If Not Llenar("Ocurrió un error al validar la Empresa.") OrElse Data.Rows.Count = 0 Then
            Return Nothing
        End If
        Dim Fila As DataRow = Data.Rows(0)
        Return New Empresa With {.NumEmpresa = ToEntero(Fila("NumEmpresa")), .RazonSocial = Fila("RazonSocial").ToString(), .RFC = Fila("RFC").ToString().Trim()}
    End Function

End Class
