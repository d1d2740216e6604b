' Part of the SQL Server stand-in: the TDS side of one client connection ([MS-TDS] 7.4).
' Handles PRELOGIN (no encryption), LOGIN7 (any user and password; the catalog picks the SQLite
' file), SQL batches, RPC sp_executesql with typed parameters, attention, and the reset bit of
' pooled connections. Statements are run by Statements.vb; answers are token streams (Tokens).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

Partial Class Session
    Const PacketSize = 4096
    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, case/kana/width-insensitive, sort id 52.
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Shared ReadOnly Windows1252 As Encoding = CodePagesEncodingProvider.Instance.GetEncoding(1252) ' its code page

    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private db As SqliteConnection
    Private catalog As String
    Private packetId As Byte

    Sub New(client As TcpClient)
        Me.client = client
        net = client.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Byte, reset As Boolean
                Dim msg = ReadMessage(type, reset)
                ' A pooled connection handed out again: its session options go back to the login's.
                If reset Then fmtOnly = False : browse = False
                Select Case type
                    Case 18 : Send(PreloginReply())
                    Case 16 : If Not Login(msg) Then Exit Do
                    Case 1 : Send(Batch(msg))
                    Case 3 : Send(Rpc(msg))
                    Case 6
                        Dim t As New Tokens
                        t.Done(Tokens.DoneToken, &H20, 0, 0) ' attention acknowledged
                        Send(t.ToArray())
                    Case Else
                        Dim t As New Tokens
                        t.Error(50000, "Message type " & type & " is not supported by the stand-in.")
                        t.Done(Tokens.DoneToken, 2, 0, 0)
                        Send(t.ToArray())
                End Select
            Loop
        Catch ex As IOException ' includes EndOfStreamException: the client closed the connection
        Catch ex As Exception ' a message the stand-in cannot read: this connection ends, the others go on
            Console.Error.WriteLine("connection dropped: " & ex.Message)
        Finally
            db?.Dispose()
            client.Close()
        End Try
    End Sub

    ' One message: the packets up to the one marked end-of-message.
    Function ReadMessage(ByRef type As Byte, ByRef reset As Boolean) As Byte()
        Dim data As New MemoryStream
        Dim header(7) As Byte
        Dim first = True
        Do
            net.ReadExactly(header, 0, 8)
            If first Then
                type = header(0)
                reset = (header(1) And &H18) <> 0
                first = False
            End If
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            net.ReadExactly(body, 0, body.Length)
            data.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return data.ToArray()
        Loop
    End Function

    ' Sends a response (message type 4) in packets of at most PacketSize bytes.
    Sub Send(data As Byte())
        Dim pos = 0
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = pos + n = data.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And 255)
            packet(6) = packetId
            packetId = CByte((packetId + 1) And 255)
            Buffer.BlockCopy(data, pos, packet, 8, n)
            net.Write(packet, 0, packet.Length)
            pos += n
        Loop Until pos = data.Length
    End Sub

    ' PRELOGIN answer: VERSION 15.0.2000, ENCRYPTION 2 (not supported), INSTOPT 0 (instance ok), MARS 0.
    Shared Function PreloginReply() As Byte()
        Dim options As (Token As Byte, Data As Byte())() = {(0, New Byte() {15, 0, 7, 208, 0, 0}), (1, New Byte() {2}), (2, New Byte() {0}), (4, New Byte() {0})}
        Dim ms As New MemoryStream
        Dim offset = options.Length * 5 + 1
        For Each o In options
            ms.Write(New Byte() {o.Token, CByte(offset >> 8), CByte(offset And 255), 0, CByte(o.Data.Length)})
            offset += o.Data.Length
        Next
        ms.WriteByte(255)
        For Each o In options
            ms.Write(o.Data)
        Next
        Return ms.ToArray()
    End Function

    ' LOGIN7: the database (offset/length at 68) picks the SQLite file; user and password are not checked.
    Function Login(msg As Byte()) As Boolean
        Dim name = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        Dim t As New Tokens
        Dim connectionString As String = Nothing
        If Not Catalogs.TryGetValue(name, connectionString) Then
            t.Error(4060, "Cannot open database """ & name & """ requested by the login. The login failed.", 11)
            t.Done(Tokens.DoneToken, 2, 0, 0)
            Send(t.ToArray())
            Return False
        End If
        catalog = name
        db = New SqliteConnection(connectionString)
        db.Open()
        t.EnvChange(1, name, "master")
        Dim at = t.Open(&HE3) ' ENVCHANGE collation: B_VARBYTE new value, empty old value
        t.B(7) : t.B(Collation.Length) : t.W.Write(Collation) : t.B(0)
        t.Close(at)
        t.EnvChange(4, CStr(PacketSize), CStr(PacketSize))
        at = t.Open(&HAD) ' LOGINACK: interface SQL, TDS 7.4, program name, server version 15.0.2000
        t.B(1) : t.W.Write(New Byte() {&H74, 0, 0, 4}) : t.BVarChar("Microsoft SQL Server") : t.W.Write(New Byte() {15, 0, 7, 208})
        t.Close(at)
        t.Done(Tokens.DoneToken, 0, 0, 0)
        Send(t.ToArray())
        Return True
    End Function

    ' SQL batch: ALL_HEADERS, then the text (UTF-16).
    Function Batch(msg As Byte()) As Byte()
        Dim skip = BitConverter.ToInt32(msg, 0)
        Dim t As New Tokens
        Execute(Encoding.Unicode.GetString(msg, skip, msg.Length - skip), New Dictionary(Of String, Object), t, Tokens.DoneToken)
        t.EndBatch()
        Return t.ToArray()
    End Function

    ' RPC: ALL_HEADERS, procedure (name or id), flags, parameters. Only sp_executesql (id 10) exists:
    ' parameter 1 is the statement text, 2 the declarations, the rest the named values.
    Function Rpc(msg As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
        r.BaseStream.Position = r.ReadInt32()
        Dim nameLength = r.ReadUInt16()
        Dim proc = If(nameLength = &HFFFF, "id " & r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16() ' option flags
        Dim t As New Tokens
        If proc <> "id 10" AndAlso Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            t.Error(2812, "Could not find stored procedure '" & proc & "'.")
            t.Done(Tokens.DoneProcToken, 2, 0, 0)
            Return t.ToArray()
        End If
        Dim text As String = Nothing
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim index = 0
        While r.BaseStream.Position < msg.Length
            Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte() ' status flags
            Dim value = ReadValue(r)
            If index = 0 Then
                text = CStr(value)
            ElseIf index > 1 Then
                values(name) = value
            End If
            index += 1
        End While
        ' SET options inside sp_executesql last only for that call.
        Dim saved = (fmtOnly, browse)
        Dim ok = Execute(text, values, t, Tokens.DoneInProcToken)
        fmtOnly = saved.fmtOnly : browse = saved.browse
        t.B(&H79) : t.W.Write(0) ' RETURNSTATUS 0
        t.Done(Tokens.DoneProcToken, If(ok, 0, 2), 0, 0)
        Return t.ToArray()
    End Function

    ' One parameter value (TYPE_INFO, then the value) as a SQLite value: Long, Double, String or Nothing.
    ' Dates become text in the form the database files use.
    Shared Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F ' INTN, BITN, FLTN, MONEYN, DATETIMN
                r.ReadByte()
                Dim b = r.ReadBytes(r.ReadByte())
                If b.Length = 0 Then Return Nothing
                Select Case type
                    Case &H26
                        Select Case b.Length
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return If(b(0) <> 0, 1L, 0L)
                    Case &H6D : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E
                        If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000.0
                        Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000.0
                    Case Else
                        If b.Length = 4 Then Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)))
                        Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3)))
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale = r.ReadByte()
                Dim b = r.ReadBytes(r.ReadByte())
                If b.Length = 0 Then Return Nothing
                Dim m(15) As Byte
                Array.Copy(b, 1, m, 0, Math.Min(b.Length - 1, 12))
                Return CDbl(New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, scale))
            Case &H28 ' DATEN
                Dim b = r.ReadBytes(r.ReadByte())
                If b.Length = 0 Then Return Nothing
                Return DateText(DateTime.MinValue.AddDays(b(0) Or CInt(b(1)) << 8 Or CInt(b(2)) << 16))
            Case &H2A ' DATETIME2N: time in units of 10^-scale seconds, then days since 0001-01-01
                Dim scale = r.ReadByte()
                Dim b = r.ReadBytes(r.ReadByte())
                If b.Length = 0 Then Return Nothing
                Dim time = 0L
                For i = b.Length - 4 To 0 Step -1
                    time = time << 8 Or b(i)
                Next
                Dim n = b.Length - 3
                Dim days = b(n) Or CInt(b(n + 1)) << 8 Or CInt(b(n + 2)) << 16
                Return DateText(DateTime.MinValue.AddDays(days).AddTicks(time * CLng(10 ^ (7 - scale))))
            Case &HE7, &HA7, &HEF, &HAF ' NVARCHAR, VARCHAR, NCHAR, CHAR
                Dim max = r.ReadUInt16()
                r.ReadBytes(5) ' collation
                Dim b As Byte()
                If max = &HFFFF Then
                    b = ReadPlp(r)
                Else
                    Dim length = r.ReadUInt16()
                    b = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If b Is Nothing Then Return Nothing
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(b), Windows1252.GetString(b))
            Case &H63, &H23 ' NTEXT, TEXT
                r.ReadInt32() : r.ReadBytes(5)
                Dim length = r.ReadInt32()
                If length = -1 Then Return Nothing
                Dim b = r.ReadBytes(length)
                Return If(type = &H63, Encoding.Unicode.GetString(b), Windows1252.GetString(b))
            Case Else
                Throw New NotSupportedException("parameter type 0x" & type.ToString("X2"))
        End Select
    End Function

    ' Partially length-prefixed value (the MAX types): total length, then chunks up to a zero length.
    Shared Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = r.ReadInt32()
            If n = 0 Then Return ms.ToArray()
            ms.Write(r.ReadBytes(n))
        Loop
    End Function
End Class

' A response being built: a stream of TDS tokens.
Class Tokens
    Public Const DoneToken As Byte = &HFD, DoneProcToken As Byte = &HFE, DoneInProcToken As Byte = &HFF
    Private ReadOnly buffer As New MemoryStream
    Public ReadOnly W As New BinaryWriter(buffer) ' little-endian
    Private lastDone As Long = -1

    Function ToArray() As Byte()
        Return buffer.ToArray()
    End Function

    Sub B(value As Integer)
        W.Write(CByte(value))
    End Sub

    Sub BVarChar(s As String)
        B(s.Length) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub UsVarChar(s As String)
        W.Write(CUShort(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token whose body follows a two-byte length: Open writes the type, Close fills in the length.
    Function Open(token As Integer) As Long
        B(token) : W.Write(CUShort(0))
        Return buffer.Position
    End Function

    Sub Close(start As Long)
        Dim length = buffer.Position - start
        buffer.Position = start - 2
        W.Write(CUShort(length))
        buffer.Position = buffer.Length
    End Sub

    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim at = Open(&HE3)
        B(type) : BVarChar(newValue) : BVarChar(oldValue)
        Close(at)
    End Sub

    Sub [Error](number As Integer, message As String, Optional severity As Integer = 16)
        Dim at = Open(&HAA)
        W.Write(number) : B(1) : B(severity) : UsVarChar(message) : BVarChar("SQLSTANDIN") : BVarChar("") : W.Write(1)
        Close(at)
    End Sub

    ' DONE, DONEPROC or DONEINPROC. Status bits: 1 more, 2 error, 0x10 count valid, 0x20 attention.
    Sub Done(token As Byte, status As Integer, command As Integer, count As Long)
        B(token)
        lastDone = buffer.Position
        W.Write(CUShort(status)) : W.Write(CUShort(command)) : W.Write(count)
    End Sub

    ' The last DONE of a batch says no more results follow; a batch without one gets one.
    Sub EndBatch()
        If lastDone < 0 Then Done(DoneToken, 0, 0, 0) : Return
        buffer.GetBuffer()(CInt(lastDone)) = CByte(buffer.GetBuffer()(CInt(lastDone)) And &HFE)
    End Sub
End Class
