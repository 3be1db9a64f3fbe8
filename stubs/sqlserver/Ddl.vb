' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers the T-SQL schema statements: CREATE TABLE (column types kept as declared so results
' get their SQL Server types back; INT IDENTITY(seed,inc) [PRIMARY KEY] becomes INTEGER PRIMARY KEY
' AUTOINCREMENT (another primary key of that table becomes UNIQUE); PRIMARY KEY inline, composite or as a
' named CONSTRAINT, CLUSTERED/NONCLUSTERED dropped; DEFAULT (expr) incl. GETDATE(); NULL/NOT NULL; UNIQUE;
' char/varchar/nchar/nvarchar/text columns COLLATE NOCASE like SQL Server's default collation; CHECK,
' FOREIGN KEY/REFERENCES and COLLATE clauses dropped).
Imports System.Text

Public Module Ddl
    Sub Create(ex As Executor, t As List(Of Tok))
        Dim k = 1
        Select Case t(k).U
            Case "TABLE" : CreateTable(ex, t, k + 1)
            Case "FUNCTION", "PROCEDURE", "PROC", "TRIGGER"
                ' skipped: dbo.FE_ValidaRFC is built into the stand-in
            Case Else
                Throw New TsqlError(156, "CREATE " & t(k).T & " is not supported by the stand-in.")
        End Select
        ex.Cat.RefreshColumns()
    End Sub

    ''' <summary>The last name part (table, index, view) in tokens [a, b): dbo.[x] gives x.</summary>
    Private Function LastName(t As List(Of Tok), a As Integer, b As Integer) As String
        Dim n = ""
        For k = a To b - 1
            If t(k).K = TK.Word OrElse t(k).K = TK.Ident Then n = t(k).T
        Next
        Return n
    End Function

    Private Function IsTextType(ty As String) As Boolean
        Return ty.Contains("CHAR") OrElse ty.Contains("TEXT")
    End Function

    Private Sub CreateTable(ex As Executor, t As List(Of Tok), k As Integer)
        Dim lp = k
        While lp < t.Count AndAlso t(lp).K <> TK.LP : lp += 1 : End While
        Dim table = LastName(t, k, lp)
        Dim temp = table.StartsWith("#")
        Dim rp = Translator.Match(t, lp)
        Dim cols As New List(Of String)
        Dim colNames As New List(Of String)
        Dim constraints As New List(Of String)
        Dim identityCol As String = Nothing
        Dim identityIdx = -1
        Dim seed As Long = 1
        Dim pkCols As New List(Of String)
        Dim tr As New Translator(ex)

        For Each r In Translator.SplitTop(t, lp + 1, rp)
            Dim s = r(0), e = r(1)
            If s >= e Then Continue For
            Dim first = t(s).U
            If t(s).K = TK.Word AndAlso {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX"}.Contains(first) Then
                Dim j = s
                If first = "CONSTRAINT" Then j += 2
                Dim kind = t(j).U
                If kind = "PRIMARY" OrElse kind = "UNIQUE" Then
                    While j < e AndAlso t(j).K <> TK.LP : j += 1 : End While
                    Dim names = ColumnList(t, j)
                    If kind = "PRIMARY" Then pkCols.AddRange(names) Else constraints.Add("UNIQUE (" & String.Join(", ", names.Select(Function(x) Translator.Q(x))) & ")")
                End If
                Continue For   ' FOREIGN KEY, CHECK, INDEX: dropped
            End If
            ' column definition
            Dim name = t(s).T
            Dim j2 = s + 1
            Dim ty = If(j2 < e, t(j2).U, "VARCHAR")
            j2 += 1
            Dim targs = ""
            If j2 < e AndAlso t(j2).K = TK.LP Then
                Dim c = Translator.Match(t, j2)
                targs = String.Join("", t.GetRange(j2 + 1, c - j2 - 1).Select(Function(x) x.T))
                j2 = c + 1
            End If
            Dim decl = ty & If(targs <> "" AndAlso targs.ToUpperInvariant() <> "MAX", "(" & targs & ")", "")
            Dim extra As New StringBuilder()
            Dim isIdentity = False, isPk = False
            While j2 < e
                Dim u = t(j2).U
                Select Case u
                    Case "IDENTITY"
                        isIdentity = True
                        j2 += 1
                        If j2 < e AndAlso t(j2).K = TK.LP Then
                            Dim c = Translator.Match(t, j2)
                            If t(j2 + 1).K = TK.Num Then seed = Long.Parse(t(j2 + 1).T)
                            j2 = c + 1
                        End If
                    Case "NOT"
                        extra.Append(" NOT NULL") : j2 += 2
                    Case "NULL"
                        j2 += 1
                    Case "PRIMARY"
                        isPk = True : j2 += 2
                    Case "UNIQUE"
                        extra.Append(" UNIQUE") : j2 += 1
                    Case "CONSTRAINT", "COLLATE"
                        j2 += 2
                    Case "DEFAULT"
                        j2 += 1
                        Dim de As Integer
                        If t(j2).K = TK.LP Then
                            de = Translator.Match(t, j2) + 1
                        ElseIf t(j2).K = TK.Op Then
                            de = j2 + 2
                        ElseIf j2 + 1 < e AndAlso t(j2 + 1).K = TK.LP Then
                            de = Translator.Match(t, j2 + 1) + 1
                        Else
                            de = j2 + 1
                        End If
                        extra.Append(" DEFAULT (" & tr.Sql(t, j2, de) & ")")
                        j2 = de
                    Case "CHECK", "REFERENCES"
                        j2 += 1
                        While j2 < e AndAlso t(j2).K <> TK.LP AndAlso t(j2).U <> "ON" : j2 += 1 : End While
                        If j2 < e AndAlso t(j2).K = TK.LP Then j2 = Translator.Match(t, j2) + 1
                    Case "ON"
                        j2 += 3  ' ON DELETE/UPDATE action
                    Case Else
                        j2 += 1
                End Select
            End While
            If isPk Then pkCols.Add(name)
            If isIdentity Then
                identityCol = name
                identityIdx = cols.Count
            End If
            colNames.Add(name)
            cols.Add(Translator.Q(name) & " " & decl & If(IsTextType(ty), " COLLATE NOCASE", "") & extra.ToString())
        Next

        If identityCol IsNot Nothing Then
            cols(identityIdx) = Translator.Q(identityCol) & " INTEGER PRIMARY KEY AUTOINCREMENT"
            pkCols.RemoveAll(Function(x) x.Equals(identityCol, StringComparison.OrdinalIgnoreCase))
            If pkCols.Count > 0 Then constraints.Insert(0, "UNIQUE (" & String.Join(", ", pkCols.Select(Function(x) Translator.Q(x))) & ")")
            pkCols.Clear()
        End If
        If pkCols.Count = 1 AndAlso identityCol Is Nothing Then
            Dim idx = colNames.FindIndex(Function(x) x.Equals(pkCols(0), StringComparison.OrdinalIgnoreCase))
            If idx >= 0 Then cols(idx) &= " PRIMARY KEY" : pkCols.Clear()
        End If
        If pkCols.Count > 0 Then constraints.Insert(0, "PRIMARY KEY (" & String.Join(", ", pkCols.Select(Function(x) Translator.Q(x))) & ")")
        cols.AddRange(constraints)
        Dim sql = "CREATE " & If(temp, "TEMP ", "") & "TABLE " & Translator.Q(table) & " (" & String.Join(", ", cols) & ")"
        ex.NonQuery(sql, tr)
        If identityCol IsNot Nothing AndAlso seed <> 1 Then
            ex.Exec("INSERT INTO sqlite_sequence(name, seq) VALUES (" & Translator.Lit(table) & ", " & (seed - 1) & ")")
        End If
    End Sub

    ''' <summary>Names in a column list "(a ASC, [b])" starting at the '('.</summary>
    Private Function ColumnList(t As List(Of Tok), lp As Integer) As List(Of String)
        Dim rp = Translator.Match(t, lp)
        Dim names As New List(Of String)
        For Each r In Translator.SplitTop(t, lp + 1, rp)
            names.Add(t(r(0)).T)
        Next
        Return names
    End Function
End Module
