Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Un navegador mínimo para las pruebas: abre páginas del sitio, guarda las cookies, sigue las
''' redirecciones y envía el formulario de la página con sus campos ocultos (__VIEWSTATE,
''' __EVENTVALIDATION), como lo haría una persona.
''' </summary>
Public Class Navegador

    Private ReadOnly Cookies As New CookieContainer()

    Public Property Html As String = ""
    Public Property Url As Uri
    Public Property Bytes As Byte()
    Public Property ContentDisposition As String = ""
    Public Property Estado As Integer

    Public Function Abrir(ByVal Ruta As String) As String
        Return Pedir(New Uri(New Uri(Sitio.Base), Ruta), Nothing)
    End Function

    ''' <summary>
    ''' Envía el formulario de la página actual. Los campos y el botón se nombran por el final de
    ''' su nombre (txtRFC encuentra ctl00$ContentPlaceHolder1$txtRFC). Evento/Argumento hacen lo
    ''' que __doPostBack (LinkButton, listas con AutoPostBack, comandos de una rejilla).
    ''' </summary>
    Public Function Enviar(ByVal Campos As IDictionary(Of String, String), Optional ByVal Boton As String = "", Optional ByVal Evento As String = "", Optional ByVal Argumento As String = "") As String
        Dim Forma As Match = Regex.Match(Html, "<form[^>]*>", RegexOptions.IgnoreCase)
        Dim Accion As String = WebUtility.HtmlDecode(Atributo(Forma.Value, "action"))
        Dim Valores As New List(Of KeyValuePair(Of String, String))
        Dim Nombres As New List(Of String)

        For Each Control As Match In Regex.Matches(Html, "<input[^>]*>", RegexOptions.IgnoreCase)
            Dim Nombre As String = Atributo(Control.Value, "name")
            Dim Tipo As String = Atributo(Control.Value, "type").ToLower()
            If Nombre = "" Then Continue For
            Nombres.Add(Nombre)
            Select Case Tipo
                Case "submit", "image", "button", "reset", "file"
                Case "checkbox", "radio"
                    If Regex.IsMatch(Control.Value, "\schecked", RegexOptions.IgnoreCase) Then Valores.Add(Par(Nombre, If(Atributo(Control.Value, "value") = "", "on", Atributo(Control.Value, "value"))))
                Case Else
                    Valores.Add(Par(Nombre, Atributo(Control.Value, "value")))
            End Select
        Next
        For Each Lista As Match In Regex.Matches(Html, "<select([^>]*)>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim Nombre As String = Atributo(Lista.Groups(1).Value, "name")
            Nombres.Add(Nombre)
            Dim Opciones As MatchCollection = Regex.Matches(Lista.Groups(2).Value, "<option([^>]*)>", RegexOptions.IgnoreCase)
            Dim Elegida As String = Nothing
            For Each Opcion As Match In Opciones
                If Elegida Is Nothing OrElse Regex.IsMatch(Opcion.Groups(1).Value, "selected", RegexOptions.IgnoreCase) Then Elegida = Atributo(Opcion.Groups(1).Value, "value")
                If Regex.IsMatch(Opcion.Groups(1).Value, "selected", RegexOptions.IgnoreCase) Then Exit For
            Next
            If Elegida IsNot Nothing Then Valores.Add(Par(Nombre, Elegida))
        Next
        For Each Texto As Match In Regex.Matches(Html, "<textarea([^>]*)>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim Nombre As String = Atributo(Texto.Groups(1).Value, "name")
            Nombres.Add(Nombre)
            Valores.Add(Par(Nombre, WebUtility.HtmlDecode(Texto.Groups(2).Value)))
        Next

        For Each Campo In Campos
            Dim Nombre As String = NombreCompleto(Nombres, Campo.Key)
            Valores.RemoveAll(Function(v) v.Key = Nombre)
            If Campo.Value IsNot Nothing Then Valores.Add(Par(Nombre, Campo.Value))
        Next
        If Boton <> "" Then
            Dim Nombre As String = NombreCompleto(Nombres, Boton)
            Dim Control As Match = Regex.Match(Html, "<input[^>]*name=""" & Regex.Escape(Nombre) & """[^>]*>", RegexOptions.IgnoreCase)
            If Atributo(Control.Value, "type").ToLower() = "image" Then
                Valores.Add(Par(Nombre & ".x", "5"))
                Valores.Add(Par(Nombre & ".y", "5"))
            Else
                Valores.Add(Par(Nombre, Atributo(Control.Value, "value")))
            End If
        End If
        If Evento <> "" Then
            Valores.RemoveAll(Function(v) v.Key = "__EVENTTARGET" OrElse v.Key = "__EVENTARGUMENT")
            Valores.Add(Par("__EVENTTARGET", Evento))
            Valores.Add(Par("__EVENTARGUMENT", Argumento))
        End If

        Dim Cuerpo As String = String.Join("&", Valores.Select(Function(v) WebUtility.UrlEncode(v.Key) & "=" & WebUtility.UrlEncode(v.Value)))
        Return Pedir(New Uri(Url, Accion), Cuerpo)
    End Function

    ''' <summary>El nombre completo del control cuyo nombre es Corto o termina en $Corto.</summary>
    Private Shared Function NombreCompleto(ByVal Nombres As List(Of String), ByVal Corto As String) As String
        For Each Nombre As String In Nombres
            If Nombre = Corto OrElse Nombre.EndsWith("$" & Corto) Then Return Nombre
        Next
        Return Corto
    End Function

    Private Function Pedir(ByVal Direccion As Uri, ByVal Cuerpo As String) As String
        Dim Peticion As HttpWebRequest = CType(WebRequest.Create(Direccion), HttpWebRequest)
        Peticion.CookieContainer = Cookies
        ' Las redirecciones se siguen aquí: Location puede traer UTF-8 (cambiar_contraseña.aspx).
        Peticion.AllowAutoRedirect = False
        Peticion.Timeout = 120000
        If Cuerpo IsNot Nothing Then
            Peticion.Method = "POST"
            Peticion.ContentType = "application/x-www-form-urlencoded"
            Dim Datos As Byte() = Encoding.UTF8.GetBytes(Cuerpo)
            Using Flujo As Stream = Peticion.GetRequestStream()
                Flujo.Write(Datos, 0, Datos.Length)
            End Using
        End If
        Dim Respuesta As HttpWebResponse
        Try
            Respuesta = CType(Peticion.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            Respuesta = CType(ex.Response, HttpWebResponse)
        End Try
        If CInt(Respuesta.StatusCode) >= 300 AndAlso CInt(Respuesta.StatusCode) < 400 Then
            Dim Destino As String = Encoding.UTF8.GetString(Encoding.GetEncoding("ISO-8859-1").GetBytes(Respuesta.Headers("Location")))
            Respuesta.Close()
            Return Pedir(New Uri(Direccion, Destino), Nothing)
        End If
        Using Respuesta
            Using Memoria As New MemoryStream()
                Respuesta.GetResponseStream().CopyTo(Memoria)
                Bytes = Memoria.ToArray()
            End Using
            Url = Respuesta.ResponseUri
            Estado = CInt(Respuesta.StatusCode)
            ContentDisposition = If(Respuesta.Headers("Content-Disposition"), "")
        End Using
        ' Una descarga deja la página donde estaba, como en el navegador.
        If Not ContentDisposition.Contains("attachment") Then Html = Encoding.UTF8.GetString(Bytes)
        Return Html
    End Function

    Private Shared Function Par(ByVal Nombre As String, ByVal Valor As String) As KeyValuePair(Of String, String)
        Return New KeyValuePair(Of String, String)(Nombre, Valor)
    End Function

    Private Shared Function Atributo(ByVal Etiqueta As String, ByVal Nombre As String) As String
        Dim Valor As Match = Regex.Match(Etiqueta, "\s" & Nombre & "\s*=\s*(""([^""]*)""|'([^']*)')", RegexOptions.IgnoreCase)
        If Not Valor.Success Then Return ""
        Return WebUtility.HtmlDecode(Valor.Groups(2).Value & Valor.Groups(3).Value)
    End Function

End Class

Public Module Formularios

    ''' <summary>Los campos de un formulario a partir de pares nombre, valor.</summary>
    Public Function Campos(ParamArray Pares As String()) As Dictionary(Of String, String)
        Dim Resultado As New Dictionary(Of String, String)
        For i As Integer = 0 To Pares.Length - 1 Step 2
            Resultado(Pares(i)) = Pares(i + 1)
        Next
        Return Resultado
    End Function

End Module
