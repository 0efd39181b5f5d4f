' One client connection of the SQL Server stand-in (see Program.vb): TDS 7.4 messages in, token
' streams out. Only what Mono's SqlClient sends for stored procedure calls is understood.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>
''' The port gives no sign of this, but many SQL Server features are missing from this stub; the
''' comments below note only the ones the client can observe.
''' </summary>
Public Class TdsSession

    Private Const PacketSize As Integer = 4096
    Private Const PreLoginPacket As Byte = &H12
    Private Const Login7Packet As Byte = &H10
    Private Const RpcPacket As Byte = &H3
    Private Const AttentionPacket As Byte = &H6
    Private Const ReplyPacket As Byte = &H4
    Private Const DoneFinal As Short = 0
    Private Const DoneMore As Short = &H1
    Private Const DoneError As Short = &H2
    Private Const DoneCount As Short = &H10
    Private Const DoneAttention As Short = &H20

    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409 with its flags, sort order 52 (code page 1252).
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Ansi As Encoding = GetAnsiEncoding()

    Private ReadOnly mStream As Stream
    Private ReadOnly mDb As Database

    Private Sub New(stream As Stream, db As Database)
        mStream = stream
        mDb = db
    End Sub

    Public Shared Sub Serve(client As TcpClient, db As Database)
        Using client
            Dim session As New TdsSession(client.GetStream(), db)
            Try
                Do
                    Dim type As Byte
                    Dim message As Byte() = session.ReadMessage(type)
                    If message Is Nothing Then Exit Do
                    session.Answer(type, message)
                Loop
            Catch ex As IOException
                ' The client closed the connection.
            End Try
        End Using
    End Sub

    Private Shared Function GetAnsiEncoding() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(1252)
    End Function

#Region " Packets "

    ''' <summary>
    ''' Joins the packets of one message. A header's reset-connection flag (pooled connections)
    ''' needs nothing here, so it is not looked at. Returns Nothing once the client has gone.
    ''' </summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header(7) As Byte
            If Not ReadFully(header) Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            Dim body(length - 9) As Byte
            If Not ReadFully(body) Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadFully(buffer As Byte()) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim n As Integer = mStream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Private Sub WriteMessage(body As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, body.Length - offset)
            Dim last As Boolean = offset + size = body.Length
            Dim packet(size + 7) As Byte
            packet(0) = ReplyPacket
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = packetId
            Array.Copy(body, offset, packet, 8, size)
            mStream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
        mStream.Flush()
    End Sub

#End Region

    Private Sub Answer(type As Byte, message As Byte())
        Dim reply As New TokenWriter
        Select Case type
            Case PreLoginPacket
                ' The client's PRELOGIN options are not read, so the reply is the same every time
                ' and always refuses encryption, whereas SQL Server negotiates encryption from
                ' what the client sends.
                WritePreLogin(reply)
            Case Login7Packet
                ' The LOGIN7 message is ignored, so any user name, password and requested database
                ' are accepted; SQL Server checks the credentials and rejects a failed login with
                ' an error.
                WriteLoginAck(reply)
            Case RpcPacket
                RunProcedure(New BinaryReader(New MemoryStream(message), Encoding.Unicode), reply)
            Case AttentionPacket
                reply.Done(&HFD, DoneAttention, 0)
            Case Else
                ' SQL batches and every other message type not matched above get error 40000 here,
                ' where SQL Server would run a batch.
                reply.ErrorToken(40000, "The SQL Server stand-in runs stored procedures only.", "")
                reply.Done(&HFD, DoneError, 0)
        End Select
        WriteMessage(reply.ToArray())
    End Sub

    ''' <summary>
    ''' Version 15.0, encryption not supported (the connection strings say Encrypt=false), no
    ''' named instance, no MARS.
    ''' </summary>
    Private Shared Sub WritePreLogin(reply As TokenWriter)
        Dim options As Byte()() = {
            New Byte() {15, 0, &H7, &HD0, 0, 0},
            New Byte() {2},
            New Byte() {0},
            New Byte() {},
            New Byte() {0}}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            reply.Byte(CByte(i))
            reply.WordBigEndian(offset)
            reply.WordBigEndian(options(i).Length)
            offset += options(i).Length
        Next
        reply.Byte(&HFF)
        For Each optionData In options
            reply.Bytes(optionData)
        Next
    End Sub

    Private Shared Sub WriteLoginAck(reply As TokenWriter)
        ' The database reported is always this fixed name, whatever database the login asked for,
        ' unlike SQL Server, which switches to the database named in LOGIN7.
        reply.EnvChange(1, "Cedar5", "master")
        reply.EnvChange(2, "us_english", "")
        reply.Byte(&HE3)
        reply.Word(3 + Collation.Length)
        reply.Byte(7)
        reply.Byte(CByte(Collation.Length))
        reply.Bytes(Collation)
        reply.Byte(0)
        Dim program As String = "SQL Server stand-in"
        reply.Byte(&HAD)
        reply.Word(1 + 4 + 1 + program.Length * 2 + 4)
        reply.Byte(1)
        reply.Bytes(New Byte() {&H74, 0, 0, &H4})
        reply.BVarChar(program)
        reply.Bytes(New Byte() {15, 0, &H7, &HD0})
        ' The packet size is always 4096; the size the client asks for in LOGIN7 is not honoured,
        ' unlike SQL Server, which accepts a requested size within its limits.
        reply.EnvChange(4, CStr(PacketSize), CStr(PacketSize))
        reply.Done(&HFD, DoneFinal, 0)
    End Sub

#Region " RPC "

    Private Sub RunProcedure(request As BinaryReader, reply As TokenWriter)
        Dim headersLength As Integer = request.ReadInt32()
        request.BaseStream.Seek(headersLength, SeekOrigin.Begin)
        Dim nameLength As Integer = request.ReadUInt16()
        Dim name As String = If(nameLength = &HFFFF, "#" & request.ReadUInt16(), New String(request.ReadChars(nameLength)))
        request.ReadUInt16() ' option flags
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        While request.BaseStream.Position < request.BaseStream.Length
            Dim paramName As String = New String(request.ReadChars(request.ReadByte())).TrimStart("@"c)
            Dim status As Byte = request.ReadByte()
            ' Output parameters (status bit 1) are read as plain inputs, and no RETURNVALUE token
            ' is ever sent back for them, whereas SQL Server returns their values after the call.
            Dim value As Object = ReadValue(request)
            ' A parameter sent as "default" (added without a value) takes the procedure's default,
            ' which here is the same as no value.
            If (status And 2) = 0 AndAlso value IsNot Nothing Then parameters(paramName) = value
        End While

        Try
            Dim result As ResultSet = mDb.Execute(name, parameters)
            If result IsNot Nothing Then
                WriteResultSet(result, reply)
                reply.Done(&HFF, DoneMore Or DoneCount, result.Rows.Count)
            End If
            ' The RETURNSTATUS token always carries 0, while SQL Server sends the value the
            ' procedure returned.
            reply.Byte(&H79)
            reply.Int(0)
            reply.Done(&HFE, DoneFinal, 0)
        Catch ex As ProcedureException
            reply.ErrorToken(ex.Number, ex.Message, name)
            reply.Done(&HFE, DoneError, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one parameter's TYPE_INFO and value. NULL comes back as Nothing.
    ''' </summary>
    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6F, &H24, &H6D ' intn, bitn, datetimen, guid, floatn
                r.ReadByte()
                Dim data As Byte() = r.ReadBytes(r.ReadByte())
                If data.Length = 0 Then Return Nothing
                Select Case type
                    Case &H26
                        Select Case data.Length
                            Case 1 : Return CInt(data(0))
                            Case 2 : Return CInt(BitConverter.ToInt16(data, 0))
                            Case 4 : Return BitConverter.ToInt32(data, 0)
                            Case Else : Return BitConverter.ToInt64(data, 0)
                        End Select
                    Case &H68 : Return data(0) <> 0
                    Case &H6F : Return FromSqlDateTime(data)
                    Case &H24 : Return New Guid(data)
                    Case Else : Return If(data.Length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
                End Select
            Case &H6A, &H6C ' decimaln, numericn
                r.ReadByte()
                r.ReadByte()
                Dim scale As Integer = r.ReadByte()
                Dim data As Byte() = r.ReadBytes(r.ReadByte())
                If data.Length = 0 Then Return Nothing
                Dim magnitude As New BigInteger(data.Skip(1).Concat(New Byte() {0}).ToArray())
                Dim result As Decimal = CDec(magnitude) / CDec(Math.Pow(10, scale))
                Return If(data(0) = 1, result, -result)
            Case &HA7, &HAF, &HE7, &HEF ' varchar, char, nvarchar, nchar
                Dim maxLength As Integer = r.ReadUInt16()
                r.ReadBytes(5)
                Dim data As Byte() = If(maxLength = &HFFFF, ReadPlp(r), ReadShortLengthData(r))
                If data Is Nothing Then Return Nothing
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Ansi.GetString(data))
            Case &HF1 ' xml, sent as UTF-16 text
                If r.ReadByte() <> 0 Then
                    r.ReadChars(r.ReadByte())
                    r.ReadChars(r.ReadByte())
                    r.ReadChars(r.ReadUInt16())
                End If
                Dim data As Byte() = ReadPlp(r)
                If data Is Nothing Then Return Nothing
                Return Encoding.Unicode.GetString(data).TrimStart(ChrW(&HFEFF))
            Case Else
                Throw New NotSupportedException(String.Format("parameter type 0x{0:X2}", type))
        End Select
    End Function

    Private Shared Function ReadShortLengthData(r As BinaryReader) As Byte()
        Dim length As Integer = r.ReadUInt16()
        Return If(length = &HFFFF, Nothing, r.ReadBytes(length))
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk As Integer = r.ReadInt32()
            If chunk = 0 Then Return data.ToArray()
            data.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

    Private Shared ReadOnly SqlEpoch As New DateTime(1900, 1, 1)

    Private Shared Function FromSqlDateTime(data As Byte()) As DateTime
        Dim days As Integer = BitConverter.ToInt32(data, 0)
        Dim ticks As UInteger = BitConverter.ToUInt32(data, 4)
        Return SqlEpoch.AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3))
    End Function

