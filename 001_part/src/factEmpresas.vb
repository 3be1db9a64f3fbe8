Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Public Class factEmpresas
    Implements IDisposable

    Private objConn As SqlConnection
    Private objParam As SqlParameter
    Private objCmd As SqlCommand
    Private objDA As SqlDataAdapter
    Private Data As DataTable

    Property NumEmpresa() As Integer
    Property RazonSocial() As String
    Property Siglas() As String
    Property Direccion() As String
    Property Colonia() As String
    Property Ciudad() As String
    Property Estado() As String
    Property NumEstado() As Integer
    Property CodigoPostal() As Integer
    Property Telefono() As String
    Property Fax() As String
    Property RFC() As String
    Property RFCValido() As String
    Property CreditoMaximo As Decimal
    Property TipoEmpresaDesc() As String
    Property TipoEmpresa() As Integer
    Property EstadoOperDesc() As String
    Property EstadoOper() As Integer
    Property Saldo() As Decimal
    Property CodAccesoRem() As String
    Property Email() As String
    Property NumCtaPagoDefault As String
    Property TipoPagoDefault As Integer
    Property CURP() As String

    Public ReadOnly Property DtResultados() As DataTable
        Get
            Return Data
        End Get
    End Property

    Public Sub New(ByVal BD As String, ByVal Server As String)
        objConn = New SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("FacturasSqlServer").ConnectionString.Replace("@USUARIO", factVariables.UserBD).Replace("@PASSWORD", factVariables.PassBD))
        objConn.ConnectionString = objConn.ConnectionString.Replace("@CATALOG", BD)
        objConn.ConnectionString = objConn.ConnectionString.Replace("@SERVER", Server)
        Try
            objConn.Open()
        Catch ex As Exception
            OnError(Me, "Ocurrió un error al intentar conectarse a la base de datos.", ex, "")
        End Try
    End Sub

    Private Sub DataAdapter(ByVal pStrSQL As String)
        objDA = New SqlDataAdapter(pStrSQL, objConn)
        With objDA.SelectCommand
            .Parameters.Clear()
            .CommandText = pStrSQL
        End With

        Data = New DataTable("TablaC")
    End Sub

    Private Sub DataCommand(ByVal pStrSQL As String)
        objCmd = New SqlCommand(pStrSQL, objConn)
        With objCmd
            .Parameters.Clear()
            .CommandText = pStrSQL
        End With
    End Sub


    Function GetEmpresas(ByVal NumEmpresa As Integer, ByVal RazonSocial As String, ByVal RFC As String, ByVal MuestraEsporadicos As Boolean, Optional AjutarRFC13 As Boolean = False) As Boolean
        Dim Exito As Boolean = False

        Dim Select_SQL As New StringBuilder
        Select_SQL.Append("")
        Select_SQL.Append("SELECT NumEmpresa, RazonSocial, Siglas, Direccion, Colonia, Ciudad, CodigoPostal, Telefono, Fax, RFC, CURP, CreditoMaximo, Saldo, CodAccesoRem, Email, NumCtaPagoDefault, TipoPagoDefault, ")
        Select_SQL.Append("TEs.Descripcion as Estado, TEs.Estado as NumEstado, ")
        Select_SQL.Append("TTEO.Descripcion as EstadoOperDesc, TE.EstadoOper, ")
        Select_SQL.Append("TTE.Descripcion as TipoEmpresaDesc, TTE.TipoEmpresa, ")
        Select_SQL.Append("dbo.FE_ValidaRFC(SubString(RFC,1,13)) as RFCValido ")
        Select_SQL.Append("FROM TEmpresas TE ")
        Select_SQL.Append("INNER JOIN TTEstadoOperEmpresas TTEO ON TE.EstadoOper = TTEO.EstadoOperEmpresas ")
        Select_SQL.Append("INNER JOIN TEstados TEs ON TE.Estado = TEs.Estado ")
        Select_SQL.Append("INNER JOIN TTipoEmpresa TTE ON TE.TipoEmpresa = TTE.TipoEmpresa ")
        Select_SQL.Append("Where NumEmpresa > 0 AND Siglas <> 'BORRADO.' ")
        Select_SQL.Append("AND (NumEmpresa = @NumEmpresa or @NumEmpresa = -1) ")
        Select_SQL.Append("AND (RazonSocial Like '%'+@RazonSocial+'%' or @RazonSocial = '-1') ")
        If AjutarRFC13 = False Then
            Select_SQL.Append("AND (RFC = @RFC or @RFC = '-1') ")
        Else
            Select_SQL.Append("AND (LTrim(RTrim(SubString(RFC,1,13))) = LTrim(RTrim(@RFC)) or @RFC = '-1' OR TE.NumEmpresa = (Select TOP 1 NumEmpresa From TIDBandaMagnetica Where IDBandaMagnetica = @RFC)  ) ")
        End If
        Select_SQL.Append("AND (TE.TipoEmpresa in (0,1,2) or @MuestraEsporadicos = 1 )")

        DataAdapter(Select_SQL.ToString)

        With objDA.SelectCommand.Parameters
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
            .Add("@RazonSocial", SqlDbType.VarChar).Value = RazonSocial
            .Add("@RFC", SqlDbType.VarChar).Value = RFC
            .Add("@MuestraEsporadicos", SqlDbType.Bit).Value = MuestraEsporadicos
        End With

        Try
            objDA.Fill(Data)
            If Data.Rows.Count > 0 Then
                With Me
                    .NumEmpresa = ToEntero(Data.Rows(0).Item("NumEmpresa").ToString())
                    .RazonSocial = Data.Rows(0).Item("RazonSocial").ToString()
                    .Siglas = Data.Rows(0).Item("Siglas").ToString()
                    .Direccion = Data.Rows(0).Item("Direccion").ToString()
                    .Colonia = Data.Rows(0).Item("Colonia").ToString()
                    .Ciudad = Data.Rows(0).Item("Ciudad").ToString()
                    .Estado = Data.Rows(0).Item("Estado").ToString()
                    .NumEstado = ToEntero(Data.Rows(0).Item("NumEstado").ToString())
                    .CodigoPostal = ToEntero(Data.Rows(0).Item("CodigoPostal").ToString())
                    .Telefono = Data.Rows(0).Item("Telefono").ToString()
                    .Fax = Data.Rows(0).Item("Fax").ToString()
                    .RFC = Data.Rows(0).Item("RFC").ToString()
                    .RFCValido = Data.Rows(0).Item("RFCValido").ToString()
                    .CreditoMaximo = ToDouble(Data.Rows(0).Item("CreditoMaximo").ToString(), 1)
                    .TipoEmpresaDesc = Data.Rows(0).Item("TipoEmpresaDesc").ToString()
                    .TipoEmpresa = ToEntero(Data.Rows(0).Item("TipoEmpresa").ToString())
                    .EstadoOperDesc = Data.Rows(0).Item("EstadoOperDesc").ToString()
                    .EstadoOper = ToEntero(Data.Rows(0).Item("EstadoOper").ToString())
                    .Saldo = ToDouble(Data.Rows(0).Item("Saldo").ToString(), 1)
                    .CodAccesoRem = Data.Rows(0).Item("CodAccesoRem").ToString()
                    .Email = Data.Rows(0).Item("Email").ToString()
                    .NumCtaPagoDefault = Data.Rows(0).Item("NumCtaPagoDefault").ToString()
                    .TipoPagoDefault = Data.Rows(0).Item("TipoPagoDefault").ToString()
                    .CURP = Data.Rows(0).Item("CURP").ToString()
                End With
            End If
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Ocurrió un error al consultar Las Empresas.", ex, ParametrosInfo(objDA.SelectCommand.Parameters))
        End Try

        Return Exito
    End Function

    Function UpdateEmpresa(ByVal NumEmpresa As Integer, ByVal RazonSocial As String, ByVal Siglas As String, ByVal Direccion As String, ByVal Colonia As String, ByVal NumEstado As Integer, ByVal Ciudad As String, ByVal CodigoPostal As Integer, ByVal Telefono As String, ByVal Fax As String, ByVal RFC As String,
                           ByVal TipoEmpresa As Integer, ByVal EstadoOper As Integer, ByVal CURP As String, ByVal DiasCreditoFact As Integer, ByVal Email As String, ByVal CodAccesoRem As String) As Boolean
        Dim Exito As Boolean = False

        DataAdapter("Set DateFormat dmy " & _
                    "Update TEmpresas " & _
                    "Set RazonSocial = @RazonSocial , " & _
                    "Siglas = @Siglas , " & _
                    "Direccion = @Direccion , " & _
                    "Colonia = @Colonia , " & _
                    "Estado = @Estado , " & _
                    "Ciudad = @Ciudad , " & _
                    "CodigoPostal = @CodigoPostal , " & _
                    "Telefono = @Telefono , " & _
                    "Fax = @FAX , " & _
                    "RFC = @RFC , " & _
                    "CURP = @CURP , " & _
                    "email = @eMail , " & _
                    "CodAccesoRem = @CodAccesoRem  " & _
                    "Where NumEmpresa = @NumEmpresa   " & _
               "Select NumEmpresa, RazonSocial, Siglas, Direccion, Colonia, TEst.Estado as NumEstado, TEst.Descripcion as Estado, Ciudad, CodigoPostal, Telefono, Fax, RFC, TEmp.TipoEmpresa, TTE.Descripcion as TipoEmpresaDesc, TEmp.EstadoOper, TTEO.Descripcion as EstadoOperDesc, CURP, DiasCreditoFact, Email, CodAccesoRem,CreditoMaximo, Saldo, NumCtaPagoDefault, TipoPagoDefault " & _
               "From TEmpresas TEmp " & _
               "INNER JOIN TEstados TEst ON TEmp.Estado = TEst.Estado " & _
               "INNER JOIN TTipoEmpresa TTE ON TEmp.TipoEmpresa = TTE.TipoEmpresa " & _
               "INNER JOIN TTEstadoOperEmpresas TTEO ON TEmp.EstadoOper = TTEO.EstadoOperEmpresas " & _
               "Where NumEmpresa =  @NumEmpresa ")

        With objDA.SelectCommand.Parameters
            .Add("@RazonSocial", SqlDbType.VarChar).Value = RazonSocial
            .Add("@Siglas", SqlDbType.VarChar).Value = Siglas
            .Add("@Direccion", SqlDbType.VarChar).Value = Direccion
            .Add("@Colonia", SqlDbType.VarChar).Value = Colonia
            .Add("@Estado", SqlDbType.Int).Value = NumEstado
            .Add("@Ciudad", SqlDbType.VarChar).Value = Ciudad
            .Add("@CodigoPostal", SqlDbType.Int).Value = CodigoPostal
            .Add("@Telefono", SqlDbType.VarChar).Value = Telefono
            .Add("@Fax", SqlDbType.VarChar).Value = Fax
            .Add("@RFC", SqlDbType.VarChar).Value = RFC
            .Add("@CURP", SqlDbType.VarChar).Value = CURP
            .Add("@eMail", SqlDbType.VarChar).Value = Email
            .Add("@CodAccesoRem", SqlDbType.VarChar).Value = CodAccesoRem
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            objDA.Fill(Data)

            If Data.Rows.Count > 0 Then
                NumEmpresa = ToEntero(Data.Rows(0).Item("NumEmpresa").ToString())
                RazonSocial = Data.Rows(0).Item("RazonSocial").ToString()
                Siglas = Data.Rows(0).Item("Siglas").ToString()
                Direccion = Data.Rows(0).Item("Direccion").ToString()
                Colonia = Data.Rows(0).Item("Colonia").ToString()
                Ciudad = Data.Rows(0).Item("Ciudad").ToString()
                Estado = Data.Rows(0).Item("Estado").ToString()
                NumEstado = ToEntero(Data.Rows(0).Item("NumEstado").ToString())
                CodigoPostal = ToEntero(Data.Rows(0).Item("CodigoPostal").ToString())
                Telefono = Data.Rows(0).Item("Telefono").ToString()
                Fax = Data.Rows(0).Item("Fax").ToString()
                RFC = Data.Rows(0).Item("RFC").ToString()
                CreditoMaximo = ToDouble(Data.Rows(0).Item("CreditoMaximo").ToString(), 1)
                TipoEmpresaDesc = Data.Rows(0).Item("TipoEmpresaDesc").ToString()
                TipoEmpresa = ToEntero(Data.Rows(0).Item("TipoEmpresa").ToString())
                EstadoOperDesc = Data.Rows(0).Item("EstadoOperDesc").ToString()
                EstadoOper = ToEntero(Data.Rows(0).Item("EstadoOper").ToString())
                Saldo = ToDouble(Data.Rows(0).Item("Saldo").ToString(), 1)
                CodAccesoRem = Data.Rows(0).Item("CodAccesoRem").ToString()
                Email = Data.Rows(0).Item("Email").ToString()
                NumCtaPagoDefault = Data.Rows(0).Item("NumCtaPagoDefault").ToString()
                TipoPagoDefault = Data.Rows(0).Item("TipoPagoDefault").ToString()
                CURP = Data.Rows(0).Item("CURP").ToString()
            End If
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Ocurrió un error al Actualizar la Empresa.", ex, ParametrosInfo(objDA.SelectCommand.Parameters))
        End Try

        Return Exito
    End Function

    Function AddEmpresa(ByVal RazonSocial As String, ByVal Siglas As String, ByVal Direccion As String, ByVal Colonia As String, ByVal NumEstado As Integer, ByVal Ciudad As String, ByVal CodigoPostal As Integer, ByVal Telefono As String, ByVal Fax As String, ByVal RFC As String,
                           ByVal TipoEmpresa As Integer, ByVal EstadoOper As Integer, ByVal CURP As String, ByVal DiasCreditoFact As Integer, ByVal Email As String, ByVal CodAccesoRem As String) As Boolean
        Dim Exito As Boolean = False

        DataAdapter("Set DateFormat dmy " & _
                    "Insert Into TEmpresas (RazonSocial, Siglas, Direccion, Colonia, Estado, Ciudad, CodigoPostal, Telefono, Fax, RFC, TipoEmpresa, EstadoOper, CURP, DiasCreditoFact, Email, CodAccesoRem) " & _
                    "Values(@RazonSocial, @Siglas, @Direccion, @Colonia, @Estado, @Ciudad, @CodigoPostal, @Telefono, @Fax, @RFC, 3, 1, @CURP, 0, @eMail, @CodAccesoRem)  " & _
                    "Declare @NumEmpresa int  Select @NumEmpresa = @@IDENTITY  " & _
                    "Insert Into TBitacora (NumUsuario, NumEmpresa, Descripcion) " & _
                    " Values (0, @NumEmpresa ,'Alta Empresa Internet, @RFC: + @RazonSocial') " & _
                     "  " & _
               "Select NumEmpresa, RazonSocial, Siglas, Direccion, Colonia, TEst.Estado as NumEstado, TEst.Descripcion as Estado, Ciudad, CodigoPostal, Telefono, Fax, RFC, TEmp.TipoEmpresa, TTE.Descripcion as TipoEmpresaDesc, TEmp.EstadoOper, TTEO.Descripcion as EstadoOperDesc, CURP, DiasCreditoFact, Email, CodAccesoRem,CreditoMaximo, Saldo, NumCtaPagoDefault, TipoPagoDefault " & _
               "From TEmpresas TEmp " & _
               "INNER JOIN TEstados TEst ON TEmp.Estado = TEst.Estado " & _
               "INNER JOIN TTipoEmpresa TTE ON TEmp.TipoEmpresa = TTE.TipoEmpresa " & _
               "INNER JOIN TTEstadoOperEmpresas TTEO ON TEmp.EstadoOper = TTEO.EstadoOperEmpresas " & _
               "Where NumEmpresa =  @NumEmpresa ")

        With objDA.SelectCommand.Parameters
            .Add("@RazonSocial", SqlDbType.VarChar).Value = RazonSocial
            .Add("@Siglas", SqlDbType.VarChar).Value = Siglas
            .Add("@Direccion", SqlDbType.VarChar).Value = Direccion
            .Add("@Colonia", SqlDbType.VarChar).Value = Colonia
            .Add("@Estado", SqlDbType.Int).Value = NumEstado
            .Add("@Ciudad", SqlDbType.VarChar).Value = Ciudad
            .Add("@CodigoPostal", SqlDbType.Int).Value = CodigoPostal
            .Add("@Telefono", SqlDbType.VarChar).Value = Telefono
            .Add("@Fax", SqlDbType.VarChar).Value = Fax
            .Add("@RFC", SqlDbType.VarChar).Value = RFC
            .Add("@CURP", SqlDbType.VarChar).Value = CURP
            .Add("@eMail", SqlDbType.VarChar).Value = Email
            .Add("@CodAccesoRem", SqlDbType.VarChar).Value = CodAccesoRem
        End With

        Try
            objDA.Fill(Data)

            If Data.Rows.Count > 0 Then
                NumEmpresa = ToEntero(Data.Rows(0).Item("NumEmpresa").ToString())
                RazonSocial = Data.Rows(0).Item("RazonSocial").ToString()
                Siglas = Data.Rows(0).Item("Siglas").ToString()
                Direccion = Data.Rows(0).Item("Direccion").ToString()
                Colonia = Data.Rows(0).Item("Colonia").ToString()
                Ciudad = Data.Rows(0).Item("Ciudad").ToString()
                Estado = Data.Rows(0).Item("Estado").ToString()
                NumEstado = ToEntero(Data.Rows(0).Item("NumEstado").ToString())
                CodigoPostal = ToEntero(Data.Rows(0).Item("CodigoPostal").ToString())
                Telefono = Data.Rows(0).Item("Telefono").ToString()
                Fax = Data.Rows(0).Item("Fax").ToString()
                RFC = Data.Rows(0).Item("RFC").ToString()
                CreditoMaximo = ToDouble(Data.Rows(0).Item("CreditoMaximo").ToString(), 1)
                TipoEmpresaDesc = Data.Rows(0).Item("TipoEmpresaDesc").ToString()
                TipoEmpresa = ToEntero(Data.Rows(0).Item("TipoEmpresa").ToString())
                EstadoOperDesc = Data.Rows(0).Item("EstadoOperDesc").ToString()
                EstadoOper = ToEntero(Data.Rows(0).Item("EstadoOper").ToString())
                Saldo = ToDouble(Data.Rows(0).Item("Saldo").ToString(), 1)
                CodAccesoRem = Data.Rows(0).Item("CodAccesoRem").ToString()
                Email = Data.Rows(0).Item("Email").ToString()
                NumCtaPagoDefault = Data.Rows(0).Item("NumCtaPagoDefault").ToString()
                TipoPagoDefault = Data.Rows(0).Item("TipoPagoDefault").ToString()
                CURP = Data.Rows(0).Item("CURP").ToString()
            End If
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Ocurrió un error al Ingresar la Empresa.", ex, ParametrosInfo(objDA.SelectCommand.Parameters))
        End Try

        Return Exito
    End Function

    Function UpdateEmpresaTipoPago(ByVal NumEmpresa As Integer, ByVal TipoPagoDefault As Integer, ByVal NumCtaPagoDefault As String) As Boolean
        Dim Exito As Boolean = False

        DataCommand("Update TEmpresas " & _
                    "Set TipoPagoDefault = @TipoPagoDefault, " & _
                    "NumCtaPagoDefault = @NumCtaPagoDefault " & _
                    "Where NumEmpresa = @NumEmpresa")

        With objCmd.Parameters
            .Add("@TipoPagoDefault", SqlDbType.VarChar).Value = TipoPagoDefault
            .Add("@NumCtaPagoDefault", SqlDbType.VarChar).Value = NumCtaPagoDefault
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            objCmd.ExecuteNonQuery()
            Exito = True
        Catch ex As Exception
            OnError(Me, "Ocurrió un error al Actualizar el Tipo de Pago de la Empresa.", ex, ParametrosInfo(objCmd.Parameters))
        End Try

        Return Exito
    End Function

    Function UpdateEmpresaEmail(ByVal NumEmpresa As Integer, ByVal Email As String) As Boolean
        Dim Exito As Boolean = False

        DataCommand("Update TEmpresas " & _
                    "Set Email = @Email " & _
                    "Where NumEmpresa = @NumEmpresa")

        With objCmd.Parameters
            .Add("@Email", SqlDbType.VarChar).Value = Email
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            objCmd.ExecuteNonQuery()
            Exito = True
        Catch ex As Exception
            OnError(Me, "Ocurrió un error al Actualizar el Email de la Empresa.", ex, ParametrosInfo(objCmd.Parameters))
        End Try

        Return Exito
    End Function

    Function VerificarRFCExistente(ByVal RFC As String, ByVal NumEmpresa As Integer) As Boolean
        Dim Exito As Boolean = False

        DataCommand("Select Count(*) From TEmpresas " & _
                   "Where RFC = @RFC and NumEmpresa <> @NumEmpresa")

        With objCmd.Parameters
            .Add("@RFC", SqlDbType.VarChar).Value = RFC
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            Me.NumEmpresa = ToEntero(objCmd.ExecuteScalar().ToString())
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Error al verificar RFC Existente", ex, "")
        End Try

        Return Exito
    End Function

    Function VerificarRazonSocialExistente(ByVal RazonSocial As String, ByVal NumEmpresa As Integer) As Boolean
        Dim Exito As Boolean = False

        DataCommand("Select Count(*) From TEmpresas " & _
                   "Where RazonSocial = @RazonSocial and NumEmpresa <> @NumEmpresa")

        With objCmd.Parameters
            .Add("@RazonSocial", SqlDbType.VarChar).Value = RazonSocial
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            Me.NumEmpresa = ToEntero(objCmd.ExecuteScalar().ToString())
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Error al verificar RazonSocial Existente", ex, "")
        End Try

        Return Exito
    End Function

    Function VerificarSiglasExistente(ByVal Siglas As String, ByVal NumEmpresa As Integer) As Boolean
        Dim Exito As Boolean = False

        DataCommand("Select Count(*) From TEmpresas " & _
                   "Where Siglas = @Siglas and NumEmpresa <> @NumEmpresa")

        With objCmd.Parameters
            .Add("@Siglas", SqlDbType.VarChar).Value = Siglas
            .Add("@NumEmpresa", SqlDbType.Int).Value = NumEmpresa
        End With

        Try
            Me.NumEmpresa = ToEntero(objCmd.ExecuteScalar().ToString())
            Exito = True
        Catch ex As SqlException
            OnError(Me, "Error al verificar Siglas Existente", ex, "")
        End Try

        Return Exito
    End Function

    Function GenerarSiglasNoExistentes() As String
        Try
            If objConn.State = ConnectionState.Closed Then
                objConn.Open()
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Dim Encontrado As Integer = 0
        Dim Siglas As String = ""
        Dim Exite As Integer

        Dim A As New Random()

        While Encontrado <> -1
            Siglas = A.Next(100000, 999999)
            objCmd = New SqlCommand("Select NumEmpresa From TEmpresas Where Siglas = @Siglas", objConn)
            objCmd.CommandType = CommandType.Text
            objCmd.Parameters.Add("@Siglas", SqlDbType.VarChar).Value = Siglas

            Try
                If objConn.State = ConnectionState.Closed Then
                    objConn.Open()
                End If
                Exite = objCmd.ExecuteScalar
            Catch ex As Exception
                Throw ex
            End Try

            If Exite = 0 Then
                Encontrado = -1
            End If
        End While

        Return Siglas
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                objCmd = Nothing
                objConn.Close()
                objConn = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
