Imports System.Data.SqlClient

''' <summary>
''' Base de las clases de acceso a datos: la conexión a la base de datos BD del servidor Server, el
''' adaptador o el comando de la consulta en curso y la tabla de resultados, como en factEmpresas.
''' </summary>
Public MustInherit Class factDatos
    Implements IDisposable

    Protected objConn As SqlConnection
    Protected objCmd As SqlCommand
    Protected objDA As SqlDataAdapter
    Protected Data As DataTable
    ' Base de datos de la conexión; las tablas que se juntan entre bases de datos la llevan en BD.
    Protected BD As String

    Public ReadOnly Property DtResultados() As DataTable
        Get
            Return Data
        End Get
    End Property

    Public Sub New(ByVal BD As String, ByVal Server As String)
        Me.BD = BD
        objConn = New SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("FacturasSqlServer").ConnectionString.Replace("@USUARIO", factVariables.UserBD).Replace("@PASSWORD", factVariables.PassBD))
        objConn.ConnectionString = objConn.ConnectionString.Replace("@CATALOG", BD)
        objConn.ConnectionString = objConn.ConnectionString.Replace("@SERVER", Server)
        Try
            objConn.Open()
        Catch ex As Exception
            OnError(Me, "Ocurrió un error al intentar conectarse a la base de datos.", ex, "")
        End Try
    End Sub

    Protected Sub DataAdapter(ByVal pStrSQL As String)
        objDA = New SqlDataAdapter(pStrSQL, objConn)
        objDA.SelectCommand.Parameters.Clear()
        Data = New DataTable("TablaC")
    End Sub

    Protected Sub DataCommand(ByVal pStrSQL As String)
        objCmd = New SqlCommand(pStrSQL, objConn)
        objCmd.Parameters.Clear()
    End Sub

    ''' <summary>Llena DtResultados con la consulta de DataAdapter; False si hubo error.</summary>
    Protected Function Llenar(ByVal MensajeError As String) As Boolean
        Try
            objDA.Fill(Data)
            Return True
        Catch ex As Exception
            OnError(Me, MensajeError, ex, ParametrosInfo(objDA.SelectCommand.Parameters))
            Return False
        End Try
    End Function

    ''' <summary>Ejecuta el comando de DataCommand; False si hubo error.</summary>
    Protected Function Ejecutar(ByVal MensajeError As String) As Boolean
        Try
            objCmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            OnError(Me, MensajeError, ex, ParametrosInfo(objCmd.Parameters))
            Return False
        End Try
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean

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

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
