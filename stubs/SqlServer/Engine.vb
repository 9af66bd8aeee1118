' SQL Server stand-in, part 2: each catalog is one SQLite file. The T-SQL the program sends is tokenized,
' translated to SQLite (TOP n, Len, N'', SCOPE_IDENTITY, dbo.) and values are stored by the declared column
' type: bit as 0/1, datetime as 'yyyy-MM-dd HH:mm:ss.fff' text, so comparisons and ORDER BY work and
' results go back typed. Stored procedures come from CREATE PROCEDURE in the catalog's script.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' Keeps each catalog in one SQLite file and runs the T-SQL sent to it by rewriting its tokens into
''' SQLite SQL, storing values by declared column type and typing results back. Statement, procedure
''' and type handling cover part of SQL Server, and the notes below mark where results differ from
''' it.
''' </summary>
Enum ColKind
    Int
    BigInt
    SmallInt
    TinyInt
    Bit
    Float
    Money
    DateTime
    NVarChar
    NMax
    Binary
End Enum

Class ColInfo
    Public Name As String
    Public Kind As ColKind
End Class

Class Result
    Public Cols As List(Of ColInfo)
    Public Rows As New List(Of Object())
    Public Count As Long
    Public CurCmd As Integer
End Class

''' <summary>A SQL Server error (number and message): thrown while a request runs, then sent as an ERROR token.</summary>
Class SqlFailure
    Inherits Exception
    Public Number As Integer
    Sub New(n As Integer, msg As String)
        MyBase.New(msg)
        Number = n
    End Sub
End Class

Enum TK
    Word
    Quoted
    Str
    Num
    Param
    Op
    Semi
End Enum

Class Tok
    Public K As TK
    Public T As String ' text written to SQLite
    Public V As String ' name or string value
    Sub New(k As TK, t As String, v As String)
        Me.K = k : Me.T = t : Me.V = v
    End Sub
End Class

Class ProcParam
    Public Name As String
    Public Type As String
    Public HasDefault As Boolean
    Public DefaultValue As Object = DBNull.Value
End Class

Class Proc
    Public Name As String
    Public Params As New List(Of ProcParam)
    Public Body As List(Of List(Of Tok))
End Class

Class Catalog
    Public ReadOnly Name As String
    Private ReadOnly conn As SqliteConnection
    Private ReadOnly cols As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly procs As New Dictionary(Of String, Proc)(StringComparer.OrdinalIgnoreCase)
    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Shared ReadOnly EnUs As New CultureInfo("en-US")

    Sub New(name As String, file As String, script As String)
        Me.Name = name
        Dim fresh = Not IO.File.Exists(file)
        conn = New SqliteConnection("Data Source=" & file & ";Version=3")
        conn.Open()
        NonQuery("PRAGMA journal_mode=WAL")
        NonQuery("PRAGMA synchronous=NORMAL")
        Try
            If fresh Then NonQuery("BEGIN")
            For Each batch In Regex.Split(IO.File.ReadAllText(script), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                Dim toks = Tokenize(batch)
                If toks.Count = 0 Then Continue For
                If Kw(toks, 0, "CREATE") AndAlso (Kw(toks, 1, "PROCEDURE") OrElse Kw(toks, 1, "PROC")) Then
                    ParseProc(toks)
                ElseIf fresh Then
                    For Each st In SplitStatements(toks)
                        ExecStatement(st, Nothing)
                    Next
                End If
            Next
            If fresh Then NonQuery("COMMIT")
        Catch ex As Exception
            conn.Close()
            If fresh Then
                For Each f In {file, file & "-wal", file & "-shm"}
                    If IO.File.Exists(f) Then IO.File.Delete(f)
                Next
            End If
            Throw New Exception("Catalog " & name & " (" & script & "): " & ex.Message, ex)
        End Try
        LoadSchema()
    End Sub

    Private Sub NonQuery(sql As String)
        Using c As New SqliteCommand(sql, conn)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub LoadSchema()
        cols.Clear()
        Dim tables As New List(Of String)
        Using c As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table'", conn), r = c.ExecuteReader()
            While r.Read() : tables.Add(r.GetString(0)) : End While
        End Using
        For Each t In tables
            Dim l As New List(Of KeyValuePair(Of String, String))
            Using c As New SqliteCommand("PRAGMA table_info([" & t & "])", conn), r = c.ExecuteReader()
                While r.Read()
                    l.Add(New KeyValuePair(Of String, String)(r.GetString(1), NormType(Convert.ToString(r.GetValue(2)))))
                End While
            End Using
            cols(t) = l
        Next
    End Sub

    ' ---------------------------------------------------------------- running batches and procedures

    Private running As SqliteCommand, runner As Object

    ''' <summary>Stops the statement the given session is running (attention).</summary>
    Public Sub Interrupt(session As Object)
        Dim c = running
        If c IsNot Nothing AndAlso runner Is session Then c.Cancel()
    End Sub

    Public Function RunBatch(sql As String, named As List(Of KeyValuePair(Of String, Object)), ByRef err As SqlFailure, session As Object) As List(Of Result)
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        If named IsNot Nothing Then
            For Each kv In named
                values(If(kv.Key.StartsWith("@"), kv.Key, "@" & kv.Key)) = kv.Value
            Next
        End If
        Dim results As New List(Of Result)
        ' This single per-catalog lock runs each session's batch in turn, whereas SQL Server runs
        ' sessions concurrently.
        SyncLock conn
            runner = session
            Try
                ' The first failing statement ends the whole batch, and later statements never
                ' run. With default settings, SQL Server ends only the failing statement for
                ' errors such as a duplicate key and goes on with the batch.
                For Each st In SplitStatements(Tokenize(sql))
                    Dim r = ExecStatement(st, values)
                    If r IsNot Nothing Then results.Add(r)
                Next
            Catch ex As Exception
                err = ToError(ex)
            End Try
        End SyncLock
        Return results
    End Function

    Public Function RunProc(name As String, ps As List(Of KeyValuePair(Of String, Object)), ByRef err As SqlFailure, session As Object) As List(Of Result)
        Dim results As New List(Of Result)
        Dim p As Proc = Nothing
        If Not procs.TryGetValue(name.Replace("[", "").Replace("]", "").Replace("dbo.", ""), p) Then
            err = New SqlFailure(2812, "Could not find stored procedure '" & name & "'.")
            Return results
        End If
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            For k = 0 To ps.Count - 1
                Dim pn = ps(k).Key
                If pn = "" Then
                    If k >= p.Params.Count Then Throw New SqlFailure(8144, "Procedure or function " & p.Name & " has too many arguments specified.")
                    pn = p.Params(k).Name
                End If
                If Not pn.StartsWith("@") Then pn = "@" & pn
                Dim decl = p.Params.FirstOrDefault(Function(d) d.Name.Equals(pn, StringComparison.OrdinalIgnoreCase))
                If decl Is Nothing Then Throw New SqlFailure(8145, pn & " is not a parameter for procedure " & p.Name & ".")
                Dim v = Coerce(decl.Type, ps(k).Value)
                Dim kind = KindOf(decl.Type)
                If TypeOf v Is String AndAlso kind < ColKind.NVarChar AndAlso (kind <> ColKind.DateTime OrElse Not Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")) Then
                    Throw New SqlFailure(8114, "Error converting data type nvarchar to " & decl.Type & ".")
                End If
                Dim len = Regex.Match(decl.Type, "char\((\d+)\)")
                If TypeOf v Is String AndAlso len.Success AndAlso CStr(v).Length > CInt(len.Groups(1).Value) Then v = CStr(v).Substring(0, CInt(len.Groups(1).Value))
                values(decl.Name) = v
            Next
            For Each d In p.Params
                If values.ContainsKey(d.Name) Then Continue For
                If Not d.HasDefault Then Throw New SqlFailure(201, "Procedure or function '" & p.Name & "' expects parameter '" & d.Name & "', which was not supplied.")
                values(d.Name) = d.DefaultValue
            Next
            SyncLock conn
                runner = session
                For Each st In p.Body
                    Dim r = ExecStatement(st, values)
                    If r IsNot Nothing Then results.Add(r)
                Next
            End SyncLock
        Catch ex As Exception
            err = ToError(ex)
        End Try
        Return results
    End Function

    Private Shared Function ToError(ex As Exception) As SqlFailure
        If TypeOf ex Is SqlFailure Then Return CType(ex, SqlFailure)
        Dim msg = ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last().Trim()
        Dim m = Regex.Match(msg, "^(?:no such column: |table \S+ has no column named )(.+)$")
        If m.Success Then Return New SqlFailure(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^no such table: (.+)$")
        If m.Success Then Return New SqlFailure(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        If msg.Contains("UNIQUE constraint failed") Then Return New SqlFailure(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & msg & ").")
        If Trace Then Console.Error.WriteLine(ex.ToString())
        ' Any other SQLite error is reported as 102, which is a syntax error number in SQL Server,
        ' whatever its cause. Non-SQLite errors are reported as 50000.
        Return New SqlFailure(If(TypeOf ex Is SqliteException, 102, 50000), msg)
    End Function

    ''' <summary>Runs one statement; Nothing for statements that only set session options.</summary>
    Private Function ExecStatement(st As List(Of Tok), values As Dictionary(Of String, Object)) As Result
        Dim first = If(st(0).K = TK.Word, st(0).V.ToUpperInvariant(), "")
        Select Case first
            ' SET and PRINT are skipped entirely: SET @x = ... assigns nothing and PRINT sends no
            ' message, unlike SQL Server.
            Case "SET", "PRINT" : Return Nothing
            ' Transaction statements do nothing here, so ROLLBACK undoes nothing and each
            ' statement commits on its own. SQL Server would open, commit or roll back a
            ' transaction.
            Case "BEGIN", "COMMIT", "ROLLBACK" : If Kw(st, 1, "TRAN") OrElse Kw(st, 1, "TRANSACTION") OrElse st.Count = 1 Then Return Nothing
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "WITH"
            ' DECLARE, EXEC, IF and any other leading keyword raise error 102 here, though SQL
            ' Server accepts them.
            Case Else : Throw New SqlFailure(102, "Incorrect syntax near '" & st(0).T & "'.")
        End Select
        Dim targets As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim sql = If(Kw(st, 1, "TABLE") AndAlso first = "CREATE", TableDdl(st), Translate(st, targets))
        If Trace Then Console.WriteLine("  sqlite: " & If(sql.Length > 300, sql.Substring(0, 300) & "...", sql))
        Using cmd As New SqliteCommand(sql, conn)
            running = cmd
            For Each pn In st.Where(Function(t) t.K = TK.Param AndAlso Not t.V.StartsWith("@@")).Select(Function(t) t.V).Distinct(StringComparer.OrdinalIgnoreCase)
                Dim v As Object = Nothing
                If values Is Nothing Then Throw New SqlFailure(137, "Must declare the scalar variable """ & pn & """.")
                If Not values.TryGetValue(pn, v) Then Throw New SqlFailure(8178, "The parameterized query expects the parameter '" & pn & "', which was not supplied.")
                Dim ty As String = Nothing
                cmd.Parameters.AddWithValue(pn.ToLowerInvariant(), If(targets.TryGetValue(pn, ty), Coerce(ty, v), Plain(v)))
            Next
            Try
                If first = "SELECT" OrElse first = "WITH" Then Return Query(cmd)
                Dim n = cmd.ExecuteNonQuery()
                If first = "CREATE" OrElse first = "DROP" OrElse first = "ALTER" Then LoadSchema()
                Return New Result With {.Count = Math.Max(n, 0), .CurCmd = If(first = "INSERT", &HC3, If(first = "DELETE", &HC4, If(first = "UPDATE", &HC5, 0)))}
            Finally
                running = Nothing
            End Try
        End Using
    End Function

    Private Function Query(cmd As SqliteCommand) As Result
        Dim res As New Result With {.Cols = New List(Of ColInfo), .CurCmd = &HC1}
        Using r = cmd.ExecuteReader()
            Dim n = r.FieldCount
            Dim decl(n - 1) As String
            For i = 0 To n - 1
                decl(i) = r.GetDataTypeName(i)
                Dim name = r.GetName(i)
                ' Only names containing '(' are blanked. SQLite names an unaliased expression by
                ' its text, so an expression such as a+b keeps that text as its column name, where
                ' SQL Server returns an empty name.
                res.Cols.Add(New ColInfo With {.Name = If(name.Contains("("), "", name)})
            Next
            While r.Read()
                Dim row(n - 1) As Object
                For i = 0 To n - 1
                    Try
                        row(i) = r.GetValue(i)
                    Catch
                        row(i) = DBNull.Value
                    End Try
                Next
                res.Rows.Add(row)
            End While
            For ci = 0 To n - 1
                Dim i = ci
                Dim k As ColKind
                If decl(i) <> "" Then
                    k = KindOf(decl(i))
                Else
                    Dim vals = res.Rows.Select(Function(rw) rw(i)).Where(Function(v) Not TypeOf v Is DBNull).ToList()
                    Dim f = vals.FirstOrDefault()
                    If TypeOf f Is Long OrElse TypeOf f Is Integer Then
                        ' Untyped integer columns are typed per result: Int when every value lies
                        ' inside the int range, otherwise BigInt. The same expression can
                        ' therefore come back as either type, whereas SQL Server fixes the type
                        ' from the expression.
                        k = If(vals.All(Function(v) Math.Abs(Convert.ToDouble(v)) < Integer.MaxValue), ColKind.Int, ColKind.BigInt)
                    ElseIf TypeOf f Is Double Then : k = ColKind.Float
                    ElseIf TypeOf f Is Decimal Then : k = ColKind.Money
                    ElseIf TypeOf f Is Boolean Then : k = ColKind.Bit
                    ElseIf TypeOf f Is Byte() Then : k = ColKind.Binary
                    Else : k = ColKind.NVarChar
                    End If
                End If
                For Each row In res.Rows
                    row(i) = ToKind(k, row(i))
                Next
                If k = ColKind.NVarChar AndAlso res.Rows.Any(Function(rw) TypeOf rw(i) Is String AndAlso CStr(rw(i)).Length > 4000) Then k = ColKind.NMax
                res.Cols(i).Kind = k
            Next
        End Using
        res.Count = res.Rows.Count
        Return res
    End Function

    ' ---------------------------------------------------------------- types and values

    ''' <summary>Declared type in lower case without spaces or the text_ prefix used for dates.</summary>
    Shared Function NormType(t As String) As String
        t = t.ToLowerInvariant().Replace(" ", "")
        Return If(t.StartsWith("text_"), t.Substring(5), t)
    End Function

    Shared Function KindOf(t As String) As ColKind
        t = NormType(t)
        Dim b = t.Split("("c)(0)
        Select Case b
            Case "int", "integer" : Return ColKind.Int
            Case "bigint" : Return ColKind.BigInt
            Case "smallint" : Return ColKind.SmallInt
            Case "tinyint" : Return ColKind.TinyInt
            Case "bit", "boolean" : Return ColKind.Bit
            Case "float", "real", "double" : Return ColKind.Float
            Case "money", "smallmoney", "decimal", "numeric" : Return ColKind.Money
            Case "datetime", "smalldatetime", "date", "datetime2" : Return ColKind.DateTime
            Case "varbinary", "binary", "image", "blob", "varbinary_max" : Return ColKind.Binary
            Case "ntext", "text", "xml" : Return ColKind.NMax
        End Select
        Return If(b.EndsWith("_max"), ColKind.NMax, ColKind.NVarChar)
    End Function

    Shared Function Iso(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Shared Function TryDate(s As String, ByRef d As DateTime) As Boolean
        s = s.Trim()
        Return DateTime.TryParseExact(s, {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyyMMdd"}, Inv, DateTimeStyles.None, d) _
            OrElse DateTime.TryParse(s, EnUs, DateTimeStyles.AllowWhiteSpaces, d) OrElse DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    ''' <summary>A value as SQLite stores it, without a known target column.</summary>
    Shared Function Plain(v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return Iso(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then Return CDbl(v)
        Return v
    End Function

    ''' <summary>A value converted to a declared SQL Server type (as SQL Server converts on store/compare).</summary>
    Shared Function Coerce(type As String, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim s = TryCast(v, String)
        Select Case KindOf(type)
            Case ColKind.Bit
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                If s Is Nothing Then Return If(Convert.ToDouble(v) <> 0, 1L, 0L)
                Select Case s.Trim().ToLowerInvariant()
                    Case "true", "1" : Return 1L
                    Case "false", "0", "" : Return 0L
                End Select
            Case ColKind.DateTime
                If TypeOf v Is DateTime Then Return Iso(CDate(v))
                Dim d As DateTime
                If s IsNot Nothing AndAlso s.Trim() = "" Then Return "1900-01-01 00:00:00.000"
                If s IsNot Nothing AndAlso TryDate(s, d) Then Return Iso(d)
            Case ColKind.Int, ColKind.BigInt, ColKind.SmallInt, ColKind.TinyInt
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                If TypeOf v Is Decimal OrElse TypeOf v Is Double Then Return CLng(Math.Truncate(Convert.ToDouble(v)))
                Dim l As Long
                If s IsNot Nothing AndAlso s.Trim() = "" Then Return 0L
                If s IsNot Nothing AndAlso Long.TryParse(s.Trim(), NumberStyles.Integer, Inv, l) Then Return l
            Case ColKind.Float, ColKind.Money
                If TypeOf v Is Boolean Then Return If(CBool(v), 1.0, 0.0)
                Dim x As Double
                If s IsNot Nothing AndAlso Double.TryParse(s.Trim(), NumberStyles.Float, Inv, x) Then Return x
            Case ColKind.NVarChar, ColKind.NMax
                If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                If TypeOf v Is DateTime Then Return Iso(CDate(v))
                If s Is Nothing AndAlso Not TypeOf v Is Byte() Then Return Convert.ToString(v, Inv)
        End Select
        Return Plain(v)
    End Function

    ''' <summary>A stored value as the result column's type; unreadable values become NULL.</summary>
    Private Shared Function ToKind(k As ColKind, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case k
                Case ColKind.DateTime
                    If TypeOf v Is DateTime Then Return v
                    Dim d As DateTime
                    Return If(TryDate(Convert.ToString(v, Inv), d), CObj(d), DBNull.Value)
                Case ColKind.NVarChar, ColKind.NMax
                    Return If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Convert.ToString(v, Inv))
                Case ColKind.Binary
                    Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
                Case ColKind.Float : Return Convert.ToDouble(v, Inv)
                Case ColKind.Money : Return Convert.ToDecimal(v, Inv)
                Case Else
                    If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                    If Not TypeOf v Is String Then Return Convert.ToInt64(v, Inv)
                    Dim c = Coerce(If(k = ColKind.Bit, "bit", "bigint"), v)
                    Return If(TypeOf c Is Long, c, DBNull.Value)
            End Select
        Catch
            Return DBNull.Value
        End Try
    End Function

    ' ---------------------------------------------------------------- T-SQL tokens and translation

    Shared Function Kw(l As List(Of Tok), i As Integer, word As String) As Boolean
        Return i < l.Count AndAlso l(i).K = TK.Word AndAlso String.Equals(l(i).V, word, StringComparison.OrdinalIgnoreCase)
    End Function

    Shared Function IsName(t As Tok) As Boolean
        Return t.K = TK.Word OrElse t.K = TK.Quoted
    End Function

    ''' <summary>Tokens without whitespace and comments; N'..' becomes '..'.</summary>
    Shared Function Tokenize(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New SqlFailure(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue Do
                        i += 1 : Exit Do
                    End If
                    sb.Append(sql(i)) : i += 1
                Loop
                Dim v = sb.ToString()
                l.Add(New Tok(TK.Str, "'" & v.Replace("'", "''") & "'", v))
            ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                Dim close = If(c = "["c, "]"c, c)
                Dim e = sql.IndexOf(close, i + 1)
                If e < 0 Then Throw New SqlFailure(105, "Unclosed quotation mark.")
                Dim v = sql.Substring(i + 1, e - i - 1)
                l.Add(New Tok(TK.Quoted, "[" & v & "]", v))
                i = e + 1
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim s = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                Dim w = sql.Substring(s, i - s)
                l.Add(New Tok(If(c = "@"c, TK.Param, TK.Word), w, w))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                l.Add(New Tok(TK.Num, sql.Substring(s, i - s), sql.Substring(s, i - s)))
            ElseIf c = ";"c Then
                l.Add(New Tok(TK.Semi, ";", ";")) : i += 1
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" Then
                    l.Add(New Tok(TK.Op, two, two)) : i += 2
                Else
                    l.Add(New Tok(TK.Op, c, c)) : i += 1
                End If
            End If
        End While
        Return l
    End Function

    ''' <summary>Statements split at ';' and, outside parentheses, where INSERT/UPDATE/DELETE/CREATE/... begins a new one.</summary>
    Shared Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim all As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For Each t In toks
            If t.T = "(" Then depth += 1
            If t.T = ")" Then depth -= 1
            Dim starts = depth = 0 AndAlso cur.Count > 0 AndAlso t.K = TK.Word AndAlso
                         {"INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER"}.Contains(t.V.ToUpperInvariant())
            If t.K = TK.Semi OrElse starts Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of Tok)
                If t.K = TK.Semi Then Continue For
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    Private Function ColType(tables As List(Of String), t As Tok) As String
        If Not IsName(t) Then Return Nothing
        For Each tb In tables
            Dim l As List(Of KeyValuePair(Of String, String)) = Nothing
            If cols.TryGetValue(tb, l) Then
                For Each kv In l
                    If kv.Key.Equals(t.V, StringComparison.OrdinalIgnoreCase) Then Return kv.Value
                Next
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Sets a literal to the stored form of a column's type, or notes the type for a parameter.</summary>
    Private Shared Sub Target(t As Tok, type As String, targets As Dictionary(Of String, String))
        If type Is Nothing Then Return
        If t.K = TK.Param AndAlso Not targets.ContainsKey(t.V) Then targets(t.V) = type
        If t.K = TK.Str Then
            Dim v = Coerce(type, t.V)
            t.T = If(TypeOf v Is String, "'" & CStr(v).Replace("'", "''") & "'", Convert.ToString(v, Inv))
        End If
    End Sub

    Private Function Translate(st As List(Of Tok), targets As Dictionary(Of String, String)) As String
        Dim tables As New List(Of String)
        For i = 0 To st.Count - 2
            If st(i).K = TK.Word AndAlso {"FROM", "INTO", "UPDATE", "JOIN", "TABLE"}.Contains(st(i).V.ToUpperInvariant()) Then
                Dim j = i + 1
                If j + 2 < st.Count AndAlso st(j + 1).T = "." Then j += 2
                If IsName(st(j)) Then tables.Add(st(j).V)
            End If
        Next
        ' INSERT INTO t (c1, ...) VALUES (v1, ...): each plain value takes its column's type
        If Kw(st, 0, "INSERT") AndAlso tables.Count > 0 Then
            Dim i = st.FindIndex(Function(t) t.K = TK.Word AndAlso t.V.Equals("INTO", StringComparison.OrdinalIgnoreCase)) + 2
            If i + 1 < st.Count AndAlso st(i).T = "." Then i += 2
            Dim v = st.FindIndex(Function(t) t.K = TK.Word AndAlso t.V.Equals("VALUES", StringComparison.OrdinalIgnoreCase))
            Dim names As New List(Of Tok)
            If i > 1 AndAlso i < st.Count AndAlso st(i).T = "(" Then
                For k = i + 1 To st.Count - 1
                    If st(k).T = ")" Then Exit For
                    If IsName(st(k)) Then names.Add(st(k))
                Next
            ElseIf cols.ContainsKey(tables(0)) Then
                names = cols(tables(0)).Select(Function(kv) New Tok(TK.Word, kv.Key, kv.Key)).ToList()
            End If
            Dim sel = st.FindIndex(Function(t) t.K = TK.Word AndAlso t.V.Equals("SELECT", StringComparison.OrdinalIgnoreCase))
            If v < 0 AndAlso sel > 0 Then v = sel - 1 ' INSERT INTO t (...) SELECT a, b FROM ...: the same by position
            If v >= 0 AndAlso v + 1 < st.Count AndAlso (st(v + 1).T = "(" OrElse v + 1 = sel) Then
                Dim depth = 0, idx = 0, start = v + 2
                For k = v + 2 To st.Count - 1
                    If st(k).T = "(" Then depth += 1
                    Dim ends = depth = 0 AndAlso (st(k).T = "," OrElse st(k).T = ")" OrElse Kw(st, k, "FROM") OrElse k = st.Count - 1)
                    If ends Then
                        Dim n = If(k = st.Count - 1 AndAlso st(k).T <> ")" AndAlso st(k).T <> ",", k + 1, k)
                        If n - start = 1 AndAlso idx < names.Count Then Target(st(start), ColType(tables, names(idx)), targets)
                        idx += 1 : start = k + 1
                        If st(k).T <> "," Then Exit For
                    ElseIf st(k).T = ")" Then
                        depth -= 1
                    End If
                Next
            End If
        End If
        ' column <op> value and value <op> column
        For i = 1 To st.Count - 2
            If st(i).K = TK.Op AndAlso {"=", "<>", "!=", "<", ">", "<=", ">="}.Contains(st(i).T) Then
                If st(i + 1).K = TK.Str OrElse st(i + 1).K = TK.Param Then Target(st(i + 1), ColType(tables, st(i - 1)), targets)
                If st(i - 1).K = TK.Str OrElse st(i - 1).K = TK.Param Then Target(st(i - 1), ColType(tables, st(i + 1)), targets)
            End If
        Next
        ' T-SQL forms to SQLite
        Dim out As New List(Of String)
        Dim limit As String = Nothing
        Dim p = 0
        While p < st.Count
            Dim t = st(p)
            Dim nextIs = Function(s As String) p + 1 < st.Count AndAlso st(p + 1).T = s
            If IsName(t) AndAlso t.V.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso nextIs(".") Then
                p += 2 : Continue While
            End If
            If t.K = TK.Word Then
                Select Case t.V.ToUpperInvariant()
                    Case "TOP"
                        If p > 0 AndAlso (Kw(st, p - 1, "SELECT") OrElse Kw(st, p - 1, "DISTINCT")) Then
                            ' The limit is appended once, at the end of the whole statement. A TOP
                            ' inside a subquery therefore limits the outer result, and when
                            ' several TOPs appear the last one wins.
                            If nextIs("(") Then limit = st(p + 2).T : p += 4 Else limit = st(p + 1).T : p += 2
                            Continue While
                        End If
                    ' SQLite's length counts trailing spaces, which SQL Server's LEN ignores, so
                    ' 'ab  ' gives 4 here and 2 there.
                    Case "LEN" : If nextIs("(") Then out.Add("length") : p += 1 : Continue While
                    Case "ISNULL" : If nextIs("(") Then out.Add("ifnull") : p += 1 : Continue While
                    ' last_insert_rowid reads the row last inserted on the catalog's one shared
                    ' connection, by any session. SCOPE_IDENTITY in SQL Server is limited to the
                    ' current session and scope.
                    Case "SCOPE_IDENTITY" : out.Add("last_insert_rowid") : p += 1 : Continue While
                    Case "GETDATE"
                        out.Add("strftime('%Y-%m-%d %H:%M:%f','now','localtime')") : p += 3 : Continue While
                End Select
            ElseIf t.K = TK.Param Then
                If t.V.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then out.Add("last_insert_rowid()") : p += 1 : Continue While
                ' System values such as @@ROWCOUNT or @@ERROR are refused with error 102 here;
                ' only @@IDENTITY is mapped.
                If t.V.StartsWith("@@") Then Throw New SqlFailure(102, "The stand-in does not know " & t.V & ".")
                out.Add(t.V.ToLowerInvariant()) : p += 1 : Continue While
            End If
            out.Add(t.T)
            p += 1
        End While
        If limit IsNot Nothing Then out.Add("LIMIT " & limit)
        Return String.Join(" ", out)
    End Function

    ''' <summary>CREATE TABLE in T-SQL to SQLite: IDENTITY keys become INTEGER PRIMARY KEY AUTOINCREMENT,
    ''' dates are declared text_datetime (stored as ISO text), (max) becomes _max.</summary>
    Private Function TableDdl(st As List(Of Tok)) As String
        Dim out As New List(Of String)
        Dim depth = 0, expectName = False, expectType = False, typeAt = -1, identity = False
        Dim p = 0
        While p < st.Count
            Dim t = st(p)
            If IsName(t) AndAlso t.V.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso p + 1 < st.Count AndAlso st(p + 1).T = "." Then p += 2 : Continue While
            If t.T = "(" Then depth += 1
            If t.T = ")" Then depth -= 1
            If depth = 1 AndAlso (t.T = "(" OrElse t.T = ",") Then
                expectName = True : out.Add(t.T) : p += 1 : Continue While
            End If
            If expectName Then
                expectName = False : expectType = True
            ElseIf expectType Then
                expectType = False : typeAt = out.Count
                Dim w = t.V.ToLowerInvariant()
                If {"datetime", "smalldatetime", "date", "datetime2"}.Contains(w) Then out.Add("text_" & w) : p += 1 : Continue While
                If p + 3 < st.Count AndAlso st(p + 1).T = "(" AndAlso Kw(st, p + 2, "max") Then out.Add(w & "_max") : p += 4 : Continue While
            ElseIf Kw(st, p, "IDENTITY") Then
                out(typeAt) = "INTEGER" : identity = True
                ' The seed and increment in IDENTITY(seed, step) are skipped, so new keys start at
                ' 1 and rise by 1 whatever the table declares.
                If p + 1 < st.Count AndAlso st(p + 1).T = "(" Then p = st.FindIndex(p, Function(x) x.T = ")")
                p += 1 : Continue While
            ElseIf Kw(st, p, "KEY") AndAlso identity Then
                out.Add("KEY AUTOINCREMENT") : identity = False : p += 1 : Continue While
            End If
            out.Add(t.T)
            p += 1
        End While
        Return String.Join(" ", out)
    End Function

    ''' <summary>CREATE PROCEDURE name @p type [= default] [OUTPUT], ... AS [BEGIN] statements [END]</summary>
    Private Sub ParseProc(toks As List(Of Tok))
        Dim p = 2
        If p + 2 < toks.Count AndAlso toks(p + 1).T = "." Then p += 2
        Dim pr As New Proc With {.Name = toks(p).V}
        p += 1
        If toks(p).T = "(" Then p += 1
        While toks(p).K = TK.Param
            Dim pp As New ProcParam With {.Name = toks(p).V, .Type = toks(p + 1).V}
            p += 2
            If toks(p).T = "(" Then
                Dim e = toks.FindIndex(p, Function(x) x.T = ")")
                pp.Type &= String.Concat(toks.Skip(p).Take(e - p + 1).Select(Function(x) x.T))
                p = e + 1
            End If
            pp.Type = NormType(pp.Type)
            If toks(p).T = "=" Then
                pp.HasDefault = True
                Dim neg = toks(p + 1).T = "-"
                If neg Then p += 1
                Dim d = toks(p + 1)
                pp.DefaultValue = If(Kw(toks, p + 1, "NULL"), DBNull.Value, Coerce(pp.Type, If(neg, "-", "") & d.V))
                p += 2
            End If
            ' OUTPUT is accepted, but no parameter value is ever sent back to the caller, unlike
            ' SQL Server's output parameters.
            If Kw(toks, p, "OUTPUT") OrElse Kw(toks, p, "OUT") Then p += 1
            pr.Params.Add(pp)
            If toks(p).T = "," Then p += 1
        End While
        If toks(p).T = ")" Then p += 1
        If Not Kw(toks, p, "AS") Then Throw New Exception("CREATE PROCEDURE " & pr.Name & ": AS expected near " & toks(p).T)
        Dim body = toks.Skip(p + 1).ToList()
        If Kw(body, 0, "BEGIN") AndAlso Kw(body, body.Count - 1, "END") Then body = body.Skip(1).Take(body.Count - 2).ToList()
        pr.Body = SplitStatements(body)
        procs(pr.Name) = pr
    End Sub
End Class
