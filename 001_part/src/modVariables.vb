Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Xml

''' <summary>
''' Funciones de uso general: conversiones, filtros de tablas, mensajes al usuario y registro de
''' errores.
''' </summary>
Public Module modVariables

    Public Enum TipoMensaje
        Informacion
        Alerta
        Advertencia
        [Error]
    End Enum

    ' Archivo donde OnError deja cada error, en la carpeta de trabajo del proceso.
    Public Const ArchivoErrores As String = "errores.log"

    ''' <summary>Convierte a entero; lo que no es número da 0.</summary>
    Public Function ToEntero(ByVal Valor As Object) As Integer
        Dim Resultado As Double
        If Valor Is Nothing OrElse Not Double.TryParse(Valor.ToString().Trim(), NumberStyles.Any, CultureInfo.InvariantCulture, Resultado) Then
            Return 0
        End If
        Return CInt(Math.Truncate(Resultado))
    End Function

    ''' <summary>Convierte a Double; lo que no es número da el valor por omisión.</summary>
    Public Function ToDouble(ByVal Valor As Object, Optional ByVal PorOmision As Double = 0) As Double
        Dim Resultado As Double
        If Valor Is Nothing OrElse Not Double.TryParse(Valor.ToString().Trim(), NumberStyles.Any, CultureInfo.InvariantCulture, Resultado) Then
            Return PorOmision
        End If
        Return Resultado
    End Function

    ''' <summary>Convierte a fecha (día/mes/año o el formato de la base de datos); lo que no es
    ''' fecha da Date.MinValue.</summary>
    Public Function ToDate(ByVal Valor As Object) As Date
        Dim Resultado As Date
        If Valor Is Nothing Then Return Date.MinValue
        If Date.TryParse(Valor.ToString().Trim(), CultureInfo.GetCultureInfo("es-MX"), DateTimeStyles.None, Resultado) Then
            Return Resultado
        End If
        If Date.TryParse(Valor.ToString().Trim(), CultureInfo.InvariantCulture, DateTimeStyles.None, Resultado) Then
            Return Resultado
        End If
        Return Date.MinValue
    End Function

    ''' <summary>
    ''' Devuelve una tabla nueva con las filas de Tabla que cumplen Filtro, en el orden Orden; con
    ''' Columnas, sólo esas columnas.
    ''' </summary>
    Public Function FiltraParametros(ByVal Tabla As DataTable, ByVal Filtro As String, ByVal Orden As String, ByVal Columnas As String()) As DataTable
        Dim Vista As New DataView(Tabla, Filtro, Orden, DataViewRowState.CurrentRows)
        If Columnas Is Nothing Then
            Return Vista.ToTable()
        End If
        Return Vista.ToTable(False, Columnas)
    End Function

    ''' <summary>Muestra un mensaje en el navegador al terminar de cargar la página.</summary>
    Public Sub Alert(ByVal Pagina As Page, ByVal Mensaje As String, ByVal Tipo As TipoMensaje, ByVal UrlDestino As String)
        Dim Script As String = "alert('" & HttpUtility.JavaScriptStringEncode(Mensaje) & "');"
        If UrlDestino <> "" Then
            Script &= "window.location='" & HttpUtility.JavaScriptStringEncode(UrlDestino) & "';"
        End If
        ScriptManager.RegisterStartupScript(Pagina, Pagina.GetType(), "Alert" & Tipo.ToString(), Script, True)
    End Sub

    ''' <summary>Registra un error con su origen, el detalle de la excepción y los parámetros.</summary>
    Public Sub OnError(ByVal Origen As Object, ByVal Mensaje As String, ByVal ex As Exception, ByVal Info As String)
        Dim Texto As String = String.Format("{0:yyyy-MM-dd HH:mm:ss} {1}: {2} {3} {4}", Now, If(Origen Is Nothing, "", Origen.GetType().Name), Mensaje, If(ex Is Nothing, "", ex.Message), Info)
        Try
            SyncLock GetType(modVariables)
                File.AppendAllText(ArchivoErrores, Texto & Environment.NewLine)
            End SyncLock
        Catch
        End Try
    End Sub

    ''' <summary>Los parámetros de un comando como texto, para el registro de errores.</summary>
    Public Function ParametrosInfo(ByVal Parametros As SqlParameterCollection) As String
        Dim Texto As New Text.StringBuilder
        For Each p As SqlParameter In Parametros
            Texto.AppendFormat("{0}={1}; ", p.ParameterName, If(p.Value Is Nothing, "", p.Value.ToString()))
        Next
        Return Texto.ToString()
    End Function

    Public Function FCLabel(ByVal Fila As Control, ByVal Id As String) As Label
        Return CType(Fila.FindControl(Id), Label)
    End Function

    Public Function FCImageButton(ByVal Fila As Control, ByVal Id As String) As ImageButton
        Return CType(Fila.FindControl(Id), ImageButton)
    End Function

    Public Function FCButton(ByVal Fila As Control, ByVal Id As String) As Button
        If Id = "" Then Return Nothing
        Return CType(Fila.FindControl(Id), Button)
    End Function

    ''' <summary>
    ''' Escribe en Destino el XML de Origen sin el elemento Addenda. Devuelve False si no se pudo.
    ''' </summary>
    Public Function QuitarAddenda(ByVal Origen As String, ByVal Destino As String) As Boolean
        Try
            Dim Documento As New XmlDocument()
            Documento.PreserveWhitespace = True
            Documento.Load(Origen)
            Dim Addendas As New List(Of XmlNode)
            For Each Nodo As XmlNode In Documento.SelectNodes("//*[local-name()='Addenda']")
                Addendas.Add(Nodo)
            Next
            For Each Nodo As XmlNode In Addendas
                Nodo.ParentNode.RemoveChild(Nodo)
            Next
            Documento.Save(Destino)
            Return True
        Catch ex As Exception
            OnError(Nothing, "No se pudo quitar la Addenda de " & Origen, ex, "")
            Return False
        End Try
    End Function

End Module
