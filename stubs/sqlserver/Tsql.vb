' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers the T-SQL side: it splits a batch into statements (with or without semicolons,
' at the keywords that start a statement, keeping INSERT ... SELECT, UPDATE ... SET, CASE ... END,
' UNION and subqueries together), keeps the batch's variables, and translates to SQLite only what
' the project's SQL uses:
'   statements: SELECT (incl. SELECT @x = expr [FROM ...]), INSERT [INTO] ... VALUES (...), (...) /
'     INSERT ... SELECT, UPDATE ... SET ... WHERE, DELETE [FROM], DECLARE @x type [= expr],
'     SET @x = expr, SET DATEFORMAT dmy|mdy, CREATE TABLE (Ddl.vb); CREATE FUNCTION/PROCEDURE/TRIGGER
'     batches are skipped (FE_ValidaRFC is built in).
'   expressions: [brackets] and dbo. prefixes, N'...' literals, TOP n / TOP (n) (also in subqueries) to
'     LIMIT, + on strings to || (a string literal, a char column, a char variable or parameter, a string
'     function), @variables and sp_executesql parameters (bound as SQLite parameters; a '@x' inside a
'     string literal stays text), @@IDENTITY, GETDATE(), ISNULL, SUBSTRING, LEN, LEFT, RIGHT,
'     CAST(x AS type), dbo.FE_ValidaRFC; string comparisons get COLLATE NOCASE (case-insensitive); dates
'     are kept as text 'yyyy-MM-dd HH:mm:ss', and 'dd/MM/yyyy [HH:mm[:ss]]' strings are read day-first
'     after SET DATEFORMAT dmy (month-first otherwise).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Enum TK
    Word
    Ident
    Str
    Num
    Var
    GVar
    Op
    LP
    RP
    Comma
    Dot
    Semi
End Enum

Public Class Tok
    Public K As TK
    Public T As String
    Public U As String
    Sub New(k As TK, t As String)
        Me.K = k
        Me.T = t
        Me.U = t.ToUpperInvariant()
    End Sub
    Public Overrides Function ToString() As String
        Return T
    End Function
End Class

