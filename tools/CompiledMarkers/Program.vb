' Build tool: CompiledMarkers.exe <site bin folder> <list file>
' The site runs as a precompiled ASP.NET site: for each compiled class of namespace ASP (page,
' master page, global.asax) the bin folder holds a marker <file>.compiled naming its virtual path,
' class and assembly. The list file has one line per class:
'   <virtual path under the application> <class> <assembly> <result type: 3 page/master, 8 global.asax>
' A marker is written only when the assembly is in the bin folder and holds the class; markers of
' classes not (or no longer) built are removed.
Imports System.IO
Imports System.Reflection
Imports System.Text

Module Program
    Function Main(args As String()) As Integer
        Dim bin As String = Path.GetFullPath(args(0))
        For Each linea As String In File.ReadAllLines(args(1), Encoding.UTF8)
            Dim t As String = linea.Trim()
            If t = "" OrElse t.StartsWith("#") Then Continue For
            Dim p As String() = t.Split(New Char() {" "c, ChrW(9)}, StringSplitOptions.RemoveEmptyEntries)
            Dim rutaVirtual As String = p(0), clase As String = p(1), ensamblado As String = p(2), tipo As String = p(3)
            Dim nombre As String = (Path.GetFileName(rutaVirtual) & "." & clase.Replace("ASP.", "") & ".compiled").Replace("ñ", "n")
            If rutaVirtual.ToLower() = "global.asax" Then nombre = "App_global.asax.compiled"
            Dim marcador As String = Path.Combine(bin, nombre)
            Dim dll As String = Path.Combine(bin, ensamblado & ".dll")
            Dim existe As Boolean = False
            If File.Exists(dll) Then
                Try
                    existe = Assembly.LoadFrom(dll).GetType(clase, False) IsNot Nothing
                Catch ex As Exception
                    Console.Error.WriteLine(clase & ": " & ex.Message)
                End Try
            End If
            If existe Then
                File.WriteAllText(marcador, "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf &
                    "<preserve resultType=""" & tipo & """ virtualPath=""/facturas/" & rutaVirtual & """ hash=""0"" filehash=""0"" flags=""110000"" assembly=""" & ensamblado & """ type=""" & clase & """ />" & vbLf,
                    New UTF8Encoding(False))
                Console.WriteLine("marker: /facturas/" & rutaVirtual & " -> " & clase & ", " & ensamblado)
            Else
                If File.Exists(marcador) Then File.Delete(marcador)
                Console.WriteLine("not built: /facturas/" & rutaVirtual & " (" & clase & ", " & ensamblado & ")")
            End If
        Next
        Return 0
    End Function
End Module
