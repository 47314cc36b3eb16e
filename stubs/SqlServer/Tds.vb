' Stands in for Microsoft SQL Server: the TDS side (MS-TDS, version 7.2 to 7.4). One TdsSession
' serves one client connection: PRELOGIN (no encryption), LOGIN7, SQL batches, RPC
' sp_executesql with typed parameters, transaction manager requests, attention and the
' connection reset flag of pooled connections. Answers are token streams: COLMETADATA, ROW,
' DONE/DONEINPROC/DONEPROC, RETURNSTATUS, ENVCHANGE, LOGINACK and ERROR.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>Reads little-endian values from a request payload.</summary>
Friend Class PayloadReader
    Private ReadOnly data As Byte()
    Public Pos As Integer

    Sub New(bytes As Byte())
        data = bytes
    End Sub

    ReadOnly Property Remaining As Integer
        Get
            Return data.Length - Pos
        End Get
    End Property

    Function Peek() As Byte
        Return data(Pos)
    End Function

    Function Bytes(n As Integer) As Byte()
        If n > Remaining Then Throw New InvalidDataException("request is shorter than its contents")
        Dim b(n - 1) As Byte
        Array.Copy(data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Function U8() As Byte
        Return Bytes(1)(0)
    End Function

    Function U16() As Integer
        Return BitConverter.ToUInt16(Bytes(2), 0)
    End Function

    Function I32() As Integer
        Return BitConverter.ToInt32(Bytes(4), 0)
    End Function

    Function U32() As UInteger
        Return BitConverter.ToUInt32(Bytes(4), 0)
    End Function

    Function I64() As Long
        Return BitConverter.ToInt64(Bytes(8), 0)
    End Function

    Function Ucs(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function

    ''' <summary>Skips the ALL_HEADERS block that starts batches, RPCs and transaction requests.</summary>
    Sub SkipAllHeaders()
        If Remaining < 4 Then Return
        Dim total = BitConverter.ToInt32(data, Pos)
        If total >= 4 AndAlso total <= Remaining Then Pos += total
    End Sub

    ''' <summary>A PLP value (MAX types): Nothing for NULL.</summary>
    Function Plp() As Byte()
        If I64() = -1 Then Return Nothing   ' PLP_NULL; -2 is an unknown length, chunks follow as usual
        Dim ms As New MemoryStream
        Do
            Dim n = CInt(U32())
            If n = 0 Then Exit Do
            ms.Write(Bytes(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function
End Class

''' <summary>Builds a response token stream.</summary>
Friend Class TokenWriter
    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, ignore case/kana/width, sort id 52.
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly ms As New MemoryStream

    Function ToArray() As Byte()
        Return ms.ToArray()
    End Function

    Sub U8(v As Integer)
        ms.WriteByte(CByte(v And &HFF))
    End Sub

    Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub

    Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Sub Bytes(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub

    Sub BVarChar(s As String)
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub UsVarChar(s As String)
        U16(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body is preceded by its USHORT length.</summary>
    Sub Sized(token As Integer, body As TokenWriter)
        Dim b = body.ToArray()
        U8(token)
        U16(b.Length)
        Bytes(b)
    End Sub

    Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
        Dim b As New TokenWriter
        b.U8(type)
        b.U8(newValue.Length) : b.Bytes(newValue)
        b.U8(oldValue.Length) : b.Bytes(oldValue)
        Sized(&HE3, b)
    End Sub

    Sub EnvChangeText(type As Integer, newValue As String, oldValue As String)
        Dim b As New TokenWriter
        b.U8(type)
        b.BVarChar(newValue)
        b.BVarChar(oldValue)
        Sized(&HE3, b)
    End Sub

    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        U8(token)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    Sub ErrorToken(number As Integer, message As String)
        Dim b As New TokenWriter
        b.I32(number)
        b.U8(1)     ' state
        b.U8(16)    ' class: a user error, the connection stays
        b.UsVarChar(If(message.Length > 4000, message.Substring(0, 4000), message))
        b.BVarChar("SqlServerStandIn")
        b.BVarChar("")
        b.I32(1)
        Sized(&HAA, b)
    End Sub

    Sub ColMetadata(cols As List(Of SqlColumn))
        U8(&H81)
        U16(cols.Count)
        For Each c In cols
            ' Every column is announced with user type 0 and as nullable here, whatever the
            ' statement's columns really are, whereas SQL Server reports each column's real
            ' nullability.
            I32(0)          ' user type
            U16(&H9)        ' nullable, updatability unknown
            Select Case c.Kind
                Case ColKind.Int : U8(&H26) : U8(c.Size)
                Case ColKind.Bit : U8(&H68) : U8(1)
                Case ColKind.Dec : U8(&H6A) : U8(17) : U8(c.Precision) : U8(c.Scale)
                Case ColKind.Float : U8(&H6D) : U8(8)
                Case ColKind.Date : U8(&H6F) : U8(8)
                Case ColKind.Text : U8(&HE7) : U16(If(c.Size < 0, &HFFFF, c.Size * 2)) : Bytes(Collation)
                Case ColKind.Binary : U8(&HA5) : U16(If(c.Size < 0, &HFFFF, c.Size))
                Case ColKind.Guid : U8(&H24) : U8(16)
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    Sub Row(cols As List(Of SqlColumn), values As Object())
        U8(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = values(i)
            If v Is Nothing Then
                Select Case c.Kind
                    Case ColKind.Text, ColKind.Binary
                        If c.Size < 0 Then I64(-1) Else U16(&HFFFF)
                    Case Else : U8(0)
                End Select
                Continue For
            End If
            Select Case c.Kind
                Case ColKind.Int
                    U8(c.Size)
                    ms.Write(BitConverter.GetBytes(CLng(v)), 0, c.Size)
                Case ColKind.Bit
                    U8(1) : U8(If(CBool(v), 1, 0))
                Case ColKind.Dec
                    Dim d = Decimal.Round(CDec(v), c.Scale)
                    U8(17) : U8(If(d < 0, 0, 1))
                    Dim bits = Decimal.GetBits(Math.Abs(d))
                    Dim mag = New BigInteger(CLng(bits(2)) And &HFFFFFFFFL) << 64 Or New BigInteger(CLng(bits(1)) And &HFFFFFFFFL) << 32 Or New BigInteger(CLng(bits(0)) And &HFFFFFFFFL)
                    mag *= BigInteger.Pow(10, c.Scale - ((bits(3) >> 16) And &HFF))
                    Dim raw = mag.ToByteArray()
                    Dim buf(15) As Byte
                    Array.Copy(raw, buf, Math.Min(raw.Length, 16))
                    Bytes(buf)
                Case ColKind.Float
                    U8(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
                Case ColKind.Date
                    Dim d = CDate(v)
                    Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                    Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                    If ticks >= 300L * 86400 Then days += 1 : ticks = 0
                    U8(8) : I32(days) : I32(CInt(ticks))
                Case ColKind.Text, ColKind.Binary
                    Dim b = If(c.Kind = ColKind.Text, Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte()))
                    If c.Size < 0 Then
                        I64(b.Length)
                        If b.Length > 0 Then I32(b.Length) : Bytes(b)
                        I32(0)
                    Else
                        Dim n = Math.Min(b.Length, If(c.Kind = ColKind.Text, c.Size * 2, c.Size))
                        U16(n) : ms.Write(b, 0, n)
                    End If
                Case ColKind.Guid
                    U8(16) : Bytes(CType(v, Guid).ToByteArray())
            End Select
        Next
    End Sub

    ''' <summary>The results of one batch or procedure call, ending in DONE (batch) or DONEPROC (RPC).</summary>
    Sub Results(results As List(Of SqlResult), failure As SqlFailure, rpc As Boolean, more As Boolean)
        Dim token = If(rpc, &HFF, &HFD)
        For i = 0 To results.Count - 1
            Dim r = results(i)
            If r.TranChange <> 0 Then
                Dim id = BitConverter.GetBytes(r.TranId)
                If r.TranChange = 8 Then EnvChange(8, id, {}) Else EnvChange(r.TranChange, {}, id)
            End If
            If r.Columns IsNot Nothing Then
                ColMetadata(r.Columns)
                For Each values In r.Rows
                    Row(r.Columns, values)
                Next
            End If
            Dim last = i = results.Count - 1 AndAlso failure Is Nothing AndAlso Not rpc
            Dim status = If(last AndAlso Not more, 0, 1) Or If(r.CurCmd <> 0, &H10, 0)
            Done(token, status, r.CurCmd, If(r.CurCmd <> 0, r.Count, 0))
        Next
        If failure IsNot Nothing Then ErrorToken(failure.Number, failure.Message)
        If rpc Then
            U8(&H79) : I32(If(failure Is Nothing, 0, -6))
            Done(&HFE, If(more, 1, 0) Or If(failure Is Nothing, 0, 2), 0, 0)
        ElseIf failure IsNot Nothing OrElse results.Count = 0 Then
            Done(&HFD, If(more, 1, 0) Or If(failure Is Nothing, 0, 2), 0, 0)
        End If
    End Sub
End Class

''' <summary>One client connection.</summary>
Friend Class TdsSession
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly dbFile As String
    Private ReadOnly spid As Integer
    Private db As SqlEngine
    Private packetSize As Integer = 4096
    Private newPacketSize As Integer = 4096     ' agreed at login, used from the next message on
    Private tdsVersion As UInteger = &H74000004UI

    Sub New(tcp As TcpClient, file As String, id As Integer)
        client = tcp
        client.NoDelay = True
        stream = tcp.GetStream()
        dbFile = file
        spid = id
    End Sub

    Sub Run()
        Try
            db = New SqlEngine(dbFile)
            Do
                Dim type As Integer, status As Integer
                Dim payload = ReadMessage(type, status)
                If payload Is Nothing Then Exit Do
                Dim w As New TokenWriter
                If (status And &H8) <> 0 Then
                    db.Reset()
                    w.EnvChange(18, {}, {})
                End If
                Select Case type
                    Case &H12 : Send(PreLoginReply()) : Continue Do
                    Case &H10 : Login(payload, w)
                    Case &H1 : Batch(payload, w)
                    Case &H3 : Rpc(payload, w)
                    Case &HE : TransactionRequest(payload, w)
                    Case &H6 : w.Done(&HFD, &H20, 0, 0)
                    Case Else
                        w.ErrorToken(50000, "Message type " & type & " is not supported by this server.")
                        w.Done(&HFD, 2, 0, 0)
                End Select
                Send(w.ToArray())
                If type = &H10 Then packetSize = newPacketSize
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("session " & spid & ": " & ex.ToString())
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to the one marked end-of-message; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim len = (CInt(header(2)) << 8 Or header(3)) - 8
            Dim body(Math.Max(len, 0) - 1) As Byte
            If Not ReadExact(body, body.Length) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(buf As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim k = stream.Read(buf, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular-result message, split into packets of the agreed size.</summary>
    Private Sub Send(payload As Byte())
        Dim max = packetSize - 8, offset = 0, id = 1
        Do
            Dim n = Math.Min(max, payload.Length - offset)
            Dim last = offset + n >= payload.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte(spid >> 8) : packet(5) = CByte(spid And &HFF)
            packet(6) = CByte(id And &HFF)
            Array.Copy(payload, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    ''' <summary>PRELOGIN answer: version 15.0.2000, encryption not supported, no MARS.</summary>
    Private Shared Function PreLoginReply() As Byte()
        Dim data As Byte()() = {
            New Byte() {15, 0, &H7, &HD0, 0, 0},   ' VERSION
            New Byte() {2},                        ' ENCRYPTION: ENCRYPT_NOT_SUP
            New Byte() {0},                        ' INSTOPT
            New Byte() {},                         ' THREADID
            New Byte() {0}}                        ' MARS off
        Dim w As New TokenWriter
        Dim offset = data.Length * 5 + 1
        For i = 0 To data.Length - 1
            w.U8(i)
            w.U8(offset >> 8) : w.U8(offset And &HFF)
            w.U8(data(i).Length >> 8) : w.U8(data(i).Length And &HFF)
            offset += data(i).Length
        Next
        w.U8(&HFF)
        For Each d In data
            w.Bytes(d)
        Next
        Return w.ToArray()
    End Function

    Private Sub Login(payload As Byte(), w As TokenWriter)
        ' Any login is accepted in this stub: user name and password are never read and the
        ' database name is not checked, whereas SQL Server verifies the credentials and answers a
        ' failed login or an unknown database with an error instead of LOGINACK.
        tdsVersion = BitConverter.ToUInt32(payload, 4)
        Dim requested = BitConverter.ToInt32(payload, 8)
        newPacketSize = If(requested = 0, 4096, Math.Max(512, Math.Min(32767, requested)))
        Dim ib = BitConverter.ToUInt16(payload, 68), cch = BitConverter.ToUInt16(payload, 70)
        Dim database = If(cch > 0, Encoding.Unicode.GetString(payload, ib, cch * 2), "master")

        w.EnvChangeText(1, database, "master")
        w.EnvChange(7, TokenWriter.Collation, {})
        Dim ack As New TokenWriter
        ack.U8(1)    ' SQL_TSQL
        ack.U8(CInt(tdsVersion >> 24)) : ack.U8(CInt((tdsVersion >> 16) And &HFF))
        ack.U8(CInt((tdsVersion >> 8) And &HFF)) : ack.U8(CInt(tdsVersion And &HFF))
        ack.BVarChar("Microsoft SQL Server")
        ack.Bytes({15, 0, &H7, &HD0})
        w.Sized(&HAD, ack)
        w.EnvChangeText(4, newPacketSize.ToString(), packetSize.ToString())
        w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub Batch(payload As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.SkipAllHeaders()
        Dim sql = r.Ucs(r.Remaining \ 2)
        Dim results As New List(Of SqlResult)
        Dim failure = db.Execute(sql, Nothing, results)
        w.Results(results, failure, False, False)
    End Sub

    Private Sub Rpc(payload As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.SkipAllHeaders()
        Do While r.Remaining > 0
            Dim nameLen = r.U16()
            Dim procName = If(nameLen = &HFFFF, Nothing, r.Ucs(nameLen))
            Dim procId = If(nameLen = &HFFFF, r.U16(), 0)
            r.U16()  ' option flags
            Dim values As New List(Of Object)
            Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim failure As SqlFailure = Nothing
            Do While r.Remaining > 0 AndAlso r.Peek() <> &H80 AndAlso r.Peek() < &HFE
                Dim name = r.Ucs(r.U8())
                r.U8()   ' status flags
                Dim value As Object = Nothing
                Try
                    value = ReadParam(r)
                Catch ex As SqlFailure
                    failure = ex
                    Exit Do
                End Try
                values.Add(value)
                If name <> "" Then named(name) = value
            Loop
            If r.Remaining > 0 AndAlso failure Is Nothing Then r.U8()   ' batch separator
            Dim more = r.Remaining > 0 AndAlso failure Is Nothing
            Dim results As New List(Of SqlResult)
            Dim proc = If(procName, "").Trim("["c, "]"c)
            ' Only sp_executesql, by name or by procedure id 10, is run in this stub; every other
            ' procedure, system ones such as sp_prepare or sp_execute included, fails with error
            ' 2812, whereas SQL Server runs any procedure that exists.
            If failure IsNot Nothing Then
            ElseIf procId = 10 OrElse proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                failure = db.Execute(If(values.Count > 0, CStr(values(0)), ""), named, results)
            Else
                failure = New SqlFailure(2812, "Could not find stored procedure '" & If(procName, "#" & procId) & "'.")
            End If
            w.Results(results, failure, True, more)
            If failure IsNot Nothing Then Exit Do
        Loop
    End Sub

    ''' <summary>Transaction manager request: begin (5), commit (7), rollback (8).</summary>
    Private Sub TransactionRequest(payload As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Dim results As New List(Of SqlResult)
        Dim failure As SqlFailure = Nothing
        Try
            ' Only begin, commit and rollback are served here; the other transaction manager
            ' requests, such as save points or distributed enlistment, which SQL Server handles,
            ' get error 50000 from this stub.
            Select Case request
                Case 5 : results.Add(db.BeginTran())
                Case 7 : results.Add(db.CommitTran())
                Case 8 : results.Add(db.RollbackTran())
                Case Else : Throw New SqlFailure(50000, "Transaction request " & request & " is not supported by this server.")
            End Select
        Catch ex As SqlFailure
            failure = ex
        End Try
        For Each res In results
            res.CurCmd = 0
        Next
        w.Results(results, failure, False, False)
    End Sub

    ''' <summary>Reads one RPC parameter (TYPE_INFO then value) as a .NET value; Nothing for NULL.</summary>
    Private Shared Function ReadParam(r As PayloadReader) As Object
        Dim t = r.U8()
        Select Case t
            Case &H1F : Return Nothing
            Case &H30 : Return CLng(r.U8())
            Case &H32 : Return r.U8() <> 0
            Case &H34 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
            Case &H38 : Return CLng(r.I32())
            Case &H7F : Return r.I64()
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H3E : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3A, &H3C, &H3D, &H7A
                Return FixedValue(t, r.Bytes(If(t = &H3A OrElse t = &H7A, 4, 8)))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.U8()
                Dim len = r.U8()
                If len = 0 Then Return Nothing
                Dim b = r.Bytes(len)
                Select Case t
                    Case &H26 : Return If(len = 1, CLng(b(0)), If(len = 2, CLng(BitConverter.ToInt16(b, 0)), If(len = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H24 : Return New Guid(b)
                    Case &H6E : Return FixedValue(If(len = 4, &H7A, &H3C), b)
                    Case Else : Return FixedValue(If(len = 4, &H3A, &H3D), b)
                End Select
            Case &H6A, &H6C, &H37, &H3F
                r.U8()
                r.U8()
                Dim scale = r.U8()
                Dim len = r.U8()
                If len = 0 Then Return Nothing
                Dim positive = r.U8() = 1
                Dim mag(len - 1) As Byte    ' one spare byte keeps the BigInteger positive
                Array.Copy(r.Bytes(len - 1), mag, len - 1)
                Dim d = CDec(New BigInteger(mag)) / CDec(BigInteger.Pow(10, scale))
                Return If(positive, d, -d)
            Case &H28, &H29, &H2A, &H2B
                Dim scale = If(t = &H28, 0, CInt(r.U8()))
                Dim len = r.U8()
                If len = 0 Then Return Nothing
                Dim b = r.Bytes(len)
                Dim timeLen = If(t = &H28, 0, If(scale <= 2, 3, If(scale <= 4, 4, 5)))
                Dim time As Long = 0
                For i = timeLen - 1 To 0 Step -1
                    time = time << 8 Or b(i)
                Next
                Dim ticks = time * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New TimeSpan(ticks)
                Dim days = b(timeLen) Or CInt(b(timeLen + 1)) << 8 Or CInt(b(timeLen + 2)) << 16
                Dim d = New DateTime(1, 1, 1).AddDays(days).AddTicks(ticks)
                If t = &H2B Then d = d.AddMinutes(BitConverter.ToInt16(b, timeLen + 3))
                Return d
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim max = r.U16()
                If t <> &HA5 AndAlso t <> &HAD Then r.Bytes(5)
                Dim b As Byte()
                If max = &HFFFF Then
                    b = r.Plp()
                Else
                    Dim len = r.U16()
                    b = If(len = &HFFFF, Nothing, r.Bytes(len))
                End If
                If b Is Nothing Then Return Nothing
                Select Case t
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(b)
                    ' char and varchar values are decoded as Latin-1 whatever collation their
                    ' TYPE_INFO names, since the five collation bytes are skipped unread; SQL
                    ' Server converts them by the code page of that collation.
                    Case &HA7, &HAF : Return Encoding.Latin1.GetString(b)
                    Case Else : Return b
                End Select
            Case Else
                Throw New SqlFailure(50000, "Parameter type 0x" & t.ToString("X2") & " is not supported by this server.")
        End Select
    End Function

    ''' <summary>smalldatetime (0x3A), money (0x3C), datetime (0x3D), smallmoney (0x7A).</summary>
    Private Shared Function FixedValue(t As Integer, b As Byte()) As Object
        Select Case t
            Case &H3A : Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
            Case &H3D : Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(b, 4) * TimeSpan.TicksPerSecond / 300.0)))
            Case &H7A : Return BitConverter.ToInt32(b, 0) / 10000D
            Case Else : Return (CLng(BitConverter.ToInt32(b, 0)) << 32 Or BitConverter.ToUInt32(b, 4)) / 10000D
        End Select
    End Function
End Class