#End Region

#Region " Results "

    Private Shared Sub WriteResultSet(result As ResultSet, reply As TokenWriter)
        reply.Byte(&H81)
        reply.Word(result.Columns.Count)
        For Each column In result.Columns
            reply.Int(0)
            reply.Word(1) ' nullable
            Select Case column.Type
                Case ColumnType.Text
                    reply.Byte(&HE7)
                    reply.Word(&HFFFF) ' nvarchar(max)
                    reply.Bytes(Collation)
                Case ColumnType.Int, ColumnType.SmallInt
                    reply.Byte(&H26)
                    reply.Byte(If(column.Type = ColumnType.Int, CByte(4), CByte(2)))
                Case ColumnType.DateTime
                    reply.Byte(&H6F)
                    reply.Byte(8)
                Case ColumnType.Guid
                    reply.Byte(&H24)
                    reply.Byte(16)
                Case ColumnType.Decimal
                    reply.Bytes(New Byte() {&H6A, 17, 38, ResultSet.DecimalScale})
            End Select
            reply.BVarChar(column.Name)
        Next
        For Each row In result.Rows
            reply.Byte(&HD1)
            For i As Integer = 0 To result.Columns.Count - 1
                WriteValue(result.Columns(i).Type, row(i), reply)
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(type As ColumnType, value As Object, reply As TokenWriter)
        If value Is Nothing Then
            If type = ColumnType.Text Then reply.Bytes(BitConverter.GetBytes(ULong.MaxValue)) Else reply.Byte(0)
            Return
        End If
        Select Case type
            Case ColumnType.Text
                Dim data As Byte() = Encoding.Unicode.GetBytes(CStr(value))
                reply.Bytes(BitConverter.GetBytes(CULng(data.Length)))
                If data.Length > 0 Then
                    reply.Int(data.Length)
                    reply.Bytes(data)
                End If
                reply.Int(0)
            Case ColumnType.Int
                reply.Byte(4)
                reply.Int(CInt(value))
            Case ColumnType.SmallInt
                reply.Byte(2)
                reply.Bytes(BitConverter.GetBytes(CShort(value)))
            Case ColumnType.DateTime
                Dim time As DateTime = CDate(value)
                reply.Byte(8)
                reply.Int(CInt((time.Date - SqlEpoch).TotalDays))
                reply.Int(CInt(Math.Round(time.TimeOfDay.TotalMilliseconds * 3 / 10)))
            Case ColumnType.Guid
                reply.Byte(16)
                reply.Bytes(CType(value, Guid).ToByteArray())
            Case ColumnType.Decimal
                Dim scaled As Decimal = Math.Round(CDec(value) * CDec(Math.Pow(10, ResultSet.DecimalScale)))
                Dim magnitude As Byte() = New BigInteger(Math.Abs(scaled)).ToByteArray()
                reply.Byte(17)
                reply.Byte(If(scaled < 0, CByte(0), CByte(1)))
                reply.Bytes(magnitude.Concat(New Byte(15 - magnitude.Length) {}).ToArray())
        End Select
    End Sub

