' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers running a T-SQL batch: statement by statement (Tsql.vb translates them) against the
' catalog's SQLite connection, holding the catalog's lock while the batch runs; the batch's variables
' and parameters, SELECT @x = ..., DECLARE, SET, @@IDENTITY (inserts into tables with an identity),
' result sets, row counts, and SQLite errors as SQL Server's (208 invalid object, 207 invalid column,
' 515 NULL, 2627 duplicate key, 102 syntax, 137 undeclared variable).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>Runs T-SQL batches of one connection against its catalog.</summary>
Public Class Executor
    Public Cat As Catalog
    Public Vars As New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
    Public DateDmy As Boolean
    Public LastIdentity As Object

    Private OnResult As Action(Of ResultSet)
    Private OnCount As Action(Of Integer, Integer)

    Sub New(cat As Catalog)
        Me.Cat = cat
    End Sub

    Sub ResetSession()
        DateDmy = False
    End Sub

    ''' <summary>True when the batch defines a function, procedure or trigger (the stand-in skips those).</summary>
    Shared Function IsRoutineBatch(sql As String) As Boolean
        Dim t = Lexer.Tokenize(sql)
        For k = 0 To t.Count - 2
            If t(k).U = "CREATE" Then Return {"FUNCTION", "PROCEDURE", "PROC", "TRIGGER"}.Contains(t(k + 1).U)
        Next
        Return False
    End Function

    Function RunBatch(sql As String, params As Dictionary(Of String, SqlVar), onResult As Action(Of ResultSet),
                      onCount As Action(Of Integer, Integer), onError As Action(Of Integer, String)) As Boolean
        Me.OnResult = onResult
        Me.OnCount = onCount
        SyncLock Cat.Gate
            Vars = New Dictionary(Of String, SqlVar)(params, StringComparer.OrdinalIgnoreCase)
            Try
                If IsRoutineBatch(sql) Then Return True
                For Each s In Parser.ParseBatch(Lexer.Tokenize(sql))
                    RunSimple(s)
                Next
                Return True
            Catch ex As TsqlError
                onError(ex.Number, ex.Message)
            Catch ex As SqliteException
                Dim e = MapError(ex.Message)
                onError(e.Number, e.Message)
            Catch ex As Exception
                Console.Error.WriteLine("sqlserver: " & ex.ToString())
                onError(50000, ex.Message)
            End Try
            Return False
        End SyncLock
    End Function

    Private Sub RunSimple(t As List(Of Tok))
        Dim head = t(0).U
        Select Case head
            Case "SELECT" : RunSelect(t)
            Case "INSERT", "UPDATE", "DELETE" : RunDml(t)
            Case "DECLARE" : RunDeclare(t)
            Case "SET" : RunSet(t)
            Case "CREATE" : Ddl.Create(Me, t)
            Case Else
                Throw New TsqlError(156, "Incorrect syntax near the keyword '" & t(0).T & "'.")
        End Select
    End Sub

    ' ---------- statements ----------

    Private Sub RunSelect(t As List(Of Tok))
        ' SELECT @a = expr, @b = expr ... : assignment, no result set
        Dim assigned As New List(Of String)
        Dim kept As New List(Of Tok)
        Dim depth = 0
        Dim itemStart = True
        Dim inList = True
        Dim k = 0
        While k < t.Count
            Dim tkn = t(k)
            If depth = 0 AndAlso inList Then
                If k = 0 OrElse tkn.U = "DISTINCT" Then
                    kept.Add(tkn) : k += 1 : itemStart = True : Continue While
                End If
                If tkn.U = "TOP" Then
                    kept.Add(tkn) : k += 1
                    If t(k).K = TK.LP Then
                        Dim c = Translator.Match(t, k)
                        kept.AddRange(t.GetRange(k, c - k + 1)) : k = c + 1
                    Else
                        kept.Add(t(k)) : k += 1
                    End If
                    itemStart = True
                    Continue While
                End If
                If itemStart AndAlso tkn.K = TK.Var AndAlso k + 1 < t.Count AndAlso t(k + 1).T = "=" Then
                    assigned.Add(tkn.T.Substring(1))
                    k += 2
                    itemStart = False
                    Continue While
                End If
                If tkn.U = "FROM" OrElse tkn.U = "WHERE" Then inList = False
            End If
            If tkn.K = TK.LP Then depth += 1
            If tkn.K = TK.RP Then depth -= 1
            itemStart = (depth = 0 AndAlso tkn.K = TK.Comma)
            kept.Add(tkn)
            k += 1
        End While
        Dim tr As New Translator(Me)
        Dim trItems = tr.Tr(kept, 0, kept.Count)
        Dim sql = Translator.JoinItems(trItems)
        If assigned.Count > 0 Then
            For Each n In assigned
                If Not Vars.ContainsKey(n) Then Throw New TsqlError(137, "Must declare the scalar variable ""@" & n & """.")
            Next
            Dim rs = Query(sql, tr)
            For Each row In rs.Rows
                For c = 0 To assigned.Count - 1
                    Assign(assigned(c), row(c))
                Next
            Next
        Else
            Dim hints = SelectHints(kept)
            Dim listHints = Translator.ListHints(trItems)
            If listHints IsNot Nothing AndAlso listHints.Count = hints.Count Then
                For h = 0 To hints.Count - 1
                    If hints(h) Is Nothing Then hints(h) = listHints(h)
                Next
            End If
            OnResult(Query(sql, tr, hints))
        End If
    End Sub

    ''' <summary>The SQL Server type of select-list items that are a bare variable or @@IDENTITY.</summary>
    Private Function SelectHints(t As List(Of Tok)) As List(Of String)
        Dim hints As New List(Of String)
        Dim k = 1
        If k < t.Count AndAlso t(k).U = "DISTINCT" Then k += 1
        If k < t.Count AndAlso t(k).U = "TOP" Then k += If(t(k + 1).K = TK.LP, Translator.Match(t, k + 1) - k + 1, 2)
        Dim e = k, d = 0
        While e < t.Count
            If t(e).K = TK.LP Then d += 1
            If t(e).K = TK.RP Then d -= 1
            If d = 0 AndAlso {"FROM", "WHERE", "ORDER", "GROUP", "UNION", "INTO", "HAVING"}.Contains(t(e).U) Then Exit While
            e += 1
        End While
        For Each r In Translator.SplitTop(t, k, e)
            Dim n = r(1) - r(0)
            Dim f = t(r(0))
            Dim aliasOnly = n = 1 OrElse (n = 2 AndAlso t(r(0) + 1).K <> TK.Op) OrElse (n = 3 AndAlso t(r(0) + 1).U = "AS")
            Dim v As SqlVar = Nothing
            If f.K = TK.Var AndAlso aliasOnly AndAlso Vars.TryGetValue(f.T.Substring(1), v) Then
                hints.Add(v.TypeName)
            ElseIf f.U = "@@IDENTITY" AndAlso aliasOnly Then
                hints.Add("numeric")
            Else
                hints.Add(Nothing)
            End If
        Next
        Return hints
    End Function

    Private Sub RunDml(t As List(Of Tok))
        Dim tr As New Translator(Me)
        Dim head = t(0).U
        Dim sql As String
        If head = "INSERT" AndAlso t.Count > 1 AndAlso t(1).U <> "INTO" Then
            sql = "INSERT INTO " & tr.Sql(t, 1, t.Count)
        ElseIf head = "DELETE" AndAlso t.Count > 1 AndAlso t(1).U <> "FROM" Then
            sql = "DELETE FROM " & tr.Sql(t, 1, t.Count)
        Else
            sql = tr.Sql(t, 0, t.Count)
        End If
        Dim n = NonQuery(sql, tr)
        If head = "INSERT" AndAlso n > 0 Then
            Dim k = 1
            While k < t.Count AndAlso (t(k).U = "INTO" OrElse t(k).U = "DBO" OrElse t(k).K = TK.Dot) : k += 1 : End While
            If k < t.Count AndAlso Cat.IdentityTables.Contains(t(k).T) Then LastIdentity = Scalar("SELECT last_insert_rowid()", New Translator(Me))
        End If
        OnCount(n, If(head = "INSERT", &HC3, If(head = "UPDATE", &HC5, &HC4)))
    End Sub

    Private Sub RunDeclare(t As List(Of Tok))
        For Each r In Translator.SplitTop(t, 1, t.Count)
            Dim k = r(0)
            If t(k).K <> TK.Var Then Throw New TsqlError(102, "Incorrect syntax near '" & t(k).T & "'.")
            Dim name = t(k).T.Substring(1)
            k += 1
            If k < r(1) AndAlso t(k).U = "AS" Then k += 1
            If k >= r(1) Then Throw New TsqlError(102, "Incorrect syntax near '@" & name & "'.")
            If t(k).U = "TABLE" Then Throw New TsqlError(102, "Table variables are not supported by the stand-in.")
            Dim ty = t(k).T
            k += 1
            If k < r(1) AndAlso t(k).K = TK.LP Then k = Translator.Match(t, k) + 1
            Vars(name) = New SqlVar(ty, Nothing) With {.Name = name}
            If k < r(1) AndAlso t(k).T = "=" Then
                Dim tr As New Translator(Me)
                Assign(name, Scalar("SELECT " & tr.Sql(t, k + 1, r(1)), tr))
            End If
        Next
    End Sub

    Private Sub RunSet(t As List(Of Tok))
        If t.Count < 2 Then Return
        If t(1).K = TK.Var Then
            Dim name = t(1).T.Substring(1)
            If Not Vars.ContainsKey(name) Then Throw New TsqlError(137, "Must declare the scalar variable """ & t(1).T & """.")
            Dim tr As New Translator(Me)
            Assign(name, Scalar("SELECT " & tr.Sql(t, 3, t.Count), tr))
            Return
        End If
        Dim opt = t(1).U
        Dim arg = If(t.Count > 2, t(2).U, "")
        Select Case opt
            Case "DATEFORMAT" : DateDmy = (arg = "DMY" OrElse arg = "DYM")
            Case Else : Throw New TsqlError(156, "SET " & t(1).T & " is not supported by the stand-in.")
        End Select
    End Sub

    Private Sub Assign(name As String, value As Object)
        Dim v = Vars(name)
        If value Is Nothing OrElse TypeOf value Is DBNull Then
            v.Value = Nothing
            Return
        End If
        Dim ty = v.TypeName
        Try
            If ty.Contains("int") OrElse ty = "bit" Then
                If TypeOf value Is String Then
                    v.Value = Long.Parse(CStr(value).Trim(), CultureInfo.InvariantCulture)
                ElseIf TypeOf value Is Boolean Then
                    v.Value = If(CBool(value), 1L, 0L)
                Else
                    v.Value = CLng(Math.Truncate(Convert.ToDecimal(value)))
                End If
            ElseIf ty = "decimal" OrElse ty = "numeric" OrElse ty.Contains("money") Then
                v.Value = If(TypeOf value Is String, Decimal.Parse(CStr(value), NumberStyles.Float, CultureInfo.InvariantCulture), Convert.ToDecimal(value))
            ElseIf ty = "float" OrElse ty = "real" Then
                v.Value = If(TypeOf value Is String, Double.Parse(CStr(value), CultureInfo.InvariantCulture), Convert.ToDouble(value))
            ElseIf v.IsString Then
                v.Value = TdsValues.ValueToText(value)
            Else
                v.Value = value
            End If
        Catch ex As Exception
            Throw New TsqlError(245, "Conversion failed when converting the value '" & TdsValues.ValueToText(value) & "' to data type " & ty & ".")
        End Try
    End Sub

    ' ---------- SQLite ----------

    ''' <summary>A value as SQLite takes it: integers, doubles, text ('yyyy-MM-dd HH:mm:ss' for dates), blobs.</summary>
    Shared Function ToSqlite(v As Object, dmy As Boolean) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Date Then
            Dim d = CDate(v)
            Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
        End If
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Convert.ToInt64(v)
        If TypeOf v Is String Then Return Translator.NormalizeDate(CStr(v), dmy)
        Return v
    End Function

    Friend Sub Exec(sql As String)
        Using cmd = Cat.Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function MakeCommand(sql As String, tr As Translator) As SqliteCommand
        Dim cmd = Cat.Conn.CreateCommand()
        cmd.CommandText = sql
        For Each p In tr.Params
            cmd.Parameters.Add(New SqliteParameter(p.Key, p.Value))
        Next
        Return cmd
    End Function

    Friend Function NonQuery(sql As String, tr As Translator) As Integer
        Using cmd = MakeCommand(sql, tr)
            Try
                Return cmd.ExecuteNonQuery()
            Catch ex As SqliteException
                Console.Error.WriteLine("sqlserver: " & ex.Message.Replace(vbLf, " ") & " in: " & sql)
                Throw
            End Try
        End Using
    End Function

    Friend Function Query(sql As String, tr As Translator, Optional hints As List(Of String) = Nothing) As ResultSet
        Using cmd = MakeCommand(sql, tr)
            Try
                Using r = cmd.ExecuteReader()
                    Dim names As New List(Of String)
                    Dim decls As New List(Of String)
                    For c = 0 To r.FieldCount - 1
                        Dim n = r.GetName(c)
                        If n.Contains("(") OrElse n.StartsWith("'") OrElse n.StartsWith("@") OrElse (n.Length > 0 AndAlso Char.IsDigit(n(0))) Then n = ""
                        names.Add(n)
                        Dim decl = r.GetDataTypeName(c)
                        If String.IsNullOrEmpty(decl) AndAlso hints IsNot Nothing AndAlso c < hints.Count AndAlso hints.Count = r.FieldCount Then decl = hints(c)
                        decls.Add(decl)
                    Next
                    Dim rows As New List(Of Object())
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        For c = 0 To r.FieldCount - 1
                            row(c) = ReadValue(r, c)
                        Next
                        rows.Add(row)
                    End While
                    Return TdsValues.Describe(names, decls, rows)
                End Using
            Catch ex As SqliteException
                Console.Error.WriteLine("sqlserver: " & ex.Message.Replace(vbLf, " ") & " in: " & sql)
                Throw
            End Try
        End Using
    End Function

    Friend Function Scalar(sql As String, tr As Translator) As Object
        Using cmd = MakeCommand(sql, tr)
            Using r = cmd.ExecuteReader()
                If Not r.Read() Then Return Nothing
                Return ReadValue(r, 0)
            End Using
        End Using
    End Function

    ''' <summary>A column's value; when Mono.Data.Sqlite cannot convert it to the declared type, the stored value as it is.</summary>
    Private Shared Function ReadValue(r As SqliteDataReader, c As Integer) As Object
        If r.IsDBNull(c) Then Return Nothing
        Try
            Return r.GetValue(c)
        Catch ex As Exception
        End Try
        Try
            Return r.GetString(c)
        Catch ex As Exception
        End Try
        Try
            Return r.GetInt64(c)
        Catch ex As Exception
        End Try
        Try
            Return r.GetDouble(c)
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    Shared Function MapError(msg As String) As TsqlError
        Dim m = Regex.Match(msg, "no such table: (\S+)")
        If m.Success Then Return New TsqlError(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "no such column: (\S+)")
        If m.Success Then Return New TsqlError(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then Return New TsqlError(515, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & m.Groups(1).Value & "'; column does not allow nulls.")
        If msg.Contains("UNIQUE constraint failed") Then Return New TsqlError(2627, "Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key. (" & msg.Replace(vbLf, " ") & ")")
        If msg.Contains("syntax error") Then Return New TsqlError(102, "Incorrect syntax. (" & msg.Replace(vbLf, " ") & ")")
        Return New TsqlError(50000, msg.Replace(vbLf, " "))
    End Function
End Class
