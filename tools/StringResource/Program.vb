' Build tool: StringResource.exe <text file> <.res file>
' Writes a Win32 resource file (.res) with one entry of type 101 (0x65) and name 101: the ASP.NET string
' resource that compiled pages read through ReadStringResource, CreateResourceBasedLiteralControl
' and WriteUTF8ResourceString (offsets and lengths in UTF-8 bytes).
' The text file is split by lines "@@ <offset> <length>"; each slice is the text up to the next
' marker (line breaks as LF, the line break just before a marker left out), padded with spaces to
' its exact length.
Imports System.IO
Imports System.Text

Module Program
    Function Main(args As String()) As Integer
        Dim lines As String() = File.ReadAllText(args(0)).Replace(vbCrLf, vbLf).Split(ChrW(10))
        Dim data As New MemoryStream()
        Dim slice As StringBuilder = Nothing
        Dim offset As Integer = 0, length As Integer = 0
        For i As Integer = 0 To lines.Length
            Dim marker As Boolean = i = lines.Length OrElse lines(i).StartsWith("@@ ")
            If marker AndAlso slice IsNot Nothing Then
                Dim text As String = slice.ToString()
                If text.EndsWith(vbLf) Then text = text.Substring(0, text.Length - 1)
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
                If data.Length <> offset OrElse bytes.Length > length Then
                    Console.Error.WriteLine(args(0) & ": error: slice at " & offset & " has " & bytes.Length & " bytes for " & length & " (written before it: " & data.Length & ")")
                    Return 1
                End If
                data.Write(bytes, 0, bytes.Length)
                For p As Integer = bytes.Length + 1 To length
                    data.WriteByte(32)
                Next
            End If
            If i = lines.Length Then Exit For
            If marker Then
                Dim parts As String() = lines(i).Split(" "c)
                offset = Integer.Parse(parts(1))
                length = Integer.Parse(parts(2))
                slice = New StringBuilder()
            ElseIf slice IsNot Nothing Then
                slice.Append(lines(i)).Append(vbLf)
            End If
        Next

        Dim res As New MemoryStream()
        Dim w As New BinaryWriter(res)
        ' The empty entry that starts every .res file.
        w.Write(0) : w.Write(32) : w.Write(&HFFFF) : w.Write(&HFFFF) : w.Write(0L) : w.Write(0L)
        ' One entry: type 101, name 101 (Mono's lookup compares the entry's name with 101, not its
        ' type), language 0, then the data.
        w.Write(CInt(data.Length)) : w.Write(32)
        w.Write(CUShort(&HFFFF)) : w.Write(CUShort(101)) : w.Write(CUShort(&HFFFF)) : w.Write(CUShort(101))
        w.Write(0) : w.Write(CUShort(&H30)) : w.Write(CUShort(0)) : w.Write(0) : w.Write(0)
        w.Write(data.ToArray())
        While res.Length Mod 4 <> 0
            w.Write(CByte(0))
        End While
        w.Flush()
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(args(1))))
        File.WriteAllBytes(args(1), res.ToArray())
        Console.WriteLine("String resource: " & args(1) & " (" & data.Length & " bytes)")
        Return 0
    End Function
End Module
