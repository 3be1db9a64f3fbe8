' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers the storage: one SQLite file per catalog (Initial Catalog), <dataFolder>/<CATALOG>.sqlite,
' through Mono.Data.Sqlite. A catalog that does not exist yet is created by running the schema
' folder's *.sql files (name order; batches separated by GO lines; CREATE FUNCTION/PROCEDURE/TRIGGER
' batches are skipped) through the same T-SQL translator. It also provides, as SQLite functions:
' dbo.FE_ValidaRFC (the Mexican RFC check: 3 or 4 letters incl. & and Ñ, a valid yymmdd date, a
' 3-character alphanumeric homoclave; 1 when valid, 0 when not), SQL Server's default collation in
' place of NOCASE (case-insensitive beyond ASCII, trailing spaces ignored) and T-SQL's LIKE
' (case-insensitive, % _ [a-z] [^a-z]).
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class Catalog
    Public Name As String
    Public Conn As SqliteConnection
    ''' <summary>Held while a batch runs.</summary>
    Public ReadOnly Gate As New Object()
    ''' <summary>Column name (upper case) → True when it is a character column in every table that has it.</summary>
    Public TextCols As New Dictionary(Of String, Boolean)
    ''' <summary>Column name (upper case) → True when it is a decimal/numeric/money column in every table that has it.</summary>
    Public DecCols As New Dictionary(Of String, Boolean)
    ''' <summary>Tables with an identity column (inserts there set @@IDENTITY).</summary>
    Public IdentityTables As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Sub RefreshColumns()
        Dim d As New Dictionary(Of String, Boolean)
        Dim dd As New Dictionary(Of String, Boolean)
        Dim tables As New List(Of String)
        Using cmd = Conn.CreateCommand()
            Dim ident As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            cmd.CommandText = "SELECT name, type, tbl_name, sql FROM sqlite_master WHERE type IN ('table','view','trigger')"
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim sql = If(r.IsDBNull(3), "", r.GetString(3))
                    If r.GetString(1) = "trigger" Then
                        If r.GetString(0).EndsWith("__identity") Then ident.Add(r.GetString(2))
                    Else
                        tables.Add(r.GetString(0))
                        If sql.Contains("AUTOINCREMENT") Then ident.Add(r.GetString(0))
                    End If
                End While
            End Using
            IdentityTables = ident
            For Each t In tables
                cmd.CommandText = "PRAGMA table_info(""" & t.Replace("""", """""") & """)"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim n = r.GetString(1).ToUpperInvariant()
                        Dim ty = If(r.IsDBNull(2), "", r.GetString(2).ToUpperInvariant())
                        Dim isText = ty.Contains("CHAR") OrElse ty.Contains("TEXT")
                        If d.ContainsKey(n) Then d(n) = d(n) AndAlso isText Else d(n) = isText
                        Dim isDec = ty.Contains("DECIMAL") OrElse ty.Contains("NUMERIC") OrElse ty.Contains("MONEY")
                        If dd.ContainsKey(n) Then dd(n) = dd(n) AndAlso isDec Else dd(n) = isDec
                    End While
                End Using
            Next
        End Using
        TextCols = d
        DecCols = dd
    End Sub
End Class

Public Module Catalogs
    Private ReadOnly Open_ As New Dictionary(Of String, Catalog)(StringComparer.OrdinalIgnoreCase)

    Sub Init()
        SqliteFunction.RegisterFunction(GetType(FnValidaRFC))
        SqliteFunction.RegisterFunction(GetType(CollNoCase))
        SqliteFunction.RegisterFunction(GetType(FnLike))
    End Sub

    Function Open(name As String) As Catalog
        SyncLock Open_
            Dim c As Catalog = Nothing
            If Open_.TryGetValue(name, c) Then Return c
            If name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse name.Contains("..") Then Throw New ArgumentException("invalid catalog name")
            Dim file = Path.Combine(DataFolder, name.ToUpperInvariant() & ".sqlite")
            If Not IO.File.Exists(file) Then Create(name, file)
            c = New Catalog() With {.Name = name, .Conn = Connect(file)}
            c.RefreshColumns()
            Open_(name) = c
            Return c
        End SyncLock
    End Function

    Private Function Connect(file As String) As SqliteConnection
        Dim conn As New SqliteConnection("Data Source=" & file)
        conn.Open()
        Using cmd = conn.CreateCommand()
            cmd.CommandText = "PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL; PRAGMA foreign_keys=OFF;"
            cmd.ExecuteNonQuery()
        End Using
        Return conn
    End Function

    ''' <summary>Creates a catalog from the schema folder, in a temporary file renamed when complete.</summary>
    Private Sub Create(name As String, file As String)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Dim tmp = file & ".new"
        If IO.File.Exists(tmp) Then IO.File.Delete(tmp)
        Dim cat As New Catalog() With {.Name = name, .Conn = Connect(tmp)}
        Dim ex As New Executor(cat)
        Dim errors = 0
        Using cmd = cat.Conn.CreateCommand()
            cmd.CommandText = "BEGIN"
            cmd.ExecuteNonQuery()
        End Using
        Dim files = If(Directory.Exists(SchemaFolder), Directory.GetFiles(SchemaFolder, "*.sql"), New String() {})
        Array.Sort(files, StringComparer.Ordinal)
        For Each f In files
            Dim text = IO.File.ReadAllText(f)
            For Each batch In Regex.Split(text, "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" OrElse Executor.IsRoutineBatch(batch) Then Continue For
                Dim fname = Path.GetFileName(f)
                ex.RunBatch(batch, New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase),
                    Sub(rs)
                    End Sub,
                    Sub(n, cmd)
                    End Sub,
                    Sub(num, msg)
                        errors += 1
                        Console.Error.WriteLine("sqlserver: schema " & fname & ": error " & num & ": " & msg)
                    End Sub)
            Next
        Next
        Using cmd = cat.Conn.CreateCommand()
            cmd.CommandText = "COMMIT"
            cmd.ExecuteNonQuery()
        End Using
        cat.Conn.Close()
        cat.Conn.Dispose()
        For Each extra In {"-wal", "-shm"}
            If IO.File.Exists(tmp & extra) Then IO.File.Delete(tmp & extra)
        Next
        IO.File.Move(tmp, file)
        Console.WriteLine("sqlserver: created catalog " & name & " from " & files.Length & " schema file(s) in " &
                          sw.ElapsedMilliseconds & " ms" & If(errors > 0, ", " & errors & " error(s)", ""))
    End Sub
End Module

''' <summary>Replaces SQLite's NOCASE (used by the text columns) with SQL Server's default collation rules:
''' case-insensitive beyond ASCII (ñ = Ñ) and blind to trailing spaces.</summary>
<SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
Public Class CollNoCase
    Inherits SqliteFunction
    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class

''' <summary>Replaces SQLite's LIKE with T-SQL's: case-insensitive beyond ASCII, % _ and [a-z] / [^a-z] classes.</summary>
<SqliteFunction(Name:="like", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnLike
    Inherits SqliteFunction
    Private Shared ReadOnly Cache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Public Overrides Function Invoke(args As Object()) As Object
        If args.Length < 2 OrElse args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
        Dim esc = If(args.Length > 2 AndAlso TypeOf args(2) Is String, CStr(args(2)), "")
        Dim pattern = Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture)
        Dim rx = Cache.GetOrAdd(esc & ChrW(0) & pattern, Function(k) Build(pattern, esc))
        Return If(rx.IsMatch(Convert.ToString(args(1), Globalization.CultureInfo.InvariantCulture)), 1L, 0L)
    End Function

    Private Shared Function Build(p As String, esc As String) As Regex
        Dim sb As New Text.StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim c = p(i)
            If esc <> "" AndAlso c = esc(0) AndAlso i + 1 < p.Length Then
                sb.Append(Regex.Escape(p(i + 1).ToString()))
                i += 2
                Continue While
            End If
            Select Case c
                Case "%"c : sb.Append(".*")
                Case "_"c : sb.Append(".")
                Case "["c
                    Dim e = p.IndexOf("]"c, i + 1)
                    If e < 0 Then
                        sb.Append("\[")
                    Else
                        Dim body = p.Substring(i + 1, e - i - 1)
                        Dim neg = body.StartsWith("^")
                        If neg Then body = body.Substring(1)
                        sb.Append("[" & If(neg, "^", "") & body.Replace("\", "\\").Replace("[", "\[") & "]")
                        i = e
                    End If
                Case Else : sb.Append(Regex.Escape(c.ToString()))
            End Select
            i += 1
        End While
        sb.Append("$")
        Return New Regex(sb.ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
    End Function
End Class

''' <summary>dbo.FE_ValidaRFC(rfc): 1 when rfc is a well-formed Mexican RFC, else 0.</summary>
<SqliteFunction(Name:="FE_ValidaRFC", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnValidaRFC
    Inherits SqliteFunction

    Private Shared ReadOnly Pattern As New Regex("^([A-ZÑ&]{3,4})([0-9]{2})([0-9]{2})([0-9]{2})([A-Z0-9]{3})$")

    Public Overrides Function Invoke(args As Object()) As Object
        If args.Length = 0 OrElse args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return 0L
        Return If(IsValid(Convert.ToString(args(0))), 1L, 0L)
    End Function

    Public Shared Function IsValid(rfc As String) As Boolean
        Dim m = Pattern.Match(rfc.Trim().ToUpperInvariant())
        If Not m.Success Then Return False
        Dim yy = Integer.Parse(m.Groups(2).Value)
        Dim mm = Integer.Parse(m.Groups(3).Value)
        Dim dd = Integer.Parse(m.Groups(4).Value)
        If mm < 1 OrElse mm > 12 OrElse dd < 1 Then Return False
        ' two-digit year: any century; 00 counts as a leap year (2000)
        Return dd <= Date.DaysInMonth(2000 + yy, mm)
    End Function
End Class
