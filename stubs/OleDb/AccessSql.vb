' Part of the stand-in for System.Data.OleDb (the Access/ACE provider), which Mono does not have.
' The program's SQL is written for Access; the stand-in runs it on SQLite (see OleDbConnection.vb).
' This file turns the Access SQL into SQLite SQL and converts values between .NET and the SQLite
' storage, by the column's declared type:
'   CLng(x)/CInt(x) -> CAST(x AS INTEGER), CStr(x) -> CAST(x AS TEXT), CDbl(x) -> CAST(x AS REAL)
'   "text" -> 'text' (a string literal, as in Access), [name] -> "name", DELETE * FROM -> DELETE FROM,
'   #5# -> 5 (#m/d/yyyy# -> the stored date text), & -> ||, ? -> @p1, @p2 ... (bound by position).
' Dates are stored as text "yyyy-MM-dd HH:mm:ss" (a time alone on day 1899-12-30, as Access does).
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace Global.System.Data.OleDb

    ''' <summary>What a column holds, from its declared type in the SQLite table.</summary>
    Friend Enum ColumnKind
        Unknown     ' no declared type (an expression): values come back as SQLite stores them
        Text
        DateTime
        YesNo
        Int32
        Int64
        Real
        Blob
    End Enum

    ''' <summary>One Access statement translated for SQLite.</summary>
    Friend NotInheritable Class Translation
        Public Sql As String
        ''' <summary>First keyword, upper case (SELECT, UPDATE, INSERT, DELETE ...).</summary>
        Public Verb As String = ""
        ''' <summary>The table after FROM, INTO or UPDATE; Nothing if none.</summary>
        Public Table As String
        ''' <summary>For each ?, the column it is compared with or written into; Nothing if unknown.</summary>
        Public ReadOnly ParamColumns As New List(Of String)
    End Class

    Friend NotInheritable Class AccessSql

        Private Sub New()
        End Sub

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private Shared ReadOnly StoredDateFormats As String() = {
            "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss",
            "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "HH:mm:ss", "HH:mm"}

        Private Shared ReadOnly AccessDay0 As New DateTime(1899, 12, 30)

        Private Enum Tk
            Space
            Word    ' keyword, plain name or number
            Name    ' [bracketed] or `quoted` name; Text is the bare name
            Str     ' string literal; Text is already in SQLite form '...'
            Param   ' ?
            Punct
        End Enum

        Private Structure Token
            Public Kind As Tk
            Public Text As String
            Public Sub New(kind As Tk, text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
        End Structure

        Friend Shared Function QuoteName(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Private Shared Function QuoteString(s As String) As String
            Return "'" & s.Replace("'", "''") & "'"
        End Function

        Private Shared Function Tokenize(sql As String) As List(Of Token)
            Dim list As New List(Of Token)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer
                If Char.IsWhiteSpace(c) Then
                    j = i
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    list.Add(New Token(Tk.Space, sql.Substring(i, j - i)))
                    i = j
                ElseIf c = "'"c OrElse c = """"c Then
                    ' Both quote kinds delimit a string literal in Access; a doubled quote is one quote.
                    Dim sb As New StringBuilder
                    j = i + 1
                    While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                                sb.Append(c)
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(j))
                        j += 1
                    End While
                    list.Add(New Token(Tk.Str, QuoteString(sb.ToString)))
                    i = j + 1
                ElseIf c = "["c OrElse c = "`"c Then
                    j = sql.IndexOf(If(c = "["c, "]"c, "`"c), i + 1)
                    ' An unclosed [ or ` takes the rest of the statement as the name, where Access
                    ' rejects the statement with a syntax error.
                    If j < 0 Then j = sql.Length
                    list.Add(New Token(Tk.Name, sql.Substring(i + 1, j - i - 1)))
                    i = j + 1
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, i + 1) > i Then
                    j = sql.IndexOf("#"c, i + 1)
                    list.Add(HashLiteral(sql.Substring(i + 1, j - i - 1)))
                    i = j + 1
                ElseIf c = "?"c Then
                    list.Add(New Token(Tk.Param, "?"))
                    i += 1
                ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "."c OrElse c = "$"c Then
                    j = i
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "."c OrElse sql(j) = "$"c)
                        j += 1
                    End While
                    list.Add(New Token(Tk.Word, sql.Substring(i, j - i)))
                    i = j
                Else
                    Dim two As String = If(i + 1 < sql.Length, sql.Substring(i, 2), "")
                    If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" Then
                        list.Add(New Token(Tk.Punct, two))
                        i += 2
                    Else
                        list.Add(New Token(Tk.Punct, c.ToString))
                        i += 1
                    End If
                End If
            End While
            Return list
        End Function

        ''' <summary>#...# in Access is a date literal; a bare number (#5#) is taken as that number.</summary>
        Private Shared Function HashLiteral(inner As String) As Token
            Dim n As Double
            If Double.TryParse(inner.Trim, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then
                Return New Token(Tk.Word, inner.Trim)
            End If
            Dim d As DateTime
            If DateTime.TryParse(inner.Trim, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, d) Then
                Return New Token(Tk.Str, QuoteString(FormatDate(d)))
            End If
            ' Text between # marks that is neither a number nor a date stays in as a string
            ' literal, where Access rejects the statement with a syntax error in the date.
            Return New Token(Tk.Str, QuoteString(inner))
        End Function

        Private Shared Function NextSig(toks As List(Of Token), i As Integer) As Integer
            For k As Integer = i + 1 To toks.Count - 1
                If toks(k).Kind <> Tk.Space Then Return k
            Next
            Return -1
        End Function

        Private Shared Function BareName(t As Token) As String
            Select Case t.Kind
                Case Tk.Name, Tk.Word
                    Return t.Text
                Case Tk.Str
                    Return t.Text.Substring(1, t.Text.Length - 2).Replace("''", "'")
            End Select
            Return Nothing
        End Function

        Private Shared Function CastType(word As String) As String
            Select Case word.ToUpperInvariant
                ' CLng and CInt become a SQLite CAST, which truncates toward zero and is 64-bit.
                ' Access CLng and CInt round to the nearest whole number (half to even), and
                ' Access CInt overflows past 32767. So CLng(2.7) gives 3 in Access but 2 here.
                Case "CLNG", "CINT" : Return "INTEGER"
                ' CStr becomes CAST AS TEXT, so a date column gives its stored text in the
                ' yyyy-MM-dd HH:mm:ss form, where Access CStr gives the date in the regional
                ' format.
                Case "CSTR" : Return "TEXT"
                Case "CDBL" : Return "REAL"
            End Select
            Return Nothing
        End Function

        ''' <summary>Turns one Access statement into SQLite SQL and notes what each ? belongs to.</summary>
        Friend Shared Function Translate(accessSql As String) As Translation
            Dim t As New Translation
            Dim toks As List(Of Token) = Tokenize(If(accessSql, ""))
            Dim sig As New List(Of Integer)
            For i As Integer = 0 To toks.Count - 1
                If toks(i).Kind <> Tk.Space Then sig.Add(i)
            Next
            If sig.Count > 0 AndAlso toks(sig(0)).Kind = Tk.Word Then t.Verb = toks(sig(0)).Text.ToUpperInvariant

            ' The main table.
            Dim tableAt As Integer = -1
            For k As Integer = 0 To sig.Count - 2
                If toks(sig(k)).Kind <> Tk.Word Then Continue For
                Dim u As String = toks(sig(k)).Text.ToUpperInvariant
                If u = "FROM" OrElse u = "INTO" OrElse (u = "UPDATE" AndAlso k = 0) Then
                    t.Table = BareName(toks(sig(k + 1)))
                    tableAt = k + 1
                    Exit For
                End If
            Next

            ' The column of each ?: by position for INSERT ... (cols) VALUES (...), otherwise the
            ' name left of the comparison (CLng(x) = ? gives x).
            Dim paramColumn As New Dictionary(Of Integer, String)
            If t.Verb = "INSERT" AndAlso tableAt > 0 Then
                Dim cols As New List(Of String)
                Dim k As Integer = tableAt + 1
                If k < sig.Count AndAlso toks(sig(k)).Text = "(" Then
                    k += 1
                    While k < sig.Count AndAlso toks(sig(k)).Text <> ")"
                        If toks(sig(k)).Kind = Tk.Word OrElse toks(sig(k)).Kind = Tk.Name Then cols.Add(toks(sig(k)).Text)
                        k += 1
                    End While
                End If
                While k < sig.Count AndAlso Not (toks(sig(k)).Kind = Tk.Word AndAlso toks(sig(k)).Text.ToUpperInvariant = "VALUES")
                    k += 1
                End While
                k += 1
                Dim depth As Integer = 0
                Dim item As Integer = 0
                While k < sig.Count
                    Dim tx As String = toks(sig(k)).Text
                    If toks(sig(k)).Kind = Tk.Punct AndAlso tx = "(" Then
                        depth += 1
                    ElseIf toks(sig(k)).Kind = Tk.Punct AndAlso tx = ")" Then
                        depth -= 1
                        If depth = 0 Then Exit While
                    ElseIf toks(sig(k)).Kind = Tk.Punct AndAlso tx = "," AndAlso depth = 1 Then
                        item += 1
                    ElseIf toks(sig(k)).Kind = Tk.Param AndAlso depth = 1 AndAlso item < cols.Count Then
                        paramColumn(sig(k)) = cols(item)
                    End If
                    k += 1
                End While
            End If
            For k As Integer = 2 To sig.Count - 1
                If toks(sig(k)).Kind <> Tk.Param OrElse paramColumn.ContainsKey(sig(k)) Then Continue For
                Dim op As String = toks(sig(k - 1)).Text
                If toks(sig(k - 1)).Kind <> Tk.Punct OrElse Array.IndexOf({"=", "<>", "!=", "<", ">", "<=", ">="}, op) < 0 Then Continue For
                Dim m As Integer = k - 2
                While m > 0 AndAlso toks(sig(m)).Kind = Tk.Punct AndAlso toks(sig(m)).Text = ")"
                    m -= 1
                End While
                If toks(sig(m)).Kind = Tk.Name OrElse toks(sig(m)).Kind = Tk.Word Then
                    Dim nm As String = toks(sig(m)).Text
                    If toks(sig(m)).Kind = Tk.Word AndAlso nm.Contains(".") Then nm = nm.Substring(nm.LastIndexOf("."c) + 1)
                    paramColumn(sig(k)) = nm
                End If
            Next

            ' Write the SQLite text.
            Dim sb As New StringBuilder
            Dim parens As New Stack(Of String)
            Dim pendingCast As String = Nothing
            Dim drop As New HashSet(Of Integer)
            Dim n As Integer = 0
            For i As Integer = 0 To toks.Count - 1
                If drop.Contains(i) Then Continue For
                Dim tok As Token = toks(i)
                Select Case tok.Kind
                    Case Tk.Space, Tk.Str
                        sb.Append(tok.Text)
                    Case Tk.Name
                        sb.Append(QuoteName(tok.Text))
                    Case Tk.Param
                        n += 1
                        sb.Append("@p").Append(n)
                        Dim col As String = Nothing
                        paramColumn.TryGetValue(i, col)
                        t.ParamColumns.Add(col)
                    Case Tk.Word
                        Dim nx As Integer = NextSig(toks, i)
                        Dim cast As String = CastType(tok.Text)
                        If cast IsNot Nothing AndAlso nx >= 0 AndAlso toks(nx).Text = "(" Then
                            sb.Append("CAST")
                            pendingCast = " AS " & cast
                        Else
                            If tok.Text.ToUpperInvariant = "DELETE" AndAlso nx >= 0 AndAlso toks(nx).Text = "*" Then drop.Add(nx)
                            sb.Append(tok.Text)
                        End If
                    Case Tk.Punct
                        If tok.Text = "(" Then
                            parens.Push(pendingCast)
                            pendingCast = Nothing
                            sb.Append("(")
                        ElseIf tok.Text = ")" Then
                            If parens.Count > 0 Then sb.Append(parens.Pop())
                            sb.Append(")")
                        ElseIf tok.Text = "&" Then
                            ' Access & treats a Null operand as an empty string, but SQLite ||
                            ' gives NULL when either side is NULL. So 'a' & Null gives 'a' in
                            ' Access and NULL here.
                            sb.Append("||")
                        Else
                            sb.Append(tok.Text)
                        End If
                End Select
            Next
            t.Sql = sb.ToString
            Return t
        End Function

        ''' <summary>The kind of a column from its declared type (the first word, without "(n)").</summary>
        Friend Shared Function KindOf(declaredType As String) As ColumnKind
            If String.IsNullOrWhiteSpace(declaredType) Then Return ColumnKind.Unknown
            Dim s As String = declaredType.Trim.ToUpperInvariant
            Dim p As Integer = s.IndexOfAny({"("c, " "c})
            If p >= 0 Then s = s.Substring(0, p)
            Select Case s
                Case "DATE", "DATETIME", "TIME", "TIMESTAMP", "SMALLDATETIME"
                    Return ColumnKind.DateTime
                Case "BOOLEAN", "BOOL", "YESNO", "BIT", "LOGICAL"
                    Return ColumnKind.YesNo
                ' The real provider returns Access Integer (SHORT, SMALLINT) columns as Int16 and
                ' Byte columns as Byte. Here all of these are Int32, like Long.
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "AUTONUMBER", "SMALLINT", "SHORT", "TINYINT", "BYTE"
                    Return ColumnKind.Int32
                Case "BIGINT"
                    Return ColumnKind.Int64
                ' SINGLE reads as Double here, where the real provider gives Single. DECIMAL,
                ' NUMERIC, CURRENCY and MONEY read as Double instead of Decimal, so their values
                ' can lose digits beyond a Double's precision.
                Case "DOUBLE", "REAL", "FLOAT", "SINGLE", "NUMERIC", "DECIMAL", "CURRENCY", "MONEY"
                    Return ColumnKind.Real
                Case "BLOB", "OLEOBJECT", "IMAGE", "BINARY", "VARBINARY", "LONGBINARY"
                    Return ColumnKind.Blob
            End Select
            Return ColumnKind.Text
        End Function

        Friend Shared Function ClrType(kind As ColumnKind) As Type
            Select Case kind
                Case ColumnKind.Text : Return GetType(String)
                Case ColumnKind.DateTime : Return GetType(DateTime)
                Case ColumnKind.YesNo : Return GetType(Boolean)
                Case ColumnKind.Int32 : Return GetType(Integer)
                Case ColumnKind.Int64 : Return GetType(Long)
                Case ColumnKind.Real : Return GetType(Double)
                Case ColumnKind.Blob : Return GetType(Byte())
            End Select
            Return GetType(Object)
        End Function

        Friend Shared Function FormatDate(d As DateTime) As String
            If d.Date = DateTime.MinValue.Date Then d = AccessDay0.Add(d.TimeOfDay) ' a time alone
            Return d.ToString(DateFormat, CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Mismatch() As Exception
            ' The real provider reports this error as an OleDbException. Here it is an
            ' InvalidCastException with the same message, so a Catch for OleDbException does not
            ' see it.
            Return New InvalidCastException("Data type mismatch in criteria expression.")
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse TypeOf v Is UShort OrElse
                TypeOf v Is Integer OrElse TypeOf v Is UInteger OrElse TypeOf v Is Long OrElse TypeOf v Is ULong OrElse
                TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal
        End Function

        Private Shared Function ParseNumber(s As String, ByRef d As Double) As Boolean
            Return Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, d) OrElse
                Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d)
        End Function

        ''' <summary>A value as the program passes it, made ready for a column of the given kind.</summary>
        Friend Shared Function ToDb(value As Object, kind As ColumnKind) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                Return If(kind = ColumnKind.YesNo, CObj(0L), DBNull.Value)
            End If
            If TypeOf value Is [Enum] Then value = Convert.ToInt64(value, CultureInfo.InvariantCulture)
            If TypeOf value Is Char Then value = value.ToString
            Dim s As String = TryCast(value, String)
            Dim num As Double

            Select Case kind
                Case ColumnKind.DateTime
                    If TypeOf value Is DateTime Then Return FormatDate(CDate(value))
                    If s IsNot Nothing Then
                        s = s.Trim
                        If s = "" Then Return DBNull.Value
                        Dim d As DateTime
                        Dim st As DateTimeStyles = DateTimeStyles.NoCurrentDateDefault Or DateTimeStyles.AllowWhiteSpaces
                        If DateTime.TryParse(s, CultureInfo.CurrentCulture, st, d) OrElse
                            DateTime.TryParse(s, CultureInfo.InvariantCulture, st, d) Then Return FormatDate(d)
                        Throw Mismatch()
                    End If
                    If IsNumber(value) Then Return FormatDate(DateTime.FromOADate(Convert.ToDouble(value, CultureInfo.InvariantCulture)))
                    Throw Mismatch()

                Case ColumnKind.YesNo
                    ' A Yes value is stored as 1, where Access stores True as -1. SQL that
                    ' compares a Yes/No column with -1 therefore matches no rows here, though
                    ' values read back through FromDb still come out as True.
                    If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
                    If IsNumber(value) Then Return If(Convert.ToDouble(value, CultureInfo.InvariantCulture) <> 0, 1L, 0L)
                    If s IsNot Nothing Then
                        Select Case s.Trim.ToUpperInvariant
                            Case "", "FALSE", "NO", "OFF" : Return 0L
                            Case "TRUE", "YES", "ON" : Return 1L
                        End Select
                        If ParseNumber(s, num) Then Return If(num <> 0, 1L, 0L)
                    End If
                    Throw Mismatch()

                Case ColumnKind.Int32, ColumnKind.Int64, ColumnKind.Real
                    If TypeOf value Is Boolean Then
                        num = If(CBool(value), -1, 0)
                    ElseIf IsNumber(value) Then
                        num = Convert.ToDouble(value, CultureInfo.InvariantCulture)
                    ElseIf TypeOf value Is DateTime Then
                        num = CDate(value).ToOADate
                    ElseIf s IsNot Nothing Then
                        If s.Trim = "" Then Return DBNull.Value
                        If Not ParseNumber(s.Trim, num) Then Throw Mismatch()
                    Else
                        Throw Mismatch()
                    End If
                    If kind = ColumnKind.Real Then Return num
                    Return CLng(Math.Round(num))

                Case ColumnKind.Blob
                    If TypeOf value Is Byte() Then Return value
                    If s IsNot Nothing Then
                        If s = "" Then Return DBNull.Value
                        Return Encoding.UTF8.GetBytes(s)
                    End If
                    Throw Mismatch()

                Case ColumnKind.Text
                    If s IsNot Nothing Then Return s
                    If TypeOf value Is DateTime Then Return CStr(CDate(value))
                    If TypeOf value Is Byte() Then Return Encoding.UTF8.GetString(CType(value, Byte()))
                    Return Convert.ToString(value, CultureInfo.CurrentCulture)
            End Select

            ' Column not known: keep the value, in the stored forms.
            If TypeOf value Is DateTime Then Return FormatDate(CDate(value))
            If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
            If TypeOf value Is Decimal OrElse TypeOf value Is Single Then Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
            If TypeOf value Is Guid OrElse TypeOf value Is TimeSpan Then Return value.ToString
            Return value
        End Function

        ''' <summary>A stored SQLite value (as it is stored) made into the .NET value of the column's kind.</summary>
        Friend Shared Function FromDb(raw As Object, kind As ColumnKind) As Object
            If raw Is Nothing OrElse TypeOf raw Is DBNull Then
                Return If(kind = ColumnKind.YesNo, CObj(False), DBNull.Value)  ' a Yes/No field is never Null in Access
            End If
            Dim s As String = TryCast(raw, String)
            Dim num As Double
            Try
                Select Case kind
                    Case ColumnKind.Text
                        If s IsNot Nothing Then Return s
                        If TypeOf raw Is Byte() Then Return Encoding.UTF8.GetString(CType(raw, Byte()))
                        Return Convert.ToString(raw, CultureInfo.InvariantCulture)

                    Case ColumnKind.DateTime
                        If s IsNot Nothing Then
                            s = s.Trim
                            If s = "" Then Return DBNull.Value
                            Dim d As DateTime
                            If DateTime.TryParseExact(s, StoredDateFormats, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, d) OrElse
                                DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) OrElse
                                DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, d) Then
                                If d.Date = DateTime.MinValue.Date Then d = AccessDay0.Add(d.TimeOfDay)
                                Return d
                            End If
                            Return DBNull.Value
                        End If
                        If IsNumber(raw) Then Return DateTime.FromOADate(Convert.ToDouble(raw, CultureInfo.InvariantCulture))
                        Return DBNull.Value

                    Case ColumnKind.YesNo
                        If IsNumber(raw) Then Return Convert.ToDouble(raw, CultureInfo.InvariantCulture) <> 0
                        If s IsNot Nothing Then
                            Select Case s.Trim.ToUpperInvariant
                                Case "TRUE", "YES", "ON" : Return True
                            End Select
                            If ParseNumber(s, num) Then Return num <> 0
                        End If
                        Return False

                    Case ColumnKind.Int32, ColumnKind.Int64, ColumnKind.Real
                        If IsNumber(raw) Then
                            num = Convert.ToDouble(raw, CultureInfo.InvariantCulture)
                            If kind = ColumnKind.Int64 AndAlso TypeOf raw Is Long Then Return raw
                        ElseIf s IsNot Nothing AndAlso Double.TryParse(s.Trim, NumberStyles.Float, CultureInfo.InvariantCulture, num) Then
                        ElseIf s IsNot Nothing AndAlso s.Trim <> "" AndAlso ParseNumber(s.Trim, num) Then
                        Else
                            Return DBNull.Value
                        End If
                        If kind = ColumnKind.Real Then Return num
                        If kind = ColumnKind.Int32 Then Return CInt(Math.Round(num))
                        Return CLng(Math.Round(num))

                    Case ColumnKind.Blob
                        If TypeOf raw Is Byte() Then Return raw
                        If s IsNot Nothing AndAlso s <> "" Then Return Encoding.UTF8.GetBytes(s)
                        Return DBNull.Value
                End Select
            Catch ex As OverflowException
                Return DBNull.Value
            End Try
            Return raw
        End Function

    End Class

End Namespace
