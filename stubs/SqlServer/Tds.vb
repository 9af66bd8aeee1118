' SQL Server stand-in (not SQL Server): a small TDS 7.4 server on 127.0.0.1 for the SqlClient of Mono.
' It takes a SQL login, picks the catalog named by Initial Catalog, and runs SQL batches, sp_executesql
' and stored procedures against one SQLite file per catalog (Mono.Data.Sqlite), see Engine.vb.
' Start: mono SqlServer.exe PORT DATAFOLDER CATALOG=SCRIPT.sql [CATALOG=SCRIPT.sql ...]
' A catalog's SQLite file (DATAFOLDER/CATALOG.db) is created from its T-SQL script when it is missing.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Collections

''' <summary>
''' Accepts TDS connections on the loopback address and gives each client a Session on its own
''' background thread. Each Session answers pre-login, login, SQL batch, RPC, attention and
''' transaction-manager messages. It runs their text against the Catalog chosen at login and writes
''' the result tokens back. Buf builds the little-endian token bytes, Reader parses RPC parameters,
''' and Flush cuts each response into packets no larger than the size negotiated at login.
''' </summary>
Module Program
    Public Const LoginUser As String = "ixsavex"
    Public Const LoginPassword As String = "ixsavex"
    Public ReadOnly Catalogs As New Dictionary(Of String, Catalog)(StringComparer.OrdinalIgnoreCase)
    Public FirstCatalog As String
    Public Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "1"

    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe PORT DATAFOLDER CATALOG=SCRIPT.sql [...]")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        Directory.CreateDirectory(args(1))
        For Each a In args.Skip(2)
            Dim k = a.IndexOf("="c)
            Dim name = a.Substring(0, k)
            Catalogs(name) = New Catalog(name, Path.Combine(args(1), name & ".db"), a.Substring(k + 1))
            If FirstCatalog Is Nothing Then FirstCatalog = name
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & port & " (catalogs: " & String.Join(", ", Catalogs.Keys) & ")")
        Do
            Dim s As New Session(listener.AcceptTcpClient())
            Dim t As New Thread(AddressOf s.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Function
End Module

''' <summary>Little-endian byte builder for tokens.</summary>
Class Buf
    Public ReadOnly M As New MemoryStream
    Sub B(x As Integer)
        M.WriteByte(CByte(x And &HFF))
    End Sub
    Sub Raw(b As Byte())
        M.Write(b, 0, b.Length)
    End Sub
    Sub U16(x As Integer)
        Raw(BitConverter.GetBytes(CUShort(x And &HFFFF)))
    End Sub
    Sub I32(x As Integer)
        Raw(BitConverter.GetBytes(x))
    End Sub
    Sub I64(x As Long)
        Raw(BitConverter.GetBytes(x))
    End Sub
    Sub BVar(s As String)
        B(s.Length) : Raw(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVar(s As String)
        U16(s.Length) : Raw(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub Lenned(token As Integer, body As Buf)
        B(token) : U16(CInt(body.M.Length)) : Raw(body.M.ToArray())
    End Sub
End Class

''' <summary>One client connection: TDS packets in, token streams out.</summary>
Class Session
    Private ReadOnly client As TcpClient
    Private ReadOnly ns As NetworkStream
    Private db As Catalog
    Private packetSize As Integer = 4096
    Private outp As New Buf
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub New(c As TcpClient)
        client = c : ns = c.GetStream()
        c.NoDelay = True
    End Sub

    Sub Run()
        ' Messages are read on their own thread, so that an attention (cancel) that arrives while a
        ' request runs can interrupt it; its DONE(ATTN) follows the request's response.
        Dim queue As New Concurrent.BlockingCollection(Of KeyValuePair(Of Integer, Byte()))
        Dim readerThread As New Thread(
            Sub()
                Try
                    Do
                        Dim type As Integer
                        Dim msg = ReadMessage(type)
                        If msg Is Nothing Then Exit Do
                        If type = 6 AndAlso db IsNot Nothing Then db.Interrupt(Me)
                        queue.Add(New KeyValuePair(Of Integer, Byte())(type, msg))
                    Loop
                Catch ex As Exception
                End Try
                queue.CompleteAdding()
            End Sub)
        readerThread.IsBackground = True
        readerThread.Start()
        Try
            For Each item In queue.GetConsumingEnumerable()
                Dim type = item.Key, msg = item.Value
                If Trace Then Console.WriteLine("<- type " & type & ", " & msg.Length & " bytes")
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(msg) Then Exit For
                    Case 1 : Batch(msg)
                    Case 3 : Rpc(msg)
                    Case 6 : Done(&HFD, &H20, 0, 0)
                    Case 14 : Done(&HFD, 0, 0, 0) ' transaction manager request: autocommit only
                    Case Else : Failure(&HFD, 50000, "Unsupported TDS message type " & type)
                End Select
                Flush()
            Next
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to end-of-message; Nothing at end of stream.</summary>
    Private Function ReadMessage(ByRef type As Integer) As Byte()
        Dim all As New MemoryStream
        Dim h(7) As Byte
        Do
            If Not ReadFull(h, 8) Then Return Nothing
            type = h(0)
            Dim len = h(2) * 256 + h(3) - 8
            Dim body(len - 1) As Byte
            If len > 0 AndAlso Not ReadFull(body, len) Then Return Nothing
            all.Write(body, 0, len)
            If (h(1) And 2) <> 0 Then Return ReadMessage(type) ' the client asked to ignore this message
            If (h(1) And 1) <> 0 Then Return all.ToArray()
        Loop
    End Function

    Private Function ReadFull(b As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim k = ns.Read(b, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function

    Private Sub Flush()
        Dim data = outp.M.ToArray()
        If data.Length = 0 Then Return
        If Trace Then Console.WriteLine("-> " & BitConverter.ToString(data, 0, Math.Min(data.Length, 600)))
        outp = New Buf
        Dim pos = 0, id = 1
        Dim max = packetSize - 8
        Dim all As New MemoryStream
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(6) = CByte(id And 255)
            Array.Copy(data, pos, p, 8, n)
            all.Write(p, 0, p.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        ns.Write(all.GetBuffer(), 0, CInt(all.Length))
    End Sub

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, MARS (off)
        Dim data As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens = {0, 1, 2, 4}
        Dim off = tokens.Length * 5 + 1
        For i = 0 To tokens.Length - 1
            outp.B(tokens(i)) : outp.B(off >> 8) : outp.B(off) : outp.B(0) : outp.B(data(i).Length)
            off += data(i).Length
        Next
        outp.B(&HFF)
        For Each d In data : outp.Raw(d) : Next
    End Sub

    Private Function Login(m As Byte()) As Boolean
        Dim field = Function(at As Integer) Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, at), BitConverter.ToUInt16(m, at + 2) * 2)
        Dim user = field(40)
        Dim pw = New Byte(BitConverter.ToUInt16(m, 46) * 2 - 1) {}
        Array.Copy(m, BitConverter.ToUInt16(m, 44), pw, 0, pw.Length)
        For i = 0 To pw.Length - 1
            Dim b = pw(i) Xor &HA5
            pw(i) = CByte(((b << 4) And &HF0) Or ((b >> 4) And &HF))
        Next
        Dim dbName = field(68)
        ' An empty Initial Catalog selects the first catalog named on the command line, whereas
        ' SQL Server opens the login's default database.
        If dbName = "" Then dbName = FirstCatalog
        ' Only the one fixed user name and password are accepted here, whereas SQL Server checks
        ' the name and password against its own logins.
        If Not String.Equals(user, LoginUser, StringComparison.OrdinalIgnoreCase) OrElse Encoding.Unicode.GetString(pw) <> LoginPassword Then
            Failure(&HFD, 18456, "Login failed for user '" & user & "'.", 14)
            Flush() : Return False
        End If
        If Not Catalogs.TryGetValue(dbName, db) Then
            Failure(&HFD, 4060, "Cannot open database """ & dbName & """ requested by the login. The login failed.", 11)
            Flush() : Return False
        End If
        Dim size = BitConverter.ToInt32(m, 8)
        Dim e As New Buf : e.B(1) : e.BVar(db.Name) : e.BVar("master") : outp.Lenned(&HE3, e)
        ' Every login reports the same fixed collation, which is also sent for every string column
        ' whatever the catalog, whereas SQL Server reports the database's own collation.
        e = New Buf : e.B(7) : e.B(5) : e.Raw(Collation) : e.B(0) : outp.Lenned(&HE3, e)
        e = New Buf : e.B(4) : e.BVar(size.ToString()) : e.BVar("4096") : outp.Lenned(&HE3, e)
        Dim a As New Buf
        a.B(1) : a.Raw(New Byte() {&H74, 0, 0, 4}) : a.BVar("SQL Server stand-in") : a.Raw(New Byte() {15, 0, 7, &HD0})
        outp.Lenned(&HAD, a)
        Done(&HFD, 0, 0, 0)
        Flush()
        packetSize = Math.Max(512, Math.Min(size, 32767))
        Return True
    End Function

    Private Sub Batch(m As Byte())
        Dim hdr = BitConverter.ToInt32(m, 0)
        Dim sql = Encoding.Unicode.GetString(m, hdr, m.Length - hdr)
        If Trace Then Console.WriteLine("batch: " & sql)
        Dim err As SqlFailure = Nothing
        Dim results = db.RunBatch(sql, Nothing, err, Me)
        WriteResults(results, &HFD, err Is Nothing)
        If err IsNot Nothing Then Failure(&HFD, err.Number, err.Message)
    End Sub

    Private Sub Rpc(m As Byte())
        Dim r As New Reader(m)
        r.Pos = BitConverter.ToInt32(m, 0)
        Do
            Dim nameLen = r.U16()
            Dim name As String
            If nameLen = &HFFFF Then
                Dim id = r.U16()
                ' Only procedure ID 10 is mapped here, to sp_executesql. SQL Server also runs the
                ' procedures behind the other IDs, such as sp_prepare or sp_cursoropen, but here
                ' those IDs become the name "#" plus the number and go to RunProc.
                name = If(id = 10, "sp_executesql", "#" & id)
            Else
                name = r.Str(nameLen)
            End If
            r.U16() ' option flags
            Dim ps As New List(Of KeyValuePair(Of String, Object))
            While r.Pos < m.Length AndAlso m(r.Pos) <> &HFF AndAlso m(r.Pos) <> &H80
                Dim pName = r.Str(r.U8())
                Dim status = r.U8()
                Dim v = r.TypedValue()
                If (status And 2) = 0 Then ps.Add(New KeyValuePair(Of String, Object)(pName, v))
            End While
            If Trace Then Console.WriteLine("rpc " & name & ": " & String.Join(", ", ps.Select(Function(p) p.Key & "=" & Convert.ToString(p.Value))))
            Dim err As SqlFailure = Nothing
            Dim results As List(Of Result)
            If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim named = ps.Skip(2).ToList()
                results = db.RunBatch(Convert.ToString(ps(0).Value), named, err, Me)
            ElseIf name.Equals("sp_reset_connection", StringComparison.OrdinalIgnoreCase) Then
                ' sp_reset_connection only returns an empty result here, whereas SQL Server resets
                ' the session's state.
                results = New List(Of Result)
            Else
                results = db.RunProc(name, ps, err, Me)
            End If
            WriteResults(results, &HFF, False)
            If err IsNot Nothing Then ErrorToken(err.Number, err.Message)
            ' The return status is always 0, or -6 after an error, and no RETURNVALUE tokens are
            ' sent, so output parameters never come back. SQL Server sends the procedure's own
            ' RETURN value and a value for each output parameter.
            outp.B(&H79) : outp.I32(If(err Is Nothing, 0, -6))
            Dim more = r.Pos < m.Length
            Done(&HFE, If(more, 1, 0) Or If(err Is Nothing, 0, 2), 0, 0)
            If Not more Then Exit Do
            r.U8() ' batch separator
        Loop
    End Sub

    ''' <summary>Writes an ERROR token and the DONE that ends the request (token &amp;HFD) or statement.</summary>
    Private Sub Failure(doneToken As Integer, number As Integer, message As String, Optional cls As Integer = 16)
        ErrorToken(number, message, cls)
        Done(doneToken, 2, 0, 0)
    End Sub

    Private Sub ErrorToken(number As Integer, message As String, Optional cls As Integer = 16)
        If Trace Then Console.WriteLine("error " & number & ": " & message)
        Dim e As New Buf
        e.I32(number) : e.B(1) : e.B(cls) : e.UsVar(message) : e.BVar("SQLSTANDIN") : e.BVar("") : e.I32(1)
        outp.Lenned(&HAA, e)
    End Sub

    Private Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        outp.B(token) : outp.U16(status) : outp.U16(curCmd) : outp.I64(count)
    End Sub

    ''' <summary>COLMETADATA/ROW/DONE for each statement's result.</summary>
    Private Sub WriteResults(results As List(Of Result), doneToken As Integer, lastIsFinal As Boolean)
        For i = 0 To results.Count - 1
            Dim res = results(i)
            If res.Cols IsNot Nothing Then
                outp.B(&H81) : outp.U16(res.Cols.Count)
                For Each c In res.Cols
                    outp.I32(0) : outp.U16(1)
                    Select Case c.Kind
                        Case ColKind.Int : outp.B(&H26) : outp.B(4)
                        Case ColKind.BigInt : outp.B(&H26) : outp.B(8)
                        Case ColKind.SmallInt : outp.B(&H26) : outp.B(2)
                        Case ColKind.TinyInt : outp.B(&H26) : outp.B(1)
                        Case ColKind.Bit : outp.B(&H68) : outp.B(1)
                        Case ColKind.Float : outp.B(&H6D) : outp.B(8)
                        Case ColKind.Money : outp.B(&H6E) : outp.B(8)
                        Case ColKind.DateTime : outp.B(&H6F) : outp.B(8)
                        Case ColKind.NVarChar : outp.B(&HE7) : outp.U16(8000) : outp.Raw(Collation)
                        Case ColKind.NMax : outp.B(&HE7) : outp.U16(&HFFFF) : outp.Raw(Collation)
                        Case ColKind.Binary : outp.B(&HA5) : outp.U16(&HFFFF)
                    End Select
                    outp.BVar(c.Name)
                Next
                For Each row In res.Rows
                    outp.B(&HD1)
                    For j = 0 To res.Cols.Count - 1
                        WriteValue(res.Cols(j).Kind, row(j))
                    Next
                Next
            End If
            Dim final = lastIsFinal AndAlso i = results.Count - 1
            Done(doneToken, If(final, 0, 1) Or &H10, res.CurCmd, res.Count)
        Next
        If results.Count = 0 AndAlso lastIsFinal Then Done(doneToken, 0, 0, 0)
    End Sub

    Private Sub WriteValue(kind As ColKind, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case kind
            Case ColKind.Int, ColKind.BigInt, ColKind.SmallInt, ColKind.TinyInt
                If isNull Then outp.B(0) : Return
                Dim l = Convert.ToInt64(v)
                Select Case kind
                    Case ColKind.Int : outp.B(4) : outp.I32(CInt(l))
                    Case ColKind.BigInt : outp.B(8) : outp.I64(l)
                    Case ColKind.SmallInt : outp.B(2) : outp.U16(CInt(l))
                    Case Else : outp.B(1) : outp.B(CInt(l))
                End Select
            Case ColKind.Bit
                If isNull Then outp.B(0) Else outp.B(1) : outp.B(If(Convert.ToInt64(v) <> 0, 1, 0))
            Case ColKind.Float
                If isNull Then outp.B(0) Else outp.B(8) : outp.Raw(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case ColKind.Money
                If isNull Then outp.B(0) : Return
                Dim l = CLng(Math.Round(Convert.ToDecimal(v) * 10000D))
                outp.B(8) : outp.I32(CInt(l >> 32)) : outp.Raw(BitConverter.GetBytes(CUInt(l And &HFFFFFFFFL)))
            Case ColKind.DateTime
                If isNull Then outp.B(0) : Return
                Dim d = CDate(v)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CUInt(Math.Min(25919999.0, Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                outp.B(8) : outp.I32(days) : outp.Raw(BitConverter.GetBytes(ticks))
            Case ColKind.NVarChar
                If isNull Then outp.U16(&HFFFF) : Return
                Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v))
                outp.U16(b.Length) : outp.Raw(b)
            Case ColKind.NMax, ColKind.Binary
                If isNull Then outp.I64(-1) : Return
                Dim b = If(kind = ColKind.Binary, CType(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v)))
                outp.I64(b.Length)
                If b.Length > 0 Then outp.I32(b.Length) : outp.Raw(b)
                outp.I32(0)
        End Select
    End Sub
End Class

''' <summary>Reads RPC parameter values (TYPE_INFO + value) as the client sends them.</summary>
Class Reader
    Private ReadOnly m As Byte()
    Public Pos As Integer
    Sub New(b As Byte())
        m = b
    End Sub
    Function U8() As Integer
        Pos += 1 : Return m(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(m, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(m, Pos - 4)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(m, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function

    Function TypedValue() As Object
        Dim t = U8()
        Select Case t
            Case &H30, &H32, &H34, &H38, &H7F, &H3A, &H3B, &H3C, &H3D, &H3E, &H7A ' fixed-length types
                Dim n = If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H38 OrElse t = &H3A OrElse t = &H3B OrElse t = &H7A, 4, 8)))
                Return Decode(t, Bytes(n), 0, 0)
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F ' GUID, INTN, BITN, FLTN, MONEYN, DATETIMN
                U8()
                Dim n = U8()
                Return If(n = 0, DBNull.Value, Decode(t, Bytes(n), 0, 0))
            Case &H6A, &H6C, &H37, &H3F ' DECIMALN / NUMERICN
                U8() : Dim prec = U8() : Dim scale = U8()
                Dim n = U8()
                Return If(n = 0, DBNull.Value, Decode(&H6A, Bytes(n), prec, scale))
            Case &H28, &H29, &H2A, &H2B ' DATE, TIME, DATETIME2, DATETIMEOFFSET
                Dim scale = If(t = &H28, 0, U8())
                Dim n = U8()
                Return If(n = 0, DBNull.Value, Decode(t, Bytes(n), 0, scale))
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF ' USHORTLEN binary/char types
                Dim max = U16()
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then Bytes(5)
                Dim data As Byte()
                If max = &HFFFF Then
                    Dim total = BitConverter.ToInt64(m, Pos) : Pos += 8
                    If total = -1 Then Return DBNull.Value
                    Dim ms As New MemoryStream
                    Do
                        Dim c = I32()
                        If c = 0 Then Exit Do
                        ms.Write(m, Pos, c) : Pos += c
                    Loop
                    data = ms.ToArray()
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return DBNull.Value
                    data = Bytes(n)
                End If
                Return Decode(t, data, 0, 0)
            Case &H22, &H23, &H63 ' IMAGE, TEXT, NTEXT
                I32()
                If t <> &H22 Then Bytes(5)
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Return Decode(If(t = &H22, &HA5, If(t = &H23, &HA7, &HE7)), Bytes(n), 0, 0)
            Case &H1F
                Return DBNull.Value
        End Select
        Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
    End Function

    Private Shared Function Decode(t As Integer, b As Byte(), prec As Integer, scale As Integer) As Object
        Select Case t
            Case &H24 : Return New Guid(b).ToString()
            Case &H26, &H30, &H34, &H38, &H7F
                Select Case b.Length
                    Case 1 : Return CInt(b(0))
                    Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H68, &H32 : Return b(0) <> 0
            Case &H6D, &H3B, &H3E : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H6E, &H3C, &H7A
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H6F, &H3A, &H3D
                If b.Length = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
            Case &H6A
                Dim v As Decimal = 0
                For i = b.Length - 1 To 1 Step -1
                    v = v * 256D + b(i)
                Next
                For i = 1 To scale : v /= 10D : Next
                Return If(b(0) = 0, -v, v)
            Case &H28, &H2A, &H2B
                Dim tlen = b.Length - If(t = &H28, 3, If(t = &H2B, 5, 3))
                Dim days = b(tlen) Or (CInt(b(tlen + 1)) << 8) Or (CInt(b(tlen + 2)) << 16)
                Dim d = New DateTime(1, 1, 1).AddDays(days)
                If t <> &H28 Then
                    Dim units As Long = 0
                    For i = tlen - 1 To 0 Step -1 : units = units * 256 + b(i) : Next
                    For i = scale To 6 : units *= 10 : Next
                    d = d.AddTicks(units)
                End If
                Return d
            Case &H29
                Dim units As Long = 0
                For i = b.Length - 1 To 0 Step -1 : units = units * 256 + b(i) : Next
                For i = scale To 6 : units *= 10 : Next
                Return New TimeSpan(units).ToString()
            Case &HA5, &HAD : Return b
            Case &HA7, &HAF : Return Encoding.GetEncoding(1252).GetString(b)
            Case Else : Return Encoding.Unicode.GetString(b)
        End Select
    End Function
End Class
