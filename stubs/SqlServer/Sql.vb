' Stands in for Microsoft SQL Server: the SQL side. T-SQL is split into statements, given the few
' rewrites that SQLite needs (db..table, WITH(NOLOCK), TOP n, SCOPE_IDENTITY(), IDENTITY
' columns, N'' literals) and run on SQLite. Values are converted by the declared type of the
' column they are written to, and read back typed by the declared type of the column they come
' from, the way SQL Server would hand them over.
Imports System.Globalization
Imports System.Threading
Imports Microsoft.Data.Sqlite
Imports SQLitePCL

Friend Enum ColKind
    Int
    Bit
    Dec
    Float
    [Date]
    Text
    Binary
    Guid
End Enum

''' <summary>A column as the client sees it. Size: bytes (Int), characters (Text) or bytes (Binary); -1 = MAX.</summary>
Friend Class SqlColumn
    Public Name As String = ""
    Public Kind As ColKind
    Public Size As Integer
    Public Precision As Integer = 18
    Public Scale As Integer
End Class

''' <summary>What one statement gave: a result set (Columns not Nothing) or a row count, or a transaction change (8 begin, 9 commit, 10 rollback).</summary>
Friend Class SqlResult
    Public Columns As List(Of SqlColumn)
    Public Rows As New List(Of Object())
    Public Count As Long
    Public CurCmd As Integer
    Public TranChange As Integer
    Public TranId As Long
End Class

