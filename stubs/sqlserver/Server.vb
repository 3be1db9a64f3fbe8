' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers the network side: a TCP listener on 127.0.0.1 (one thread per connection) that
' speaks the part of TDS 7.4 that System.Data.SqlClient uses: PRELOGIN (answered with encryption
' not supported), LOGIN7 (Initial Catalog chooses the catalog; any user/password is accepted),
' LOGINACK + ENVCHANGE (database, packet size, collation), SQL batches, RPC sp_executesql with typed
' parameters; and the replies:
' COLMETADATA, ROW, DONE / DONEINPROC / DONEPROC with row counts, RETURNSTATUS and ERROR tokens.
' Usage: mono sqlserver.exe <port> <dataFolder> <schemaFolder>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Program
    Public DataFolder As String
    Public SchemaFolder As String

    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: mono sqlserver.exe <port> <dataFolder> <schemaFolder>")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        DataFolder = Path.GetFullPath(args(1))
        SchemaFolder = Path.GetFullPath(args(2))
        Directory.CreateDirectory(DataFolder)
        Catalogs.Init()
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("sqlserver stand-in listening on 127.0.0.1:" & port)
        While True
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Run())
            t.IsBackground = True
            t.Start()
        End While
        Return 0
    End Function
End Module

''' <summary>Builds a TDS token stream.</summary>
Public Class TdsOut
    Public Ms As New MemoryStream()
    Private W As BinaryWriter
    Sub New()
        W = New BinaryWriter(Ms)
    End Sub
    Sub U8(v As Integer)
        W.Write(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        W.Write(CUShort(v And &HFFFF))
    End Sub
    Sub I32(v As Integer)
        W.Write(v)
    End Sub
    Sub U32(v As UInteger)
        W.Write(v)
    End Sub
    Sub I64(v As Long)
        W.Write(v)
    End Sub
    Sub F64(v As Double)
        W.Write(v)
    End Sub
    Sub Bytes(b As Byte())
        W.Write(b)
    End Sub
    Sub BVarchar(s As String)
        U8(s.Length)
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarchar(s As String)
        U16(s.Length)
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Function ToArray() As Byte()
        W.Flush()
        Return Ms.ToArray()
    End Function
End Class

''' <summary>Reads values from a received TDS message.</summary>
Public Class TdsIn
    Public B As Byte()
    Public P As Integer
    Sub New(data As Byte())
        B = data
    End Sub
    Function U8() As Integer
        P += 1
        Return B(P - 1)
    End Function
    Function U16() As Integer
        P += 2
        Return BitConverter.ToUInt16(B, P - 2)
    End Function
    Function I32() As Integer
        P += 4
        Return BitConverter.ToInt32(B, P - 4)
    End Function
    Function U32() As UInteger
        P += 4
        Return BitConverter.ToUInt32(B, P - 4)
    End Function
    Function I64() As Long
        P += 8
        Return BitConverter.ToInt64(B, P - 8)
    End Function
    Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(B, P, r, 0, n)
        P += n
        Return r
    End Function
    Function Uni(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(B, P, chars * 2)
        P += chars * 2
        Return s
    End Function
    ReadOnly Property AtEnd As Boolean
        Get
            Return P >= B.Length
        End Get
    End Property
End Class

Public Class Session
    Private Client As TcpClient
    Private Stream As NetworkStream
    Private PacketSize As Integer = 4096
    Public Exec As Executor
    Private InRpc As Boolean
    Private Output As TdsOut
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS

    Sub New(c As TcpClient)
        Client = c
        c.NoDelay = True
        Stream = c.GetStream()
    End Sub

    Sub Run()
        Try
            While True
                Dim status As Integer
                Dim type As Integer
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit While
                Select Case type
                    Case &H12 : PreLogin(msg)
                    Case &H10 : Login(msg)
                    Case &H1 : SqlBatch(msg, status)
                    Case &H3 : Rpc(msg, status)
                    Case Else
                        Console.Error.WriteLine("sqlserver: unsupported TDS packet type " & type)
                        Exit While
                End Select
            End While
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("sqlserver: session error: " & ex.ToString())
        Finally
            Client.Close()
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = Stream.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    ''' <summary>Reads one message (all its packets up to end-of-message).</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim first = True
        While True
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len = h(2) * 256 + h(3)
            If first Then
                type = h(0)
                status = h(1)
                first = False
            End If
            If len > 8 Then
                Dim body = ReadExact(len - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Exit While
        End While
        Return ms.ToArray()
    End Function

    Private Sub Send(type As Integer, data As Byte())
        Dim max = PacketSize - 8
        Dim pos = 0
        Dim id = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim pk(n + 7) As Byte
            pk(0) = CByte(type)
            pk(1) = CByte(If(last, 1, 0))
            pk(2) = CByte((n + 8) >> 8)
            pk(3) = CByte((n + 8) And &HFF)
            pk(6) = CByte(id And &HFF)
            Array.Copy(data, pos, pk, 8, n)
            Stream.Write(pk, 0, pk.Length)
            pos += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Sub PreLogin(msg As Byte())
        ' options: VERSION(6 bytes), ENCRYPTION(1) = ENCRYPT_NOT_SUP, INSTOPT(1), THREADID(0), MARS(1)
        Dim o As New TdsOut()
        Dim head = 5 * 5 + 1
        Dim lens = {6, 1, 1, 0, 1}
        Dim off = head
        For i = 0 To 4
            o.U8(i)
            o.U8(off >> 8) : o.U8(off And &HFF)
            o.U8(lens(i) >> 8) : o.U8(lens(i) And &HFF)
            off += lens(i)
        Next
        o.U8(&HFF)
        o.Bytes(New Byte() {11, 0, 0, 0, 0, 0}) ' version 11.0
        o.U8(2)  ' ENCRYPT_NOT_SUP
        o.U8(0)  ' INSTOPT: ok
        o.U8(0)  ' MARS off
        Send(&H4, o.ToArray())
    End Sub

    Private Sub Login(msg As Byte())
        Dim r As New TdsIn(msg)
        r.P = 8
        Dim requested = r.I32()
        Dim db = ""
        r.P = 68
        Dim dbOff = r.U16()
        Dim dbLen = r.U16()
        If dbLen > 0 Then db = Encoding.Unicode.GetString(msg, dbOff, dbLen * 2)
        If db = "" Then db = "master"
        If requested >= 512 AndAlso requested <= 32767 Then PacketSize = requested
        Dim o As New TdsOut()
        Try
            Exec = New Executor(Catalogs.Open(db))
        Catch ex As Exception
            WriteError(o, 4060, "Cannot open database """ & db & """ requested by the login. " & ex.Message)
            WriteDone(o, &HFD, 2, 0)
            Send(&H4, o.ToArray())
            Return
        End Try
        EnvChange(o, 1, db, "master")
        ' collation
        o.U8(&HE3) : o.U16(1 + 1 + 5 + 1) : o.U8(7) : o.U8(5) : o.Bytes(Collation) : o.U8(0)
        ' LOGINACK
        Dim prog = "Microsoft SQL Server"
        o.U8(&HAD) : o.U16(1 + 4 + 1 + prog.Length * 2 + 4)
        o.U8(1)
        o.Bytes(New Byte() {&H74, 0, 0, 4})
        o.BVarchar(prog)
        o.Bytes(New Byte() {11, 0, 0, 0})
        EnvChange(o, 4, PacketSize.ToString(), "4096")
        WriteDone(o, &HFD, 0, 0)
        Send(&H4, o.ToArray())
    End Sub

    Private Sub EnvChange(o As TdsOut, type As Integer, newV As String, oldV As String)
        o.U8(&HE3)
        o.U16(1 + 1 + newV.Length * 2 + 1 + oldV.Length * 2)
        o.U8(type)
        o.BVarchar(newV)
        o.BVarchar(oldV)
    End Sub

    Private Sub SkipAllHeaders(r As TdsIn)
        ' ALL_HEADERS: total length (including itself), then the headers
        If r.B.Length >= 4 Then
            Dim total = BitConverter.ToInt32(r.B, 0)
            If total >= 4 AndAlso total <= r.B.Length Then r.P = total
        End If
    End Sub

    Private Sub CheckReset(status As Integer)
        If (status And &H18) <> 0 AndAlso Exec IsNot Nothing Then Exec.ResetSession()
    End Sub

    Private Sub SqlBatch(msg As Byte(), status As Integer)
        CheckReset(status)
        Dim r As New TdsIn(msg)
        SkipAllHeaders(r)
        Dim sql = Encoding.Unicode.GetString(msg, r.P, msg.Length - r.P)
        Output = New TdsOut()
        InRpc = False
        Dim ok = RunSql(sql, New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase))
        WriteDone(Output, &HFD, If(ok, 0, 2), 0)
        Send(&H4, Output.ToArray())
    End Sub

    Private Function RunSql(sql As String, params As Dictionary(Of String, SqlVar)) As Boolean
        If Exec Is Nothing Then
            WriteError(Output, 4060, "Not logged in.")
            Return False
        End If
        Return Exec.RunBatch(sql, params, AddressOf OnResult, AddressOf OnCount, AddressOf OnError)
    End Function

    Private Sub Rpc(msg As Byte(), status As Integer)
        CheckReset(status)
        Dim r As New TdsIn(msg)
        SkipAllHeaders(r)
        Output = New TdsOut()
        InRpc = True
        Dim ok = True
        Try
            Dim nameLen = r.U16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim id = r.U16()
                procName = If(id = 10, "sp_executesql", "#" & id)
            Else
                procName = r.Uni(nameLen)
            End If
            r.U16() ' option flags
            Dim values As New List(Of SqlVar)
            While Not r.AtEnd
                Dim nl = r.U8()
                If nl = &HFF OrElse nl = &H80 Then Exit While ' next RPC in a batch: not used by the project
                Dim pname = r.Uni(nl)
                r.U8() ' status flags
                Dim v = TdsValues.ReadParam(r)
                v.Name = pname
                values.Add(v)
            End While
            If Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                WriteError(Output, 2812, "Could not find stored procedure '" & procName & "'.")
                ok = False
            Else
                Dim sql = CStr(values(0).Value)
                Dim ps As New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
                For i = 2 To values.Count - 1
                    Dim n = values(i).Name
                    If n.StartsWith("@") Then n = n.Substring(1)
                    ps(n) = values(i)
                Next
                ok = RunSql(sql, ps)
            End If
        Catch ex As Exception
            WriteError(Output, 8009, "The incoming RPC request could not be read: " & ex.Message)
            ok = False
        End Try
        Output.U8(&H79) : Output.I32(0)          ' RETURNSTATUS
        WriteDone(Output, &HFE, If(ok, 0, 2), 0)  ' DONEPROC
        Send(&H4, Output.ToArray())
    End Sub

    ' ---- replies from the executor ----

    Private Sub OnResult(rs As ResultSet)
        TdsValues.WriteResult(Output, rs, Collation)
        WriteDone(Output, If(InRpc, &HFF, &HFD), &H1 Or &H10, rs.Rows.Count)
    End Sub

    Private Sub OnCount(n As Integer, curCmd As Integer)
        WriteDone(Output, If(InRpc, &HFF, &HFD), &H1 Or &H10, n, curCmd)
    End Sub

    Private Sub OnError(number As Integer, message As String)
        WriteError(Output, number, message)
    End Sub

    Public Shared Sub WriteDone(o As TdsOut, token As Integer, status As Integer, count As Long, Optional curCmd As Integer = &HC1)
        o.U8(token)
        o.U16(status)
        o.U16(curCmd) ' current command: SELECT 0xC1, INSERT 0xC3, DELETE 0xC4, UPDATE 0xC5
        o.I64(count)
    End Sub

    Public Shared Sub WriteError(o As TdsOut, number As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim server = "sqlserver-standin"
        o.U8(&HAA)
        o.U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        o.I32(number)
        o.U8(1)
        o.U8(16)
        o.UsVarchar(message)
        o.BVarchar(server)
        o.BVarchar("")
        o.I32(1)
    End Sub
End Class
