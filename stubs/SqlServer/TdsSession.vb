' Stand-in for Microsoft SQL Server: one client connection speaking TDS 7.3 (PRELOGIN, LOGIN7, SQL batch, RPC,
' attention, transaction manager requests), handing each request to an SqlSession.
Public Class TdsSession

    Private ReadOnly client As TcpClient
    Private stream As NetworkStream
    Private packetSize As Integer = 4096
    Private session As SqlSession
    Private Shared nextSpid As Integer = 51
    Private ReadOnly spid As Integer

    Public Sub New(ByVal client As TcpClient)
        Me.client = client
        spid = Interlocked.Increment(nextSpid)
    End Sub

    Public Sub Run()
        Try
            stream = client.GetStream
            Do
                Dim type As Integer, status As Integer
                Dim body = ReadMessage(type, status)
                If body Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : PreLogin(body)
                    Case &H10 : If Not Login(body) Then Exit Do
                    Case &H1 : Batch(body, status)
                    Case &H3 : Rpc(body, status)
                    Case &HE : TransactionManager(body)
                    Case &H7
                        Dim w As New TdsWriter
                        session.BulkLoad(body, w)
                        Send(w)
                    Case &H6
                        Dim w As New TdsWriter
                        w.Done(&HFD, TdsWriter.DONE_ATTN, 0, 0)
                        Send(w)
                    Case Else
                        Trace("message type " & type & ", " & body.Length & " bytes")
                        Dim w As New TdsWriter
                        w.ErrorMessage(4002, "The incoming tabular data stream (TDS) protocol stream is incorrect.", 16)
                        w.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("session " & spid & ": " & ex.ToString)
        Finally
            If session IsNot Nothing Then session.Close()
            client.Close()
        End Try
    End Sub

    Private Shared ReadOnly Tracing As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") = "1"

    ' With SQLSERVER_TRACE=1 each request is written to the console.
    Private Sub Trace(ByVal text As String)
        If Tracing Then Console.WriteLine("[" & spid & "] " & text)
    End Sub

    Private Function ReadExact(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = stream.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    ' Reads packets up to the one marked end of message.
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim hdr = ReadExact(8)
            If hdr Is Nothing Then Return Nothing
            type = hdr(0)
            If first Then status = hdr(1)
            first = False
            Dim len = hdr(2) * 256 + hdr(3)
            If len > 8 Then
                Dim b = ReadExact(len - 8)
                If b Is Nothing Then Return Nothing
                ms.Write(b, 0, b.Length)
            End If
            If (hdr(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray
    End Function

    Private Sub Send(ByVal w As TdsWriter, Optional ByVal type As Integer = 4)
        Dim data = w.ToArray
        Dim max = packetSize - 8
        Dim pos = 0
        Dim packetId = 1
        SyncLock Me
            Do
                Dim n = Math.Min(max, data.Length - pos)
                Dim last = pos + n >= data.Length
                Dim p(n + 7) As Byte
                p(0) = CByte(type)
                p(1) = CByte(If(last, 1, 0))
                p(2) = CByte((n + 8) >> 8)
                p(3) = CByte((n + 8) And &HFF)
                p(4) = CByte((spid >> 8) And &HFF)
                p(5) = CByte(spid And &HFF)
                p(6) = CByte(packetId And &HFF)
                Array.Copy(data, pos, p, 8, n)
                stream.Write(p, 0, p.Length)
                pos += n
                packetId += 1
                If last Then Exit Do
            Loop
            stream.Flush()
        End SyncLock
    End Sub

    Private Sub PreLogin(ByVal body() As Byte)
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off)
        Dim opts As New List(Of KeyValuePair(Of Integer, Byte()))
        ' The client's PRELOGIN body is never read: encryption is always answered as not supported
        ' and MARS as off, whereas SQL Server reads the client's options, can encrypt the login
        ' and supports MARS.
        opts.Add(New KeyValuePair(Of Integer, Byte())(0, New Byte() {9, 0, &H5, &H77, 0, 0}))
        opts.Add(New KeyValuePair(Of Integer, Byte())(1, New Byte() {2}))
        opts.Add(New KeyValuePair(Of Integer, Byte())(2, New Byte() {0}))
        opts.Add(New KeyValuePair(Of Integer, Byte())(3, New Byte() {}))
        opts.Add(New KeyValuePair(Of Integer, Byte())(4, New Byte() {0}))
        Dim w As New TdsWriter
        Dim offset = opts.Count * 5 + 1
        For Each o In opts
            w.Byte1(o.Key)
            w.Byte1(offset >> 8) : w.Byte1(offset And &HFF)
            w.Byte1(o.Value.Length >> 8) : w.Byte1(o.Value.Length And &HFF)
            offset += o.Value.Length
        Next
        w.Byte1(&HFF)
        For Each o In opts
            w.Bytes(o.Value)
        Next
        Send(w)
    End Sub

    Private Shared Function LoginString(ByVal body() As Byte, ByVal at As Integer) As String
        Dim off = BitConverter.ToUInt16(body, at)
        Dim len = BitConverter.ToUInt16(body, at + 2)
        If len = 0 OrElse off + len * 2 > body.Length Then Return ""
        Return Encoding.Unicode.GetString(body, off, len * 2)
    End Function

    Private Function Login(ByVal body() As Byte) As Boolean
        Dim requested = BitConverter.ToInt32(body, 8)
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        ' Only a SQL login with the single configured name and password is accepted; SSPI data,
        ' option flags and the requested language are never read, and the language is always
        ' reported as us_english, while SQL Server supports integrated logins and honours the
        ' requested language.
        Dim user = LoginString(body, 40)
        Dim pwOff = BitConverter.ToUInt16(body, 44)
        Dim pwLen = BitConverter.ToUInt16(body, 46)
        Dim pw(pwLen * 2 - 1) As Byte
        For i = 0 To pwLen * 2 - 1
            Dim b = body(pwOff + i) Xor &HA5
            pw(i) = CByte(((b << 4) And &HF0) Or ((b >> 4) And &HF))
        Next
        Dim password = Encoding.Unicode.GetString(pw)
        Dim database = LoginString(body, 68)
        Dim appName = LoginString(body, 48)
        Dim hostName = LoginString(body, 36)

        Dim w As New TdsWriter
        If Not String.Equals(user, Program.LoginName, StringComparison.OrdinalIgnoreCase) OrElse password <> Program.LoginPassword Then
            w.ErrorMessage(18456, "Login failed for user '" & user & "'.", 14, 1)
            w.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0)
            Send(w)
            Return False
        End If
        If database = "" Then database = "master"
        If Not Databases.Exists(database) Then
            w.ErrorMessage(4060, "Cannot open database """ & database & """ requested by the login. The login failed.", 11, 1)
            w.ErrorMessage(18456, "Login failed for user '" & user & "'.", 14, 1)
            w.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0)
            Send(w)
            Return False
        End If
        Try
            session = New SqlSession(database, user, hostName, appName, spid)
        Catch ex As Exception
            w.ErrorMessage(4060, "Cannot open database """ & database & """ requested by the login. " & ex.Message, 11, 1)
            w.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0)
            Send(w)
            Return False
        End Try
        w.EnvChange(1, session.Database, "master")
        w.Info(5701, "Changed database context to '" & session.Database & "'.")
        w.EnvChange(2, "us_english", "")
        w.Info(5703, "Changed language setting to us_english.")
        w.EnvChangeBytes(7, TdsWriter.Collation, Nothing)
        w.EnvChange(4, CStr(packetSize), CStr(packetSize))
        w.LoginAck("Microsoft SQL Server", 9, 0, Databases.ServerBuild)
        w.Done(&HFD, TdsWriter.DONE_FINAL, 0, 0)
        Send(w)
        Return True
    End Function

    ' Skips ALL_HEADERS (TDS 7.2 and later) and returns the position after them.
    Private Shared Function SkipHeaders(ByVal body() As Byte) As Integer
        If body.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(body, 0)
        If total < 4 OrElse total > body.Length Then Return 0
        Return total
    End Function

    Private Sub ResetIfAsked(ByVal status As Integer, ByVal w As TdsWriter)
        ' Both reset flags lead to the same Reset call, while SQL Server keeps an open transaction
        ' alive when only the skip-transaction flag is set.
        If (status And &H8) <> 0 OrElse (status And &H10) <> 0 Then
            session.Reset(w)
            w.EnvChange(18, "", "")
        End If
    End Sub

    Private Sub Batch(ByVal body() As Byte, ByVal status As Integer)
        Dim p = SkipHeaders(body)
        Dim sql = Encoding.Unicode.GetString(body, p, body.Length - p)
        Trace("batch: " & sql)
        Dim w As New TdsWriter
        ResetIfAsked(status, w)
        session.ExecuteBatch(sql, w)
        w.Done(&HFD, If(w.HasError, TdsWriter.DONE_ERROR, 0), 0, 0)
        Send(w)
    End Sub

    Private Sub Rpc(ByVal body() As Byte, ByVal status As Integer)
        Dim r As New TdsReader(body)
        r.Pos = SkipHeaders(body)
        Dim w As New TdsWriter
        ResetIfAsked(status, w)
        Do While r.Pos < body.Length
            Dim name As String
            Dim nameLen = r.UInt16
            If nameLen = &HFFFF Then
                Dim id = r.UInt16
                Select Case id
                    Case 10 : name = "sp_executesql"
                    Case 11 : name = "sp_prepare"
                    Case 12 : name = "sp_execute"
                    Case 13 : name = "sp_prepexec"
                    Case 15 : name = "sp_unprepare"
                    Case Else : name = "sp_procid_" & id
                End Select
            Else
                name = r.Unicode(nameLen)
            End If
            ' Option flags such as no-metadata or recompile are read and discarded, whereas SQL
            ' Server acts on them.
            r.UInt16() ' option flags
            Dim params As New List(Of RpcParameter)
            Do While r.Pos < body.Length
                Dim b = body(r.Pos)
                If b = &H80 OrElse b = &HFF OrElse b = &HFE Then
                    r.Pos += 1
                    Exit Do
                End If
                params.Add(r.Parameter)
            Loop
            Trace("rpc: " & name & " " & String.Join(", ", params.Select(Function(x) x.Name & "=" & SqlValues.ToText(x.Value))))
            session.ExecuteRpc(name, params, w)
        Loop
        Send(w)
    End Sub

    Private Sub TransactionManager(ByVal body() As Byte)
        Dim r As New TdsReader(body)
        r.Pos = SkipHeaders(body)
        Dim request = r.UInt16
        Dim w As New TdsWriter
        Try
            Select Case request
                Case 5 : session.BeginTransaction(w)
                Case 7 : session.CommitTransaction(w)
                Case 8 : session.RollbackTransaction(w)
                ' Other transaction manager requests, such as save transaction or promote, are
                ' silently answered with a plain DONE and no error; the isolation level and
                ' transaction name carried by a begin request are never read either, while SQL
                ' Server carries all of these out.
                Case Else
            End Select
        Catch ex As Exception
            w.ErrorMessage(50000, ex.Message)
        End Try
        w.Done(&HFD, If(w.HasError, TdsWriter.DONE_ERROR, 0), 0, 0)
        Send(w)
    End Sub

End Class

'' A data type as the client describes it.
Public Class TdsType
    Public Type As Integer
    Public Size As Integer
    Public Scale As Integer
    Public Collation() As Byte = TdsWriter.Collation
    Public Column As New SqlColumn("", "nvarchar")
End Class

' A parameter of an RPC request.
Public Class RpcParameter
    Public Name As String = ""
    Public Value As Object = DBNull.Value
    Public IsOutput As Boolean
    Public Column As SqlColumn
End Class

' Reads the fields of a client message.
Public Class TdsReader
    Public Pos As Integer
    Private ReadOnly b() As Byte

    Public Sub New(ByVal data() As Byte)
        b = data
    End Sub

    Public Function Byte1() As Integer
        Pos += 1
        Return b(Pos - 1)
    End Function

    Public Function UInt16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(b, Pos - 2)
    End Function

    Public Function Int32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(b, Pos - 4)
    End Function

    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, Pos, r, 0, n)
        Pos += n
        Return r
    End Function

    Public Function Unicode(ByVal chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(b, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    ' PLP: total length, then chunks up to a zero-length one
    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(b, Pos)
        Pos += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = Int32()
            If n = 0 Then Exit Do
            ms.Write(b, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray
    End Function

    Private Shared Function CodePageEncoding(ByVal collation() As Byte) As Encoding
        Try
            ' Any nonzero sort id is decoded as code page 1252, whereas SQL Server takes the code
            ' page from the sort order, which can be a different one.
            If collation(4) <> 0 Then Return Encoding.GetEncoding(1252)
            Dim lcid = CInt(collation(0)) Or (CInt(collation(1)) << 8) Or ((collation(2) And &HF) << 16)
            Return Encoding.GetEncoding(New CultureInfo(lcid).TextInfo.ANSICodePage)
        Catch ex As Exception
            Return Encoding.GetEncoding(1252)
        End Try
    End Function

    Public Function Parameter() As RpcParameter
        Dim p As New RpcParameter
        p.Name = Unicode(Byte1())
        p.IsOutput = (Byte1() And 1) <> 0
        Dim t = TypeInfo()
        t.Column.Name = p.Name
        p.Column = t.Column
        p.Value = Value(t, False)
        Return p
    End Function

    ' COLMETADATA of a bulk load: the columns' types and names.
    Public Function ColumnMetadata() As List(Of TdsType)
        Dim list As New List(Of TdsType)
        Dim n = UInt16()
        If n = &HFFFF Then Return list
        For i = 1 To n
            Int32()
            UInt16()
            Dim t = TypeInfo()
            ' text, ntext and image: the table's name, one US_VARCHAR
            If t.Type = &H63 OrElse t.Type = &H23 OrElse t.Type = &H22 Then Unicode(UInt16())
            t.Column.Name = Unicode(Byte1())
            list.Add(t)
        Next
        Return list
    End Function

    ' TYPE_INFO of a parameter or column.
    Public Function TypeInfo() As TdsType
        Dim t As New TdsType
        t.Type = Byte1()
        Dim c = t.Column
        Select Case t.Type
            Case &H30 : t.Size = 1 : c.SqlType = "tinyint"
            Case &H34 : t.Size = 2 : c.SqlType = "smallint"
            Case &H38 : t.Size = 4 : c.SqlType = "int"
            Case &H7F : t.Size = 8 : c.SqlType = "bigint"
            Case &H26
                t.Size = Byte1()
                c.SqlType = If(t.Size = 1, "tinyint", If(t.Size = 2, "smallint", If(t.Size = 4, "int", "bigint")))
            Case &H32 : t.Size = 1 : c.SqlType = "bit"
            Case &H68 : t.Size = Byte1() : c.SqlType = "bit"
            Case &H6A, &H6C
                t.Size = Byte1()
                c.SqlType = "decimal"
                c.Precision = Byte1()
                c.Scale = Byte1()
            Case &H3C : t.Size = 8 : c.SqlType = "money"
            Case &H7A : t.Size = 4 : c.SqlType = "money"
            Case &H6E : t.Size = Byte1() : c.SqlType = "money"
            Case &H3E : t.Size = 8 : c.SqlType = "float"
            Case &H3B : t.Size = 4 : c.SqlType = "real"
            Case &H6D
                t.Size = Byte1()
                c.SqlType = If(t.Size = 4, "real", "float")
            Case &H3D : t.Size = 8 : c.SqlType = "datetime"
            Case &H3A : t.Size = 4 : c.SqlType = "datetime"
            Case &H6F : t.Size = Byte1() : c.SqlType = "datetime"
            Case &H28 : c.SqlType = "datetime"
            Case &H29, &H2A, &H2B
                t.Scale = Byte1()
                ' The time type (0x29) is described here as an nvarchar column, and Value returns
                ' it as TimeSpan text, not as a time value as SQL Server does.
                c.SqlType = If(t.Type = &H29, "nvarchar", "datetime")
            Case &H24 : t.Size = Byte1() : c.SqlType = "uniqueidentifier"
            Case &HE7, &HEF, &HA7, &HAF
                t.Size = UInt16()
                t.Collation = Bytes(5)
                c.SqlType = If(t.Size = &HFFFF, "ntext", "nvarchar")
            Case &HA5, &HAD
                t.Size = UInt16()
                c.SqlType = If(t.Size = &HFFFF, "image", "varbinary")
            Case &H63, &H23, &H22
                t.Size = Int32()
                If t.Type <> &H22 Then t.Collation = Bytes(5)
                c.SqlType = If(t.Type = &H22, "image", "ntext")
            Case Else
                ' Types such as sql_variant, xml, user-defined types and table-valued parameters
                ' end up here; the exception is caught in Run, which closes the connection,
                ' whereas SQL Server accepts these types.
                Throw New NotSupportedException("data type 0x" & t.Type.ToString("X2"))
        End Select
        Return t
    End Function

    ' A value of that type; inRow for a bulk load's ROW, where text, ntext and image carry a text pointer.
    Public Function Value(ByVal t As TdsType, ByVal inRow As Boolean) As Object
        Dim v As Object = DBNull.Value
        Select Case t.Type
            Case &H26, &H30, &H34, &H38, &H7F
                Dim n = If(t.Type = &H26, Byte1(), t.Size)
                If n > 0 Then
                    Dim raw = Bytes(n)
                    Select Case n
                        Case 1 : v = CLng(raw(0))
                        Case 2 : v = CLng(BitConverter.ToInt16(raw, 0))
                        Case 4 : v = CLng(BitConverter.ToInt32(raw, 0))
                        Case Else : v = BitConverter.ToInt64(raw, 0)
                    End Select
                End If
            Case &H68, &H32
                Dim n = If(t.Type = &H68, Byte1(), 1)
                If n > 0 Then v = Byte1() <> 0
            Case &H6A, &H6C
                Dim n = Byte1()
                If n > 0 Then
                    Dim sign = Byte1()
                    Dim m = New Byte(n - 1) {}
                    Array.Copy(Bytes(n - 1), m, n - 1)
                    Dim big As New System.Numerics.BigInteger(m)
                    Dim d = CDec(big) / CDec(Math.Pow(10, t.Column.Scale))
                    v = If(sign = 0, -d, d)
                End If
            Case &H6E, &H3C, &H7A
                Dim n = If(t.Type = &H6E, Byte1(), t.Size)
                If n = 8 Then
                    Dim hi = CLng(Int32())
                    Dim lo = CLng(BitConverter.ToUInt32(Bytes(4), 0))
                    v = CDec((hi << 32) Or lo) / 10000D
                ElseIf n = 4 Then
                    v = CDec(Int32()) / 10000D
                End If
            Case &H6D, &H3E, &H3B
                Dim n = If(t.Type = &H6D, Byte1(), t.Size)
                If n = 8 Then v = BitConverter.ToDouble(Bytes(8), 0)
                If n = 4 Then v = CDbl(BitConverter.ToSingle(Bytes(4), 0))
            Case &H6F, &H3D, &H3A
                Dim n = If(t.Type = &H6F, Byte1(), t.Size)
                If n = 8 Then
                    Dim days = Int32()
                    Dim ticks = BitConverter.ToUInt32(Bytes(4), 0)
                    v = New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
                ElseIf n = 4 Then
                    Dim days = UInt16()
                    Dim mins = UInt16()
                    v = New DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins)
                End If
            Case &H28
                Dim n = Byte1()
                If n = 3 Then
                    Dim raw = Bytes(3)
                    v = New DateTime(1, 1, 1).AddDays(CInt(raw(0)) Or (CInt(raw(1)) << 8) Or (CInt(raw(2)) << 16))
                End If
            Case &H29, &H2A, &H2B
                Dim n = Byte1()
                If n > 0 Then
                    Dim raw = Bytes(n)
                    Dim tlen = If(t.Scale <= 2, 3, If(t.Scale <= 4, 4, 5))
                    Dim ticks As Long = 0
                    For i = tlen - 1 To 0 Step -1
                        ticks = (ticks << 8) Or raw(i)
                    Next
                    Dim span = TimeSpan.FromTicks(ticks * CLng(Math.Pow(10, 7 - t.Scale)))
                    If t.Type = &H29 Then
                        v = span.ToString
                    Else
                        Dim days = CInt(raw(tlen)) Or (CInt(raw(tlen + 1)) << 8) Or (CInt(raw(tlen + 2)) << 16)
                        v = New DateTime(1, 1, 1).AddDays(days).Add(span)
                    End If
                End If
            Case &H24
                Dim n = Byte1()
                If n = 16 Then v = New Guid(Bytes(16))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim raw() As Byte
                If t.Size = &HFFFF Then
                    raw = Plp()
                Else
                    Dim n = UInt16()
                    raw = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If raw IsNot Nothing Then
                    If t.Type = &HE7 OrElse t.Type = &HEF Then
                        v = Encoding.Unicode.GetString(raw)
                    ElseIf t.Type = &HA7 OrElse t.Type = &HAF Then
                        v = CodePageEncoding(t.Collation).GetString(raw)
                    Else
                        v = raw
                    End If
                End If
            Case &H63, &H23, &H22
                Dim n As Integer
                If inRow Then
                    Dim ptr = Byte1()
                    If ptr = 0 Then Return DBNull.Value
                    Bytes(ptr)
                    Bytes(8)
                End If
                n = Int32()
                If n >= 0 Then
                    Dim raw = Bytes(n)
                    If t.Type = &H63 Then
                        v = Encoding.Unicode.GetString(raw)
                    ElseIf t.Type = &H23 Then
                        v = CodePageEncoding(t.Collation).GetString(raw)
                    Else
                        v = raw
                    End If
                End If
        End Select
        Return v
    End Function
End Class