#End Region

End Class

''' <summary>
''' Builds a token stream in TDS byte order (little-endian unless named otherwise).
''' </summary>
Public Class TokenWriter
    Private ReadOnly mData As New MemoryStream

    Public Sub [Byte](value As Byte)
        mData.WriteByte(value)
    End Sub

    Public Sub Bytes(value As Byte())
        mData.Write(value, 0, value.Length)
    End Sub

    Public Sub Word(value As Integer)
        Bytes(BitConverter.GetBytes(CUShort(value)))
    End Sub

    Public Sub WordBigEndian(value As Integer)
        [Byte](CByte(value >> 8))
        [Byte](CByte(value And &HFF))
    End Sub

    Public Sub Int(value As Integer)
        Bytes(BitConverter.GetBytes(value))
    End Sub

    Public Sub BVarChar(value As String)
        [Byte](CByte(value.Length))
        Bytes(Encoding.Unicode.GetBytes(value))
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        [Byte](&HE3)
        Word(3 + (newValue.Length + oldValue.Length) * 2)
        [Byte](type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub Done(token As Byte, status As Short, rowCount As Long)
        [Byte](token)
        Word(status)
        Word(0)
        Bytes(BitConverter.GetBytes(rowCount))
    End Sub

    Public Sub ErrorToken(number As Integer, message As String, procedure As String)
        Dim server As String = "stand-in"
        [Byte](&HAA)
        Word(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + procedure.Length * 2 + 4)
        Int(number)
        [Byte](1)
        [Byte](16)
        Word(message.Length)
        Bytes(Encoding.Unicode.GetBytes(message))
        BVarChar(server)
        BVarChar(procedure)
        Int(1)
    End Sub

    Public Function ToArray() As Byte()
        Return mData.ToArray()
    End Function
End Class