''' <summary>An error to send to the client as an ERROR token.</summary>
Friend Class SqlFailure
    Inherits Exception
    Public ReadOnly Number As Integer

    Sub New(errorNumber As Integer, message As String)
        MyBase.New(message)
        Number = errorNumber
    End Sub
End Class

''' <summary>One client session's SQLite connection and transaction.</summary>
Friend Class SqlEngine
    Implements IDisposable
    Private Shared lastTranId As Long
    Private ReadOnly con As SqliteConnection
    Private tran As SqliteTransaction
    Private tranId As Long
    Private tableCache As Dictionary(Of String, Dictionary(Of String, String))

    Sub New(file As String)
        con = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file, .DefaultTimeout = 30, .Pooling = False}.ToString())
        con.Open()
        Using cmd = con.CreateCommand()
            cmd.CommandText = "PRAGMA busy_timeout=30000"
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs every statement of the text; stops at the first error and returns it.</summary>
    Public Function Execute(sql As String, params As IDictionary(Of String, Object), results As List(Of SqlResult)) As SqlFailure
        ' After the first error, all later statements of the text are skipped, while the results
        ' of earlier ones stay in the list; SQL Server instead goes on with the rest of the batch
        ' after a statement-level error such as a constraint violation.
        Try
            For Each stmt In SqlText.Statements(sql)
                results.Add(Run(stmt, params))
            Next
            Return Nothing
        Catch ex As SqlFailure
            Return ex
        Catch ex As SqliteException
            Dim m = ex.Message
            Dim number = If(m.Contains("no such table"), 208, If(m.Contains("no such column"), 207, If(m.Contains("syntax error"), 102,
                         If(m.Contains("UNIQUE constraint"), 2627, If(m.Contains("NOT NULL constraint"), 515, If(m.Contains("locked"), 1222, 50000))))))
            Return New SqlFailure(number, m)
        Catch ex As Exception
            Return New SqlFailure(50000, ex.Message)
        End Try
    End Function

    Private Function Run(toks As List(Of Tok), params As IDictionary(Of String, Object)) As SqlResult
        Dim words = toks.Where(Function(t) t.Kind = TokKind.Word).Select(Function(t) t.Text.ToUpperInvariant()).Take(2).ToArray()
        Dim first = If(words.Length > 0, words(0), "")
        Dim second = If(words.Length > 1, words(1), "")
        If first = "BEGIN" AndAlso (second = "" OrElse second = "TRAN" OrElse second = "TRANSACTION") Then Return BeginTran()
        If first = "COMMIT" Then Return CommitTran()
        If first = "ROLLBACK" Then Return RollbackTran()

        SqlText.LimitTop(toks)
        Dim result As New SqlResult With {.CurCmd = If(first = "SELECT", &HC1, If(first = "INSERT", &HC3, If(first = "DELETE", &HC4, If(first = "UPDATE", &HC5, 0))))}
        Using cmd = con.CreateCommand()
            cmd.CommandText = String.Concat(toks.Select(Function(t) t.Text))
            cmd.Transaction = tran
            Dim targets = ParamTargets(toks)
            For Each name In toks.Where(AddressOf SqlText.IsParam).Select(Function(t) t.Text).Distinct()
                Dim value As Object = Nothing
                If params Is Nothing OrElse Not params.TryGetValue(name, value) Then
                    Throw New SqlFailure(137, "Must declare the scalar variable """ & name & """.")
                End If
                Dim col As SqlColumn = Nothing
                targets.TryGetValue(name, col)
                cmd.Parameters.AddWithValue(name, ToStored(value, col))
            Next
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then
                    result.Count = Math.Max(rd.RecordsAffected, 0)
                Else
                    Dim types = DeclaredTypes(cmd.CommandText, rd.FieldCount)
                    While rd.Read()
                        Dim raw(rd.FieldCount - 1) As Object
                        rd.GetValues(raw)
                        result.Rows.Add(raw)
                    End While
                    result.Columns = New List(Of SqlColumn)
                    For i = 0 To rd.FieldCount - 1
                        Dim ordinal = i
                        Dim col = ColumnFor(types(i), result.Rows.Select(Function(r) r(ordinal)))
                        col.Name = rd.GetName(i)
                        result.Columns.Add(col)
                        For Each row In result.Rows
                            row(i) = FromStored(row(i), col)
                        Next
                    Next
                    result.Count = result.Rows.Count
                End If
            End Using
        End Using
        If first = "CREATE" OrElse first = "DROP" OrElse first = "ALTER" Then tableCache = Nothing
        Return result
    End Function

    ''' <summary>The declared types of the result columns (Nothing for expressions), asked of SQLite
    ''' itself: the reader's GetDataTypeName leaves out the "(18,2)" of DECIMAL(18,2).</summary>
    Private Function DeclaredTypes(sql As String, count As Integer) As String()
        Dim types(count - 1) As String
        Dim stmt As sqlite3_stmt = Nothing
        If raw.sqlite3_prepare_v2(con.Handle, sql, stmt) = raw.SQLITE_OK AndAlso stmt IsNot Nothing Then
            Using stmt
                For i = 0 To Math.Min(count, raw.sqlite3_column_count(stmt)) - 1
                    types(i) = raw.sqlite3_column_decltype(stmt, i).utf8_to_string()
                Next
            End Using
        End If
        Return types
    End Function

    Public Function BeginTran() As SqlResult
        ' A second BEGIN TRAN fails here, unlike SQL Server, where it nests and only raises
        ' @@TRANCOUNT, with the outermost COMMIT making the work durable.
        If tran IsNot Nothing Then Throw New SqlFailure(50000, "A transaction is already open on this connection.")
        tran = con.BeginTransaction()
        tranId = Interlocked.Increment(lastTranId)
        Return New SqlResult With {.TranChange = 8, .TranId = tranId}
    End Function

    Public Function CommitTran() As SqlResult
        If tran Is Nothing Then Throw New SqlFailure(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        tran.Commit()
        tran.Dispose()
        tran = Nothing
        Return New SqlResult With {.TranChange = 9, .TranId = tranId}
    End Function

    Public Function RollbackTran() As SqlResult
        If tran Is Nothing Then Throw New SqlFailure(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Reset()
        Return New SqlResult With {.TranChange = 10, .TranId = tranId}
    End Function

    ''' <summary>Connection reset of a pooled connection: an open transaction is rolled back.</summary>
    Public Sub Reset()
        If tran Is Nothing Then Return
        Try
            tran.Rollback()
        Catch ex As SqliteException
        End Try
        tran.Dispose()
        tran = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reset()
        con.Dispose()
    End Sub

    ''' <summary>Table name → (column name → declared type).</summary>
    Private Function Tables() As Dictionary(Of String, Dictionary(Of String, String))
        If tableCache IsNot Nothing Then Return tableCache
        Dim res As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Using cmd = con.CreateCommand()
            cmd.Transaction = tran
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type='table'"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    res(rd.GetString(0)) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                End While
            End Using
            For Each table In res
                cmd.CommandText = "PRAGMA table_info(""" & table.Key & """)"
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        table.Value(rd.GetString(1)) = rd.GetString(2)
                    End While
                End Using
            Next
        End Using
        tableCache = res
        Return res
    End Function

    ''' <summary>Parameters that are written to or compared with a column get that column's type:
    ''' INSERT … (cols) VALUES (@p, …) by position, and col = @p anywhere.</summary>
    Private Function ParamTargets(toks As List(Of Tok)) As Dictionary(Of String, SqlColumn)
        Dim map As New Dictionary(Of String, SqlColumn)(StringComparer.OrdinalIgnoreCase)
        Dim sig = toks.Where(Function(t) t.Kind <> TokKind.Space).ToList()
        Dim all = Tables()
        Dim own = sig.Where(Function(t) t.Kind = TokKind.Word AndAlso all.ContainsKey(SqlText.Unquote(t.Text))).
                      Select(Function(t) all(SqlText.Unquote(t.Text))).ToList()
        Dim lookup = Function(col As String) As SqlColumn
                         Dim decl As String = Nothing
                         For Each t In own.Concat(all.Values)
                             If t.TryGetValue(SqlText.Unquote(col), decl) Then
                                 Dim c = Classify(decl)
                                 If c Is Nothing AndAlso decl.ToUpperInvariant().Contains("INT") Then c = New SqlColumn With {.Kind = ColKind.Int, .Size = 8}
                                 Return c
                             End If
                         Next
                         Return Nothing
                     End Function

        If sig.Count > 3 AndAlso sig(0).IsWord("INSERT") Then
            Dim i = If(sig(1).IsWord("INTO"), 2, 1) + 1
            If i < sig.Count AndAlso sig(i).Text = "(" Then
                Dim cols As New List(Of String)
                i += 1
                While i < sig.Count AndAlso sig(i).Text <> ")"
                    If sig(i).Kind = TokKind.Word Then cols.Add(sig(i).Text)
                    i += 1
                End While
                If i + 2 < sig.Count AndAlso sig(i + 1).IsWord("VALUES") AndAlso sig(i + 2).Text = "(" Then
                    i += 3
                    Dim depth = 0, k = 0
                    Dim item As New List(Of Tok)
                    While i < sig.Count
                        Dim t = sig(i)
                        If depth = 0 AndAlso (t.Text = "," OrElse t.Text = ")") Then
                            If item.Count = 1 AndAlso SqlText.IsParam(item(0)) AndAlso k < cols.Count Then map(item(0).Text) = lookup(cols(k))
                            item.Clear()
                            k += 1
                            If t.Text = ")" Then Exit While
                        Else
                            If t.Text = "(" Then depth += 1
                            If t.Text = ")" Then depth -= 1
                            item.Add(t)
                        End If
                        i += 1
                    End While
                End If
            End If
        End If
        For i = 1 To sig.Count - 2
            If sig(i).Text <> "=" Then Continue For
            Dim a = sig(i - 1), b = sig(i + 1)
            If SqlText.IsParam(a) Then
                Dim x = a : a = b : b = x
            End If
            If SqlText.IsParam(b) AndAlso a.Kind = TokKind.Word AndAlso Not SqlText.IsParam(a) AndAlso Not map.ContainsKey(b.Text) Then
                Dim c = lookup(a.Text)
                If c IsNot Nothing Then map(b.Text) = c
            End If
        Next
        Return map
    End Function

    ''' <summary>The client's view of a declared type; Nothing when there is none (expressions) or it is unknown.</summary>
    Friend Shared Function Classify(declType As String) As SqlColumn
        If String.IsNullOrWhiteSpace(declType) Then Return Nothing
        Dim t = declType.Trim().ToLowerInvariant()
        Dim args As String() = {}
        Dim p = t.IndexOf("("c)
        If p >= 0 Then
            args = t.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c).Select(Function(a) a.Trim()).ToArray()
            t = t.Substring(0, p).Trim()
        End If
        Dim n = 0
        Dim hasSize = args.Length > 0 AndAlso Integer.TryParse(args(0), n)
        Dim isMax = hasSize AndAlso n < 0
        Select Case t
            Case "int", "integer" : Return New SqlColumn With {.Kind = ColKind.Int, .Size = 4}
            Case "smallint" : Return New SqlColumn With {.Kind = ColKind.Int, .Size = 2}
            Case "tinyint" : Return New SqlColumn With {.Kind = ColKind.Int, .Size = 1}
            Case "bigint" : Return New SqlColumn With {.Kind = ColKind.Int, .Size = 8}
            Case "bit" : Return New SqlColumn With {.Kind = ColKind.Bit}
            Case "decimal", "numeric"
                Dim s = 0
                If args.Length > 1 Then Integer.TryParse(args(1), s)
                Return New SqlColumn With {.Kind = ColKind.Dec, .Precision = If(hasSize, n, 18), .Scale = s}
            Case "money" : Return New SqlColumn With {.Kind = ColKind.Dec, .Precision = 19, .Scale = 4}
            Case "smallmoney" : Return New SqlColumn With {.Kind = ColKind.Dec, .Precision = 10, .Scale = 4}
            Case "float", "double", "double precision", "real" : Return New SqlColumn With {.Kind = ColKind.Float}
            Case "datetime", "date", "smalldatetime", "datetime2", "datetimeoffset" : Return New SqlColumn With {.Kind = ColKind.Date}
            Case "nvarchar", "varchar", "nchar", "char", "sysname"
                ' A size over 4000 is taken as MAX, varchar and char included, whereas SQL Server
                ' allows those sized up to 8000 and refuses an nvarchar or nchar size above 4000.
                Return New SqlColumn With {.Kind = ColKind.Text, .Size = If(isMax OrElse n > 4000, -1, If(hasSize, n, 4000))}
            Case "ntext", "text", "xml" : Return New SqlColumn With {.Kind = ColKind.Text, .Size = -1}
            Case "varbinary", "binary"
                Return New SqlColumn With {.Kind = ColKind.Binary, .Size = If(isMax OrElse n > 8000, -1, If(hasSize, n, 8000))}
            Case "image", "blob" : Return New SqlColumn With {.Kind = ColKind.Binary, .Size = -1}
            Case "uniqueidentifier" : Return New SqlColumn With {.Kind = ColKind.Guid}
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>The column by its declared type, or else by the values it holds (int when there are none).</summary>
    Private Shared Function ColumnFor(declType As String, values As IEnumerable(Of Object)) As SqlColumn
        Dim c = Classify(declType)
        If c IsNot Nothing Then Return c
        Dim vals = values.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
        If vals.All(Function(v) TypeOf v Is Long) Then
            Dim small = vals.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue)
            Return New SqlColumn With {.Kind = ColKind.Int, .Size = If(small, 4, 8)}
        End If
        If vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return New SqlColumn With {.Kind = ColKind.Float}
        If vals.All(Function(v) TypeOf v Is Byte()) Then Return New SqlColumn With {.Kind = ColKind.Binary, .Size = -1}
        Dim longest = vals.Max(Function(v) ToText(v).Length)
        Return New SqlColumn With {.Kind = ColKind.Text, .Size = If(longest > 4000, -1, 4000)}
    End Function

    ''' <summary>A client value as stored in SQLite for a column of this kind (Nothing: no known column).</summary>
    Friend Shared Function ToStored(v As Object, col As SqlColumn) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If col Is Nothing Then
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If TypeOf v Is Decimal Then Return CDbl(v)
            If TypeOf v Is DateTime Then Return DateText(CDate(v))
            If TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Return v.ToString()
            Return v
        End If
        Select Case col.Kind
            ' Values are written without the checks SQL Server makes when it stores them: there is
            ' no overflow error for an int, smallint or tinyint out of range, and no rounding or
            ' precision check for decimals, which are rounded to their scale only when read back;
            ' there is also no truncation error (8152) for text longer than the column.
            Case ColKind.Int : Return ToLong(v)
            Case ColKind.Bit : Return If(ToBit(v), 1L, 0L)
            Case ColKind.Dec : Return ToDecimal(v).ToString(CultureInfo.InvariantCulture)
            Case ColKind.Float : Return ToDouble(v)
            Case ColKind.Date : Return DateText(ToDate(v))
            Case ColKind.Text : Return ToText(v)
            Case ColKind.Binary : Return ToBlob(v)
            Case Else : Return ToGuid(v).ToString().ToUpperInvariant()
        End Select
    End Function

    ''' <summary>A stored SQLite value as the .NET value the client gets for the column.</summary>
    Friend Shared Function FromStored(v As Object, col As SqlColumn) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Select Case col.Kind
            Case ColKind.Int : Return ToLong(v)
            Case ColKind.Bit : Return ToBit(v)
            Case ColKind.Dec : Return Decimal.Round(ToDecimal(v), col.Scale)
            Case ColKind.Float : Return ToDouble(v)
            Case ColKind.Date : Return ToDate(v)
            Case ColKind.Text : Return ToText(v)
            Case ColKind.Binary : Return ToBlob(v)
            Case Else : Return ToGuid(v)
        End Select
    End Function

    Private Shared Function Fail(number As Integer, v As Object, typeName As String) As SqlFailure
        Return New SqlFailure(number, "Conversion failed when converting the value '" & ToText(v) & "' to data type " & typeName & ".")
    End Function

    Private Shared Function ToLong(v As Object) As Long
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            Dim n As Long
            If s = "" Then Return 0
            If Long.TryParse(s, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, n) Then Return n
            Throw Fail(245, v, "int")
        End If
        If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(Math.Truncate(Convert.ToDouble(v)))
        If TypeOf v Is Byte() OrElse TypeOf v Is DateTime OrElse TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Throw Fail(245, v, "int")
        Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToBit(v As Object) As Boolean
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            Dim d As Decimal
            If s = "" Then Return False
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
            If Decimal.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d <> 0
            Throw Fail(245, v, "bit")
        End If
        Return ToDouble(v) <> 0
    End Function

    Private Shared Function ToDecimal(v As Object) As Decimal
        If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
        If TypeOf v Is String Then
            Dim d As Decimal
            If Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Throw New SqlFailure(8114, "Error converting data type nvarchar to numeric.")
        End If
        If TypeOf v Is Byte() OrElse TypeOf v Is DateTime OrElse TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Throw Fail(8114, v, "numeric")
        Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToDouble(v As Object) As Double
        If TypeOf v Is Boolean Then Return If(CBool(v), 1.0, 0.0)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            Dim d As Double
            If s = "" Then Return 0
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Throw New SqlFailure(8114, "Error converting data type nvarchar to float.")
        End If
        If TypeOf v Is Byte() OrElse TypeOf v Is DateTime OrElse TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Throw Fail(8114, v, "float")
        Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared ReadOnly DateFormats As String() = {
        "yyyyMMdd", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFFFFFF",
        "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}

    ''' <summary>Dates as SQL Server takes them: '' is 1900-01-01, text yyyyMMdd [HH:mm:ss] or ISO,
    ''' and numbers that SQLite's affinity made of yyyyMMdd text.</summary>
    Private Shared Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        Dim d As DateTime
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s = "" Then Return New DateTime(1900, 1, 1)
            If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Throw New SqlFailure(241, "Conversion failed when converting date and/or time from character string.")
        End If
        If TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal Then
            Dim x = Convert.ToDouble(v, CultureInfo.InvariantCulture)
            ' An integer from 17530101 to 99991231 that parses as yyyyMMdd is read as that date;
            ' SQL Server instead reads any number converted to datetime as days after 1900-01-01,
            ' as the fallback below does.
            If x = Math.Floor(x) AndAlso x >= 17530101 AndAlso x <= 99991231 AndAlso
               DateTime.TryParseExact(CLng(x).ToString(CultureInfo.InvariantCulture), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return New DateTime(1900, 1, 1).AddDays(x)
        End If
        Throw Fail(241, v, "datetime")
    End Function

    Friend Shared Function DateText(d As DateTime) As String
        ' Only whole milliseconds are kept, whereas datetime2 in SQL Server keeps 100-nanosecond
        ' steps and datetime rounds to steps of about 3 milliseconds, so a value read back may
        ' differ from either.
        Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return DateText(CDate(v))
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return Text.Encoding.Unicode.GetString(CType(v, Byte()))
        If TypeOf v Is Guid Then Return v.ToString().ToUpperInvariant()
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToBlob(v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        ' A string becomes its UTF-16 bytes here, whereas SQL Server refuses an implicit
        ' nvarchar-to-varbinary conversion with error 257.
        If TypeOf v Is String Then Return Text.Encoding.Unicode.GetBytes(CStr(v))
        If TypeOf v Is Guid Then Return CType(v, Guid).ToByteArray()
        Throw New SqlFailure(257, "Implicit conversion to varbinary is not allowed. Use the CONVERT function to run this query.")
    End Function

    Private Shared Function ToGuid(v As Object) As Guid
        If TypeOf v Is Guid Then Return CType(v, Guid)
        If TypeOf v Is Byte() AndAlso CType(v, Byte()).Length = 16 Then Return New Guid(CType(v, Byte()))
        Dim g As Guid
        If Guid.TryParse(ToText(v), g) Then Return g
        Throw New SqlFailure(8169, "Conversion failed when converting from a character string to uniqueidentifier.")
    End Function
End Class

Friend Enum TokKind
    Word
    Str
    Punct
    Space
End Enum

''' <summary>A token: a word (keyword, name, number, @variable, [quoted] name), a string literal, one punctuation character or white space.</summary>
Friend Class Tok
    Public ReadOnly Kind As TokKind
    Public ReadOnly Text As String

    Sub New(k As TokKind, s As String)
        Kind = k
        Text = s
    End Sub

    Function IsWord(word As String) As Boolean
        Return Kind = TokKind.Word AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
    End Function
End Class

''' <summary>T-SQL text: tokens, the rewrites for SQLite, and the split into statements.</summary>
Friend Module SqlText
    Private ReadOnly Starters As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "BEGIN", "COMMIT", "ROLLBACK"}
    Private ReadOnly Continuers As New HashSet(Of String) From {"UNION", "ALL", "EXCEPT", "INTERSECT", "ON", "AS"}
    Private ReadOnly IntTypes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"INT", "INTEGER", "BIGINT", "SMALLINT", "TINYINT"}

    Function Statements(sql As String) As List(Of List(Of Tok))
        Return Split(Rewrite(Tokenize(sql)))
    End Function

    Function IsParam(t As Tok) As Boolean
        Return t.Kind = TokKind.Word AndAlso t.Text.StartsWith("@") AndAlso Not t.Text.StartsWith("@@")
    End Function

    Function Unquote(name As String) As String
        Return name.Trim("["c, "]"c, """"c)
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Function Tokenize(sql As String) As List(Of Tok)
        Dim list As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), start = i
            Dim kind = TokKind.Punct
            If Char.IsWhiteSpace(c) Then
                kind = TokKind.Space
                While i < n AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                kind = TokKind.Space
                While i < n AndAlso sql(i) <> ControlChars.Lf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                kind = TokKind.Space
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse c = "["c OrElse c = """"c Then
                kind = If(c = "'"c, TokKind.Str, TokKind.Word)
                Dim close = If(c = "["c, "]"c, c)
                i += 1
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then
                            i += 2
                            Continue While
                        End If
                        i += 1
                        Exit While
                    End If
                    i += 1
                End While
            ElseIf IsWordChar(c) Then
                kind = TokKind.Word
                While i < n AndAlso IsWordChar(sql(i))
                    i += 1
                End While
            Else
                i += 1
            End If
            Dim text = sql.Substring(start, i - start)
            list.Add(New Tok(kind, If(kind = TokKind.Space AndAlso text.Trim() <> "", " ", text)))
        End While
        Return list
    End Function

    Private Function NextSig(toks As List(Of Tok), i As Integer) As Integer
        If i < 0 Then Return -1
        For j = i + 1 To toks.Count - 1
            If toks(j).Kind <> TokKind.Space Then Return j
        Next
        Return -1
    End Function

    Private Function PrevSig(toks As List(Of Tok), i As Integer) As Integer
        For j = i - 1 To 0 Step -1
            If toks(j).Kind <> TokKind.Space Then Return j
        Next
        Return -1
    End Function

    Private Function TextAt(toks As List(Of Tok), i As Integer) As String
        Return If(i < 0, "", toks(i).Text)
    End Function

    Private Function WordAt(toks As List(Of Tok), i As Integer, Optional word As String = Nothing) As Boolean
        Return i >= 0 AndAlso toks(i).Kind = TokKind.Word AndAlso (word Is Nothing OrElse toks(i).IsWord(word))
    End Function

    ''' <summary>N'…' → '…', type(MAX) → type(-1) (SQLite wants a number there), db..table and db.dbo.table → table, WITH(NOLOCK) dropped,
    ''' SCOPE_IDENTITY() → last_insert_rowid(), INT IDENTITY(1,1) [NOT NULL] [PRIMARY KEY] →
    ''' INTEGER PRIMARY KEY AUTOINCREMENT (the identity column becomes SQLite's rowid).</summary>
    Function Rewrite(toks As List(Of Tok)) As List(Of Tok)
        Dim out As New List(Of Tok)
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            Dim j = NextSig(toks, i), k = NextSig(toks, j), m = NextSig(toks, k)
            If t.Kind = TokKind.Word AndAlso t.Text.Equals("N", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Kind = TokKind.Str Then
                i += 1
            ElseIf t.Kind = TokKind.Word AndAlso TextAt(toks, j) = "." AndAlso TextAt(toks, k) = "." AndAlso WordAt(toks, m) Then
                i = m
            ElseIf t.Kind = TokKind.Word AndAlso TextAt(toks, j) = "." AndAlso WordAt(toks, k, "dbo") AndAlso TextAt(toks, m) = "." AndAlso WordAt(toks, NextSig(toks, m)) Then
                i = NextSig(toks, m)
            ElseIf t.IsWord("WITH") AndAlso TextAt(toks, j) = "(" AndAlso WordAt(toks, k, "NOLOCK") AndAlso TextAt(toks, m) = ")" Then
                i = m + 1
            ElseIf t.Text = "(" AndAlso WordAt(toks, j, "MAX") AndAlso TextAt(toks, k) = ")" Then
                out.Add(New Tok(TokKind.Word, "(-1)"))
                i = k + 1
            ElseIf t.IsWord("SCOPE_IDENTITY") Then
                out.Add(New Tok(TokKind.Word, "last_insert_rowid"))
                i += 1
            ElseIf t.IsWord("@@IDENTITY") Then
                out.Add(New Tok(TokKind.Word, "last_insert_rowid()"))
                i += 1
            ElseIf t.Kind = TokKind.Word AndAlso IntTypes.Contains(t.Text) AndAlso WordAt(toks, j, "IDENTITY") Then
                Dim e = j
                If TextAt(toks, k) = "(" Then
                    e = k
                    While e < toks.Count - 1 AndAlso toks(e).Text <> ")"
                        e += 1
                    End While
                End If
                Dim f = NextSig(toks, e)
                While WordAt(toks, f, "NOT") OrElse WordAt(toks, f, "NULL") OrElse WordAt(toks, f, "PRIMARY") OrElse WordAt(toks, f, "KEY")
                    e = f
                    f = NextSig(toks, e)
                End While
                out.Add(New Tok(TokKind.Word, "INTEGER PRIMARY KEY AUTOINCREMENT"))
                i = e + 1
            Else
                out.Add(t)
                i += 1
            End If
        End While
        Return out
    End Function

    ''' <summary>Splits at ';', GO, and at a keyword that starts a new statement (T-SQL needs no
    ''' semicolons: "INSERT … VALUES(…) select SCOPE_IDENTITY()" is two statements).</summary>
    Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim stmts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0, first As String = Nothing, prev As Tok = Nothing, sawValues = False
        Dim flush = Sub()
                        If cur.Any(Function(x) x.Kind <> TokKind.Space) Then stmts.Add(cur)
                        cur = New List(Of Tok)
                        first = Nothing
                        prev = Nothing
                        sawValues = False
                    End Sub
        For Each t In toks
            If t.Kind = TokKind.Punct AndAlso t.Text = "(" Then depth += 1
            If t.Kind = TokKind.Punct AndAlso t.Text = ")" Then depth -= 1
            If depth = 0 AndAlso t.Kind = TokKind.Punct AndAlso t.Text = ";" Then
                flush()
                Continue For
            End If
            If depth = 0 AndAlso t.Kind = TokKind.Word Then
                Dim u = t.Text.ToUpperInvariant()
                ' GO splits the text here, whereas SQL Server itself does not know GO, which only
                ' client tools treat as a batch separator, and reports a syntax error for it.
                If u = "GO" Then
                    flush()
                    Continue For
                End If
                If first IsNot Nothing AndAlso Starters.Contains(u) AndAlso first <> "WITH" AndAlso
                   Not (prev IsNot Nothing AndAlso prev.Kind = TokKind.Word AndAlso Continuers.Contains(prev.Text.ToUpperInvariant())) AndAlso
                   Not (u = "SELECT" AndAlso first = "INSERT" AndAlso Not sawValues) Then flush()
                If first Is Nothing Then first = u
                If u = "VALUES" Then sawValues = True
            End If
            cur.Add(t)
            If t.Kind <> TokKind.Space Then prev = t
        Next
        flush()
        Return stmts
    End Function

    ''' <summary>SELECT [DISTINCT] TOP n … → SELECT … LIMIT n, the LIMIT placed where that SELECT ends.</summary>
    Sub LimitTop(toks As List(Of Tok))
        For i = 0 To toks.Count - 1
            If Not toks(i).IsWord("TOP") Then Continue For
            Dim p = PrevSig(toks, i)
            If Not (WordAt(toks, p, "SELECT") OrElse WordAt(toks, p, "DISTINCT")) Then Continue For
            Dim j = NextSig(toks, i), e = j
            If TextAt(toks, j) = "(" Then
                j = NextSig(toks, j)
                e = NextSig(toks, j)
            End If
            If j < 0 OrElse e < 0 Then Return
            Dim n = toks(j).Text
            Dim depth = 0, endAt = toks.Count
            For k = e + 1 To toks.Count - 1
                If toks(k).Kind <> TokKind.Punct Then Continue For
                If toks(k).Text = "(" Then depth += 1
                If toks(k).Text = ")" Then
                    If depth = 0 Then
                        endAt = k
                        Exit For
                    End If
                    depth -= 1
                End If
            Next
            toks.InsertRange(endAt, {New Tok(TokKind.Space, " "), New Tok(TokKind.Word, "LIMIT"), New Tok(TokKind.Space, " "), New Tok(TokKind.Word, n), New Tok(TokKind.Space, " ")})
            toks.RemoveRange(i, e - i + 1)
            LimitTop(toks)
            Return
        Next
    End Sub
End Module
