Imports System.Data.SqlClient
Imports System.IO
Imports System.Net

''' <summary>
''' El sitio que usan las pruebas: start.sh lo levanta una vez (SQL Server de prueba, servicio de
''' facturación electrónica, fastcgi-mono-server4 y nginx) en puertos propios y en una carpeta de
''' trabajo nueva, y lo detiene al final.
''' </summary>
Public Class Sitio
    Implements IDisposable

    Public Shared ReadOnly PuertoHttp As Integer = Puerto("TEST_HTTP_PORT", 18080)
    Public Shared ReadOnly PuertoSql As Integer = Puerto("TEST_SQL_PORT", 14341)
    Public Shared ReadOnly Base As String = "http://127.0.0.1:" & PuertoHttp & "/facturas/"
    Public Const BaseDatos As String = "FACTURAS"
    Public Shared ReadOnly ServidorSQL As String = "127.0.0.1," & PuertoSql
    ' La carpeta de trabajo del sitio: la base de datos y los archivos de las facturas.
    Public Shared ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "facturas-pruebas-" & PuertoHttp)

    Private ReadOnly Proceso As Process

    Public Sub New()
        If Directory.Exists(Carpeta) Then Directory.Delete(Carpeta, True)
        Directory.CreateDirectory(Carpeta)
        Dim Inicio As New ProcessStartInfo("bash", """" & Path.Combine(Raiz(), "start.sh") & """")
        Inicio.UseShellExecute = False
        Inicio.RedirectStandardOutput = True
        Inicio.RedirectStandardError = True
        Inicio.EnvironmentVariables("HTTP_PORT") = PuertoHttp.ToString()
        Inicio.EnvironmentVariables("SQL_PORT") = PuertoSql.ToString()
        Inicio.EnvironmentVariables("FCGI_PORT") = (PuertoHttp + 1).ToString()
        Inicio.EnvironmentVariables("FACTURAS_RUN") = Carpeta
        Proceso = Process.Start(Inicio)
        AddHandler Proceso.OutputDataReceived, Sub(s, e) Bitacora(e.Data)
        AddHandler Proceso.ErrorDataReceived, Sub(s, e) Bitacora(e.Data)
        Proceso.BeginOutputReadLine()
        Proceso.BeginErrorReadLine()

        ' Listo cuando login.aspx contesta (la primera petición arranca la aplicación).
        Dim Limite As Date = Now.AddMinutes(4)
        Do
            If Proceso.HasExited Then Throw New Exception("start.sh terminó: " & File.ReadAllText(Path.Combine(Carpeta, "start.log")))
            Try
                Using Cliente As New WebClient()
                    If Cliente.DownloadString(Base & "login.aspx").Contains("<form") Then Exit Do
                End Using
            Catch ex As WebException
            End Try
            If Now > Limite Then Throw New TimeoutException("El sitio no arrancó.")
            Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub Bitacora(ByVal Linea As String)
        If Linea Is Nothing Then Return
        SyncLock Me
            File.AppendAllText(Path.Combine(Carpeta, "start.log"), Linea & Environment.NewLine)
        End SyncLock
    End Sub

    ''' <summary>Corre una sentencia con parámetros (@p0, @p1, ...) en la base de datos del sitio y
    ''' devuelve la primera columna de la primera fila.</summary>
    Public Shared Function Ejecutar(ByVal Sql As String, ParamArray Valores As Object()) As Object
        Using Conexion As New SqlConnection(String.Format("Data Source={0};Initial Catalog={1};User ID=facturas;Password=facturas;", ServidorSQL, BaseDatos))
            Conexion.Open()
            Using Comando As New SqlCommand(Sql, Conexion)
                For i As Integer = 0 To Valores.Length - 1
                    Comando.Parameters.AddWithValue("@p" & i, Valores(i))
                Next
                Return Comando.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>La carpeta del repositorio (tests/bin está dos niveles abajo).</summary>
    Public Shared Function Raiz() As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
    End Function

    Private Shared Function Puerto(ByVal Variable As String, ByVal PorOmision As Integer) As Integer
        Dim Valor As String = Environment.GetEnvironmentVariable(Variable)
        Return If(String.IsNullOrEmpty(Valor), PorOmision, CInt(Valor))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TERM deja que start.sh detenga lo que levantó.
        If Not Proceso.HasExited Then
            Process.Start("kill", "-TERM " & Proceso.Id).WaitForExit()
            Proceso.WaitForExit(30000)
        End If
    End Sub

End Class

<CollectionDefinition("Sitio")>
Public Class ColeccionSitio
    Implements ICollectionFixture(Of Sitio)
End Class