Public Class TsqlError
    Inherits Exception
    Public Number As Integer
    Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Module Lexer
    Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        Dim n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf(0) : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder()
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                End While
                r.Add(New Tok(TK.Str, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Dim e = s.IndexOf(close, i + 1)
                If e < 0 Then e = n
                r.Add(New Tok(TK.Ident, s.Substring(i + 1, e - i - 1)))
                i = e + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim st = i
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(s(i + 1)) OrElse s(i + 1) = "-"c OrElse s(i + 1) = "+"c) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                r.Add(New Tok(TK.Num, s.Substring(st, i - st)))
            ElseIf c = "@"c Then
                Dim st = i
                Dim g = (i + 1 < n AndAlso s(i + 1) = "@"c)
                i += If(g, 2, 1)
                While i < n AndAlso IsWordChar(s(i)) : i += 1 : End While
                r.Add(New Tok(If(g, TK.GVar, TK.Var), s.Substring(st, i - st)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim st = i
                While i < n AndAlso IsWordChar(s(i)) : i += 1 : End While
                r.Add(New Tok(TK.Word, s.Substring(st, i - st)))
            ElseIf c = "("c Then
                r.Add(New Tok(TK.LP, "(")) : i += 1
            ElseIf c = ")"c Then
                r.Add(New Tok(TK.RP, ")")) : i += 1
            ElseIf c = ","c Then
                r.Add(New Tok(TK.Comma, ",")) : i += 1
            ElseIf c = "."c Then
                r.Add(New Tok(TK.Dot, ".")) : i += 1
            ElseIf c = ";"c Then
                r.Add(New Tok(TK.Semi, ";")) : i += 1
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If {"<=", ">=", "<>", "||"}.Contains(two) Then
                    r.Add(New Tok(TK.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TK.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse c = "@"c
    End Function
End Module

Public Module Parser
    Private ReadOnly StartKw As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "CREATE"}

    ''' <summary>The statements of a batch, each as its tokens.</summary>
    Function ParseBatch(t As List(Of Tok)) As List(Of List(Of Tok))
        Dim list As New List(Of List(Of Tok))
        Dim i = 0
        While i < t.Count
            If t(i).K = TK.Semi Then
                i += 1
            Else
                Dim j = StatementEnd(t, i, t(i).U)
                list.Add(t.GetRange(i, j - i))
                i = j
            End If
        End While
        Return list
    End Function

    ''' <summary>Index of the token after the statement that starts at <paramref name="start"/>.</summary>
    Function StatementEnd(t As List(Of Tok), start As Integer, head As String) As Integer
        Dim depth = 0, caseDepth = 0
        Dim seenValues = False, seenSelect = (head = "SELECT"), seenSet = False
        For k = start + 1 To t.Count - 1
            Dim tkn = t(k)
            If tkn.K = TK.LP Then depth += 1 : Continue For
            If tkn.K = TK.RP Then depth -= 1 : Continue For
            If depth > 0 Then Continue For
            If tkn.K = TK.Semi Then Return k
            If tkn.K <> TK.Word Then Continue For
            Dim u = tkn.U
            If u = "CASE" Then caseDepth += 1 : Continue For
            If u = "END" AndAlso caseDepth > 0 Then caseDepth -= 1 : Continue For
            If caseDepth > 0 Then Continue For
            If u = "VALUES" Then seenValues = True
            If Not StartKw.Contains(u) Then Continue For
            Dim prev = t(k - 1).U
            If u = "SELECT" Then
                If {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS"}.Contains(prev) Then Continue For
                If head = "INSERT" AndAlso Not seenValues AndAlso Not seenSelect Then seenSelect = True : Continue For
            End If
            If u = "SET" AndAlso head = "UPDATE" AndAlso Not seenSet Then seenSet = True : Continue For
            If (u = "DELETE" OrElse u = "UPDATE") AndAlso prev = "ON" Then Continue For
            Return k
        Next
        Return t.Count
    End Function
End Module

''' <summary>One piece of translated SQL, with what the + translation needs to know about it.</summary>
Public Class Item
    Public Text As String
    Public IsStr As Boolean
    Public IsOperand As Boolean
    Public IsPlus As Boolean
    Public IsDec As Boolean
    Sub New(text As String, Optional operand As Boolean = False, Optional isStr As Boolean = False)
        Me.Text = text
        Me.IsOperand = operand
        Me.IsStr = isStr
    End Sub
End Class

''' <summary>Translates the tokens of one statement to SQLite SQL and collects its parameters.</summary>
Public Class Translator
    Private Ex As Executor
    Public Params As New Dictionary(Of String, Object)
    Private ParamNames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Private Shared ReadOnly NotOperand As New HashSet(Of String) From {"SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "IN", "IS", "LIKE",
        "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "FULL", "CROSS", "AS", "BY", "ORDER", "GROUP", "HAVING", "CASE", "WHEN", "THEN",
        "ELSE", "INTO", "VALUES", "SET", "UPDATE", "INSERT", "DELETE", "DISTINCT", "TOP", "UNION", "ALL", "EXISTS", "BETWEEN", "ASC",
        "DESC", "LIMIT", "COLLATE", "ESCAPE", "DEFAULT", "PRIMARY", "KEY", "REFERENCES", "TABLE"}
    Private Shared ReadOnly StrFuncs As New HashSet(Of String) From {"LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE"}
    Private Shared ReadOnly DmyRx As New Regex("^\s*(\d{1,2})[/.-](\d{1,2})[/.-](\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,3}))?)?)?\s*$")

    Sub New(ex As Executor)
        Me.Ex = ex
    End Sub

    ' ---------- parameters ----------

    Function Bind(value As Object) As String
        Dim name = "@p" & Params.Count
        Params(name) = Executor.ToSqlite(value, Ex.DateDmy)
        Return name
    End Function

    Private Function VarParam(name As String) As Item
        Dim key = name.Substring(1)
        Dim v As SqlVar = Nothing
        If Not Ex.Vars.TryGetValue(key, v) Then Throw New TsqlError(137, "Must declare the scalar variable """ & name & """.")
        Dim p As String = Nothing
        If Not ParamNames.TryGetValue(key, p) Then
            p = Bind(v.Value)
            ParamNames(key) = p
        End If
        Return New Item(p, True, v.IsString)
    End Function

    ' ---------- helpers ----------

    Shared Function Match(t As List(Of Tok), lp As Integer) As Integer
        Dim d = 0
        For k = lp To t.Count - 1
            If t(k).K = TK.LP Then d += 1
            If t(k).K = TK.RP Then
                d -= 1
                If d = 0 Then Return k
            End If
        Next
        Throw New TsqlError(102, "Incorrect syntax: missing ')'.")
    End Function

    ''' <summary>Ranges [start, end) separated by commas at the top level of [a, b).</summary>
    Shared Function SplitTop(t As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer())
        Dim d = 0, st = a
        For k = a To b - 1
            If t(k).K = TK.LP Then d += 1
            If t(k).K = TK.RP Then d -= 1
            If d = 0 AndAlso t(k).K = TK.Comma Then
                r.Add({st, k})
                st = k + 1
            End If
        Next
        If b > st Then r.Add({st, b})
        Return r
    End Function

    Shared Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Shared Function JoinItems(items As List(Of Item)) As String
        Dim sb As New StringBuilder()
        For Each it In items
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(it.Text)
        Next
        Return sb.ToString()
    End Function

    Function Sql(t As List(Of Tok), a As Integer, b As Integer) As String
        Return JoinItems(Tr(t, a, b))
    End Function

    Private Function IsTextCol(name As String) As Boolean
        Dim v As Boolean
        Return Ex.Cat.TextCols.TryGetValue(name.ToUpperInvariant(), v) AndAlso v
    End Function

    Private Function IsDecCol(name As String) As Boolean
        Dim v As Boolean
        Return Ex.Cat.DecCols.TryGetValue(name.ToUpperInvariant(), v) AndAlso v
    End Function

    ''' <summary>For each item of a SELECT's list: "varchar" for string expressions, "decimal" for arithmetic on
    ''' decimal/money columns, else Nothing (the column's declared type or its values decide).</summary>
    Shared Function ListHints(items As List(Of Item)) As List(Of String)
        If items.Count = 0 OrElse items(0).Text <> "SELECT" Then Return Nothing
        Dim hints As New List(Of String)
        Dim i = 1
        If i < items.Count AndAlso items(i).Text = "DISTINCT" Then i += 1
        Dim group As New List(Of Item)
        While i <= items.Count
            Dim stopHere = i = items.Count OrElse {"FROM", "WHERE", "ORDER", "GROUP", "UNION", "HAVING", "INTO"}.Contains(items(i).Text.ToUpperInvariant())
            If stopHere OrElse items(i).Text = "," Then
                If group.Count > 0 AndAlso (group(0).IsStr OrElse group.Any(Function(x) x.Text = "||")) Then
                    hints.Add("varchar")
                ElseIf group.Any(Function(x) x.IsDec) Then
                    hints.Add("decimal")
                Else
                    hints.Add(Nothing)
                End If
                group.Clear()
                If stopHere Then Exit While
            Else
                group.Add(items(i))
            End If
            i += 1
        End While
        Return hints
    End Function

    ''' <summary>A 'dd/MM/yyyy [HH:mm[:ss]]' string as 'yyyy-MM-dd HH:mm:ss' (day first after SET DATEFORMAT dmy).</summary>
    Shared Function NormalizeDate(s As String, dmy As Boolean) As String
        Dim m = DmyRx.Match(s)
        If Not m.Success Then Return s
        Dim a = Integer.Parse(m.Groups(1).Value), b = Integer.Parse(m.Groups(2).Value), y = Integer.Parse(m.Groups(3).Value)
        Dim day = If(dmy, a, b), mon = If(dmy, b, a)
        If mon < 1 OrElse mon > 12 OrElse day < 1 OrElse day > Date.DaysInMonth(y, mon) Then Return s
        Dim hh = If(m.Groups(4).Success, Integer.Parse(m.Groups(4).Value), 0)
        Dim mi = If(m.Groups(5).Success, Integer.Parse(m.Groups(5).Value), 0)
        Dim ss = If(m.Groups(6).Success, Integer.Parse(m.Groups(6).Value), 0)
        If hh > 23 OrElse mi > 59 OrElse ss > 59 Then Return s
        Return New Date(y, mon, day, hh, mi, ss).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ' ---------- expressions ----------

    Function Tr(t As List(Of Tok), a As Integer, b As Integer) As List(Of Item)
        Dim items As New List(Of Item)
        Dim limit As String = Nothing
        Dim i = a
        While i < b
            Dim k = t(i)
            Select Case k.K
                Case TK.Word, TK.Ident
                    Dim u = k.U
                    If (u = "DBO" OrElse u = "SYS") AndAlso i + 1 < b AndAlso t(i + 1).K = TK.Dot Then
                        i += 2
                        Continue While
                    End If
                    If k.K = TK.Word AndAlso u = "SELECT" Then
                        items.Add(New Item("SELECT"))
                        i += 1
                        If i < b AndAlso t(i).U = "DISTINCT" Then items.Add(New Item("DISTINCT")) : i += 1
                        If i < b AndAlso t(i).U = "TOP" Then
                            i += 1
                            If t(i).K = TK.LP Then
                                Dim c = Match(t, i)
                                limit = Sql(t, i + 1, c)
                                i = c + 1
                            Else
                                limit = If(t(i).K = TK.Var, VarParam(t(i).T).Text, t(i).T)
                                i += 1
                            End If
                        End If
                        Continue While
                    End If
                    If k.K = TK.Word AndAlso i + 1 < b AndAlso t(i + 1).K = TK.LP AndAlso Not NotOperand.Contains(u) Then
                        Dim c = Match(t, i + 1)
                        items.Add(Func(u, k.T, t, i + 2, c))
                        i = c + 1
                        Continue While
                    End If
                    ' (qualified) name
                    Dim text = If(k.K = TK.Ident OrElse k.T.Contains("#") OrElse k.T.Contains("$"), Q(k.T), k.T)
                    Dim last = k.T
                    While i + 2 < b AndAlso t(i + 1).K = TK.Dot AndAlso (t(i + 2).K = TK.Word OrElse t(i + 2).K = TK.Ident OrElse t(i + 2).T = "*")
                        Dim p = t(i + 2)
                        If (text.ToUpperInvariant() = "DBO" OrElse text = """dbo""") Then text = "" Else text &= "."
                        text &= If(p.K = TK.Ident, Q(p.T), p.T)
                        last = p.T
                        i += 2
                    End While
                    Dim operand = k.K = TK.Ident OrElse Not NotOperand.Contains(u) OrElse u = "END"
                    items.Add(New Item(text, operand, IsTextCol(last)) With {.IsDec = IsDecCol(last)})
                    i += 1
                Case TK.Str
                    items.Add(New Item(Lit(NormalizeDate(k.T, Ex.DateDmy)), True, True))
                    i += 1
                Case TK.Num
                    items.Add(New Item(k.T, True))
                    i += 1
                Case TK.Var
                    items.Add(VarParam(k.T))
                    i += 1
                Case TK.GVar
                    Select Case k.U
                        Case "@@IDENTITY" : items.Add(New Item(Bind(Ex.LastIdentity), True))
                        Case Else : Throw New TsqlError(137, "Global variable " & k.T & " is not supported by the stand-in.")
                    End Select
                    i += 1
                Case TK.LP
                    Dim c = Match(t, i)
                    Dim inner = Tr(t, i + 1, c)
                    Dim isStr = False
                    If inner.Count > 0 Then
                        If inner(0).Text = "SELECT" Then
                            isStr = inner.Count > 1 AndAlso inner(1).IsStr
                        Else
                            isStr = inner(0).IsStr OrElse inner.Any(Function(x) x.Text = "||")
                        End If
                    End If
                    items.Add(New Item("(" & JoinItems(inner) & ")", True, isStr) With {.IsDec = inner.Any(Function(x) x.IsDec)})
                    i = c + 1
                Case TK.Op
                    If k.T = "+" Then
                        items.Add(New Item("+") With {.IsPlus = True})
                    Else
                        items.Add(New Item(k.T, k.T = "*" AndAlso (i + 1 >= b OrElse t(i + 1).K = TK.Comma OrElse t(i + 1).K = TK.RP OrElse t(i + 1).U = "FROM")))
                    End If
                    i += 1
                Case Else
                    items.Add(New Item(k.T))
                    i += 1
            End Select
        End While
        If limit IsNot Nothing Then items.Add(New Item("LIMIT " & limit))
        ResolvePlus(items)
        ' string comparisons follow SQL Server's case-insensitive default collation
        For idx = 1 To items.Count - 2
            If {"=", "<>", "<", ">", "<=", ">="}.Contains(items(idx).Text) AndAlso items(idx + 1).IsOperand AndAlso
               (items(idx - 1).IsStr OrElse items(idx + 1).IsStr) Then
                items(idx + 1).Text &= " COLLATE NOCASE"
            End If
        Next
        Return items
    End Function

    ''' <summary>a + b + c becomes a || b || c when one of the operands is a string.</summary>
    Private Sub ResolvePlus(items As List(Of Item))
        Dim idx = 0
        While idx < items.Count
            If items(idx).IsPlus AndAlso idx > 0 AndAlso items(idx - 1).IsOperand AndAlso idx + 1 < items.Count Then
                Dim first = idx - 1
                Dim last = idx + 1
                While last + 2 < items.Count AndAlso items(last + 1).IsPlus
                    last += 2
                End While
                Dim anyStr = False
                For p = first To last Step 2
                    If items(p).IsStr Then anyStr = True
                Next
                For p = first + 1 To last - 1 Step 2
                    items(p).Text = If(anyStr, "||", "+")
                    items(p).IsPlus = False
                Next
                idx = last + 1
            Else
                If items(idx).IsPlus Then items(idx).IsPlus = False
                idx += 1
            End If
        End While
    End Sub

    Private Function Func(u As String, name As String, t As List(Of Tok), a As Integer, b As Integer) As Item
        Dim ranges = SplitTop(t, a, b)
        Dim args As New List(Of String)
        Dim strs As New List(Of Boolean)
        Dim anyDec = False
        If u <> "CAST" Then
            For Each r In ranges
                Dim its = Tr(t, r(0), r(1))
                args.Add(JoinItems(its))
                strs.Add(its.Count > 0 AndAlso (its(0).IsStr OrElse its.Any(Function(x) x.Text = "||")))
                If its.Any(Function(x) x.IsDec) Then anyDec = True
            Next
        End If
        Dim fr = FuncBody(u, name, t, a, b, args, strs)
        If anyDec AndAlso {"SUM", "MIN", "MAX", "AVG", "ISNULL", "COALESCE", "ROUND", "ABS"}.Contains(u) AndAlso Not fr.IsStr Then fr.IsDec = True
        Return fr
    End Function

    Private Function FuncBody(u As String, name As String, t As List(Of Tok), a As Integer, b As Integer,
                              args As List(Of String), strs As List(Of Boolean)) As Item
        Dim A0 = If(args.Count > 0, args(0), ""), A1 = If(args.Count > 1, args(1), "")
        Select Case u
            Case "ISNULL" : Return New Item("IFNULL(" & A0 & ", " & A1 & ")", True, strs(0) OrElse strs(1))
            Case "COALESCE", "MAX", "MIN" : Return New Item(u & "(" & String.Join(", ", args) & ")", True, strs.Count > 0 AndAlso strs(0))
            Case "SUBSTRING" : Return New Item("SUBSTR(" & String.Join(", ", args) & ")", True, True)
            Case "LEN" : Return New Item("LENGTH(RTRIM(" & A0 & "))", True)
            Case "LEFT" : Return New Item("SUBSTR(" & A0 & ", 1, " & A1 & ")", True, True)
            Case "RIGHT" : Return New Item("(CASE WHEN (" & A1 & ") >= LENGTH(" & A0 & ") THEN " & A0 & " ELSE SUBSTR(" & A0 & ", -(" & A1 & ")) END)", True, True)
            Case "GETDATE" : Return New Item("datetime('now','localtime')", True)
            Case "FE_VALIDARFC" : Return New Item("FE_ValidaRFC(" & A0 & ")", True)
            Case "CAST"
                Dim asAt = -1, d = 0
                For k = a To b - 1
                    If t(k).K = TK.LP Then d += 1
                    If t(k).K = TK.RP Then d -= 1
                    If d = 0 AndAlso t(k).U = "AS" Then asAt = k
                Next
                If asAt < 0 Then Throw New TsqlError(102, "Incorrect syntax near 'CAST'.")
                Return CastTo(t, asAt + 1, b, Sql(t, a, asAt))
            Case Else
                Return New Item(name & "(" & String.Join(", ", args) & ")", True, StrFuncs.Contains(u))
        End Select
    End Function

    ''' <summary>CAST to the T-SQL type written in tokens [a, b).</summary>
    Private Function CastTo(t As List(Of Tok), a As Integer, b As Integer, e As String) As Item
        Dim size = If(a + 2 < b AndAlso t(a + 1).K = TK.LP AndAlso t(a + 2).K = TK.Num, t(a + 2).T, Nothing)
        Select Case t(a).U
            Case "INT", "INTEGER", "BIGINT", "SMALLINT", "TINYINT", "BIT"
                Return New Item("CAST(" & e & " AS INTEGER)", True)
            Case "DECIMAL", "NUMERIC", "MONEY", "FLOAT", "REAL"
                Return New Item("CAST(" & e & " AS REAL)", True) With {.IsDec = t(a).U <> "FLOAT" AndAlso t(a).U <> "REAL"}
            Case "DATETIME", "SMALLDATETIME", "DATE"
                Return New Item("datetime(" & e & ")", True)
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR"
                Dim s = "CAST(" & e & " AS TEXT)"
                If size IsNot Nothing Then s = "SUBSTR(" & s & ", 1, " & size & ")"
                Return New Item(s, True, True)
            Case Else
                Return New Item(e, True)
        End Select
    End Function
End Class
