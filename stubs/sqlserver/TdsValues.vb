' Stand-in for Microsoft SQL Server for this project (SQL Server is not available here).
' This file covers the TDS data types: reading the typed parameters of an RPC (int, bigint,
' smallint, tinyint, bit, float, real, money, smallmoney, decimal/numeric, datetime, smalldatetime,
' char/varchar/nchar/nvarchar incl. (max), text/ntext, NULL),
' choosing the SQL Server type of each result column (from the declared type of the SQLite column,
' else from the values) and writing COLMETADATA and ROW tokens.
Imports System.Globalization
Imports System.Text

''' <summary>A T-SQL variable or parameter: its type name and its value (Nothing = NULL).</summary>
Public Class SqlVar
    Public Name As String
    Public TypeName As String
    Public Value As Object
    Sub New()
    End Sub
    Sub New(typeName As String, value As Object)
        Me.TypeName = typeName.ToLowerInvariant()
        Me.Value = value
    End Sub
    ReadOnly Property IsString As Boolean
        Get
            Return TypeName.Contains("char") OrElse TypeName.Contains("text")
        End Get
    End Property
End Class

Public Enum CT
    Int1
    Int2
    Int4
    Int8
    Bit
    Float
    Money
    Dec
    DateTime
    NVarChar
End Enum

Public Class ColInfo
    Public Name As String
    Public Kind As CT
    Public Prec As Integer = 18
    Public Scale As Integer
    Public MaxLen As Boolean
End Class

Public Class ResultSet
    Public Columns As New List(Of ColInfo)
    Public Rows As New List(Of Object())
End Class

Public Module TdsValues
    Private Latin As Encoding = Encoding.GetEncoding(1252)
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Base1900 As New Date(1900, 1, 1)
    Public ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm"}

    ' ---------------- parameters ----------------

    Function ReadParam(r As TdsIn) As SqlVar
        Dim t = r.U8()
        Select Case t
            Case &H26 ' INTN
                Dim max = r.U8()
                Dim tn = If(max = 1, "tinyint", If(max = 2, "smallint", If(max = 8, "bigint", "int")))
                Return New SqlVar(tn, ReadIntN(r, r.U8()))
            Case &H68 ' BITN
                r.U8()
                Dim n = r.U8()
                Return New SqlVar("bit", If(n = 0, Nothing, CObj(r.U8() <> 0)))
            Case &H6D ' FLTN
                r.U8()
                Return New SqlVar("float", ReadFloat(r, r.U8()))
            Case &H6E ' MONEYN
                r.U8()
                Return New SqlVar("money", ReadMoney(r, r.U8()))
            Case &H6F ' DATETIMN
                r.U8()
                Return New SqlVar("datetime", ReadDateTime(r, r.U8()))
            Case &H6A, &H6C ' DECIMALN / NUMERICN
                r.U8()
                r.U8()
                Dim scale = r.U8()
                Dim n = r.U8()
                If n = 0 Then Return New SqlVar("decimal", Nothing)
                Dim sign = r.U8()
                Dim mag = r.Take(n - 1)
                Dim parts(3) As Integer
                For i = 0 To Math.Min(3, (n - 1) \ 4) - 1
                    parts(i) = BitConverter.ToInt32(mag, i * 4)
                Next
                Return New SqlVar("decimal", New Decimal(parts(0), parts(1), parts(2), sign = 0, CByte(scale)))
            Case &HA7, &HAF, &HE7, &HEF ' (n)(var)char
                Dim max = r.U16()
                r.Take(5)
                Dim data As Byte()
                If max = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim n = r.U16()
                    data = If(n = &HFFFF, Nothing, r.Take(n))
                End If
                Dim tn = If(t = &HA7, "varchar", If(t = &HAF, "char", If(t = &HE7, "nvarchar", "nchar")))
                If data Is Nothing Then Return New SqlVar(tn, Nothing)
                Return New SqlVar(tn, If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(data), Latin.GetString(data)))
            Case &H23, &H63 ' text, ntext (also how a long command text arrives)
                r.I32()
                r.Take(5)
                Dim n = r.I32()
                If n < 0 Then Return New SqlVar("text", Nothing)
                Dim data = r.Take(n)
                Return New SqlVar(If(t = &H63, "ntext", "text"), If(t = &H63, Encoding.Unicode.GetString(data), Latin.GetString(data)))
            Case Else
                Throw New NotSupportedException("parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in")
        End Select
    End Function

    Private Function ReadIntN(r As TdsIn, n As Integer) As Object
        Select Case n
            Case 0 : Return Nothing
            Case 1 : Return CLng(r.U8())
            Case 2 : Return CLng(CShort(r.U16() - If(r.B(r.P - 1) >= 128, 65536, 0)))
            Case 4 : Return CLng(r.I32())
            Case Else : Return r.I64()
        End Select
    End Function

    Private Function ReadFloat(r As TdsIn, n As Integer) As Object
        If n = 0 Then Return Nothing
        If n = 4 Then
            Dim f = BitConverter.ToSingle(r.B, r.P)
            r.P += 4
            Return CDbl(f)
        End If
        Dim d = BitConverter.ToDouble(r.B, r.P)
        r.P += 8
        Return d
    End Function

    Private Function ReadMoney(r As TdsIn, n As Integer) As Object
        If n = 0 Then Return Nothing
        If n = 4 Then Return CDec(r.I32()) / 10000D
        Dim hi As Long = r.I32()
        Dim lo As Long = r.U32()
        Return CDec((hi << 32) Or lo) / 10000D
    End Function

    Private Function ReadDateTime(r As TdsIn, n As Integer) As Object
        If n = 0 Then Return Nothing
        If n = 4 Then
            Dim days = r.U16()
            Dim mins = r.U16()
            Return Base1900.AddDays(days).AddMinutes(mins)
        End If
        Dim d = r.I32()
        Dim ticks As Long = r.U32()
        Return Base1900.AddDays(d).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
    End Function

    Private Function ReadPlp(r As TdsIn) As Byte()
        Dim total = r.I64()
        If total = -1 Then Return Nothing
        Dim ms As New IO.MemoryStream()
        While True
            Dim n = r.I32()
            If n = 0 Then Exit While
            ms.Write(r.B, r.P, n)
            r.P += n
        End While
        Return ms.ToArray()
    End Function

    ' ---------------- result typing ----------------

    ''' <summary>Builds a result set: column types from the declared SQLite types, else from the values.</summary>
    Function Describe(names As List(Of String), declTypes As List(Of String), rows As List(Of Object())) As ResultSet
        Dim rs As New ResultSet()
        rs.Rows = rows
        For c = 0 To names.Count - 1
            Dim col As New ColInfo() With {.Name = names(c)}
            Dim known = FromDecl(declTypes(c), col)
            If Not known Then InferKind(rows, c, col)
            If Not ConvertColumn(rows, c, col) Then
                col.Kind = CT.NVarChar
                ConvertColumn(rows, c, col)
            End If
            If col.Kind = CT.Dec AndAlso Not If(declTypes(c), "").Contains("(") Then
                ' decimal of unknown scale (a variable, SCOPE_IDENTITY()): the values' scale
                col.Scale = 0
                For Each row In rows
                    If row(c) IsNot Nothing Then col.Scale = Math.Max(col.Scale, (Decimal.GetBits(CDec(row(c)))(3) >> 16) And &HFF)
                Next
            End If
            If col.Kind = CT.NVarChar Then
                For Each row In rows
                    If row(c) IsNot Nothing AndAlso CStr(row(c)).Length > 4000 Then col.MaxLen = True
                Next
            End If
            rs.Columns.Add(col)
        Next
        Return rs
    End Function

    Private Function FromDecl(decl As String, col As ColInfo) As Boolean
        If String.IsNullOrEmpty(decl) Then Return False
        Dim d = decl.ToUpperInvariant().Trim()
        Dim args As String = ""
        Dim p = d.IndexOf("("c)
        If p > 0 Then
            args = d.Substring(p + 1).TrimEnd(")"c)
            d = d.Substring(0, p).Trim()
        End If
        Select Case d
            Case "INT", "INTEGER" : col.Kind = CT.Int4
            Case "BIGINT" : col.Kind = CT.Int8
            Case "SMALLINT" : col.Kind = CT.Int2
            Case "TINYINT" : col.Kind = CT.Int1
            Case "BIT" : col.Kind = CT.Bit
            Case "FLOAT", "REAL", "DOUBLE" : col.Kind = CT.Float
            Case "MONEY", "SMALLMONEY" : col.Kind = CT.Money
            Case "DECIMAL", "NUMERIC"
                col.Kind = CT.Dec
                Dim a = args.Split(","c)
                If args <> "" Then Integer.TryParse(a(0).Trim(), col.Prec)
                If a.Length > 1 Then Integer.TryParse(a(1).Trim(), col.Scale)
                If col.Prec < 1 OrElse col.Prec > 28 Then col.Prec = 28
            Case "DATETIME", "SMALLDATETIME", "DATE", "DATETIME2" : col.Kind = CT.DateTime
            Case "CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "TEXT", "NTEXT" : col.Kind = CT.NVarChar
            Case Else : Return False
        End Select
        Return True
    End Function

    Private Sub InferKind(rows As List(Of Object()), c As Integer, col As ColInfo)
        Dim kind As CT = CT.NVarChar
        Dim seen = False
        Dim allInt = True, allNum = True, allDate = True, anyDec = False
        Dim fits32 = True
        For Each row In rows
            Dim v = row(c)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            seen = True
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Boolean Then
                allDate = False
                Dim l = Convert.ToInt64(v)
                If l > Integer.MaxValue OrElse l < Integer.MinValue Then fits32 = False
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                allInt = False : allDate = False
            ElseIf TypeOf v Is Decimal Then
                allInt = False : allDate = False : anyDec = True
            ElseIf TypeOf v Is Date Then
                allInt = False : allNum = False
            ElseIf TypeOf v Is String Then
                allInt = False : allNum = False
                Dim d As Date
                If Not Date.TryParseExact(CStr(v), DateFormats, Inv, DateTimeStyles.None, d) OrElse CStr(v).Length < 19 Then allDate = False
            Else
                allInt = False : allNum = False : allDate = False
            End If
        Next
        If Not seen Then
            kind = CT.Int4
        ElseIf allInt Then
            kind = If(fits32, CT.Int4, CT.Int8)
        ElseIf allNum Then
            kind = If(anyDec, CT.Dec, CT.Float)
            If anyDec Then
                col.Prec = 28
                col.Scale = 0
                For Each row In rows
                    If TypeOf row(c) Is Decimal Then col.Scale = Math.Max(col.Scale, (Decimal.GetBits(CDec(row(c)))(3) >> 16) And &HFF)
                Next
            End If
        ElseIf allDate Then
            kind = CT.DateTime
        End If
        col.Kind = kind
    End Sub

    ''' <summary>Converts the column's values to the column's type; False when a value does not fit.</summary>
    Private Function ConvertColumn(rows As List(Of Object()), c As Integer, col As ColInfo) As Boolean
        Dim conv(rows.Count - 1) As Object
        For i = 0 To rows.Count - 1
            Dim v = rows(i)(c)
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                conv(i) = Nothing
                Continue For
            End If
            Dim o As Object = Nothing
            If Not ConvertValue(v, col, o) Then Return False
            conv(i) = o
        Next
        For i = 0 To rows.Count - 1
            rows(i)(c) = conv(i)
        Next
        Return True
    End Function

    Private Function ConvertValue(v As Object, col As ColInfo, ByRef o As Object) As Boolean
        Try
            Select Case col.Kind
                Case CT.Int1, CT.Int2, CT.Int4, CT.Int8
                    Dim l As Long
                    If TypeOf v Is String Then
                        If Not Long.TryParse(CStr(v).Trim(), NumberStyles.Integer, Inv, l) Then Return False
                    ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then
                        l = CLng(Math.Truncate(Convert.ToDecimal(v)))
                    Else
                        l = Convert.ToInt64(v)
                    End If
                    Dim lim As Long = If(col.Kind = CT.Int1, 255, If(col.Kind = CT.Int2, 32767, If(col.Kind = CT.Int4, Integer.MaxValue, Long.MaxValue)))
                    If l > lim OrElse l < If(col.Kind = CT.Int1, 0, -lim - 1) Then Return False
                    o = l
                Case CT.Bit
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim()
                        If s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase) Then
                            o = True
                        ElseIf s = "0" OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase) Then
                            o = False
                        Else
                            Return False
                        End If
                    Else
                        o = Convert.ToDouble(v) <> 0
                    End If
                Case CT.Float
                    If TypeOf v Is String Then
                        Dim d As Double
                        If Not Double.TryParse(CStr(v), NumberStyles.Float, Inv, d) Then Return False
                        o = d
                    Else
                        o = Convert.ToDouble(v)
                    End If
                Case CT.Money, CT.Dec
                    Dim m As Decimal
                    If TypeOf v Is String Then
                        If Not Decimal.TryParse(CStr(v), NumberStyles.Float, Inv, m) Then Return False
                    ElseIf TypeOf v Is Double Then
                        m = CDec(CDbl(v))
                    Else
                        m = Convert.ToDecimal(v)
                    End If
                    o = m
                Case CT.DateTime
                    If TypeOf v Is Date Then
                        o = v
                    ElseIf TypeOf v Is String Then
                        Dim d As Date
                        If Not Date.TryParseExact(CStr(v), DateFormats, Inv, DateTimeStyles.None, d) Then Return False
                        o = d
                    Else
                        Return False
                    End If
                Case Else
                    o = ValueToText(v)
            End Select
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Function ValueToText(v As Object) As String
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return BitConverter.ToString(CType(v, Byte())).Replace("-", "")
        Return Convert.ToString(v, Inv)
    End Function

    ' ---------------- writing ----------------

    Sub WriteResult(o As TdsOut, rs As ResultSet, collation As Byte())
        o.U8(&H81)
        o.U16(rs.Columns.Count)
        For Each col In rs.Columns
            o.U32(0)
            o.U16(1) ' nullable
            Select Case col.Kind
                Case CT.Int1 : o.U8(&H26) : o.U8(1)
                Case CT.Int2 : o.U8(&H26) : o.U8(2)
                Case CT.Int4 : o.U8(&H26) : o.U8(4)
                Case CT.Int8 : o.U8(&H26) : o.U8(8)
                Case CT.Bit : o.U8(&H68) : o.U8(1)
                Case CT.Float : o.U8(&H6D) : o.U8(8)
                Case CT.Money : o.U8(&H6E) : o.U8(8)
                Case CT.DateTime : o.U8(&H6F) : o.U8(8)
                Case CT.Dec : o.U8(&H6A) : o.U8(17) : o.U8(col.Prec) : o.U8(col.Scale)
                Case Else
                    o.U8(&HE7) : o.U16(If(col.MaxLen, &HFFFF, 8000)) : o.Bytes(collation)
            End Select
            o.BVarchar(If(col.Name, ""))
        Next
        For Each row In rs.Rows
            o.U8(&HD1)
            For c = 0 To rs.Columns.Count - 1
                WriteValue(o, rs.Columns(c), row(c))
            Next
        Next
    End Sub

    Private Sub WriteValue(o As TdsOut, col As ColInfo, v As Object)
        If v Is Nothing Then
            If col.Kind = CT.NVarChar Then
                If col.MaxLen Then o.I64(-1) Else o.U16(&HFFFF)
            Else
                o.U8(0)
            End If
            Return
        End If
        Select Case col.Kind
            Case CT.Int1 : o.U8(1) : o.U8(CInt(v))
            Case CT.Int2 : o.U8(2) : o.U16(CInt(v) And &HFFFF)
            Case CT.Int4 : o.U8(4) : o.I32(CInt(v))
            Case CT.Int8 : o.U8(8) : o.I64(CLng(v))
            Case CT.Bit : o.U8(1) : o.U8(If(CBool(v), 1, 0))
            Case CT.Float : o.U8(8) : o.F64(CDbl(v))
            Case CT.Money
                Dim m = CLng(Decimal.Round(CDec(v) * 10000D))
                o.U8(8) : o.I32(CInt(m >> 32)) : o.U32(CUInt(m And &HFFFFFFFFL))
            Case CT.DateTime
                Dim d = CDate(v)
                Dim days = CInt((d.Date - Base1900).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 3 / 10.0))
                o.U8(8) : o.I32(days) : o.U32(CUInt(ticks))
            Case CT.Dec
                Dim m = Decimal.Round(CDec(v), col.Scale)
                Dim scaled = Decimal.Truncate(m * CDec(Math.Pow(10, col.Scale)))
                Dim bits = Decimal.GetBits(scaled)
                o.U8(17)
                o.U8(If(scaled < 0, 0, 1))
                o.I32(bits(0)) : o.I32(bits(1)) : o.I32(bits(2)) : o.I32(0)
            Case Else
                Dim b = Encoding.Unicode.GetBytes(CStr(v))
                If col.MaxLen Then
                    o.I64(b.Length)
                    If b.Length > 0 Then
                        o.I32(b.Length)
                        o.Bytes(b)
                    End If
                    o.I32(0)
                Else
                    o.U16(b.Length)
                    o.Bytes(b)
                End If
        End Select
    End Sub
End Module
