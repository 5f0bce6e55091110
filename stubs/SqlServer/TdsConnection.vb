' Stand-in for SQL Server, for the tests and the example: one client connection speaking TDS 7.4
' (PRELOGIN, LOGIN7, SQLBatch, RPC, Attention), each request handed to the T-SQL engine.

''' <summary>Serves one TCP client until it disconnects.</summary>
Friend Class TdsConnection

    Private Const PacketSqlBatch As Byte = &H1
    Private Const PacketRpc As Byte = &H3
    Private Const PacketReply As Byte = &H4
    Private Const PacketAttention As Byte = &H6
    Private Const PacketTransactionManager As Byte = &HE
    Private Const PacketLogin7 As Byte = &H10
    Private Const PacketPrelogin As Byte = &H12

    Private Const TokenColMetadata As Byte = &H81
    Private Const TokenRow As Byte = &HD1
    Private Const TokenReturnStatus As Byte = &H79
    Private Const TokenReturnValue As Byte = &HAC
    Private Const TokenError As Byte = &HAA
    Private Const TokenLoginAck As Byte = &HAD
    Private Const TokenFeatureExtAck As Byte = &HAE
    Private Const TokenEnvChange As Byte = &HE3
    Private Const TokenDone As Byte = &HFD
    Private Const TokenDoneProc As Byte = &HFE
    Private Const TokenDoneInProc As Byte = &HFF

    Private Const DoneFinal As Integer = &H0
    Private Const DoneMore As Integer = &H1
    Private Const DoneError As Integer = &H2
    Private Const DoneCount As Integer = &H10
    Private Const DoneAttn As Integer = &H20

    Private Const CmdSelect As Integer = &HC1
    Private Const CmdUpdate As Integer = &HC5

    Private Const ProcIdExecuteSql As Integer = 10

    Private Const ServerName As String = "LORBEDOR-STANDIN"

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _engine As TSqlEngine
    Private ReadOnly _spid As Integer
    Private _packetSize As Integer = 4096
    Private _packetId As Integer = 1
    Private _database As String = "LorbeDor"

    Public Sub New(client As TcpClient, engine As TSqlEngine, spid As Integer)
        _client = client
        _client.NoDelay = True
        _stream = client.GetStream()
        _engine = engine
        _spid = spid
    End Sub

    Public Sub Close()
        Try
            _client.Close()
        Catch
        End Try
    End Sub

    ''' <summary>Reads and answers messages until the client closes the connection.</summary>
    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim payload = ReadMessage(type)
                If payload Is Nothing Then Exit Do
                Dim reply As Byte()
                Try
                    reply = Handle(type, payload)
                Catch ex As Exception
                    reply = ErrorReply(ex.Message, TokenDone)
                End Try
                If reply IsNot Nothing Then SendMessage(reply)
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As SocketException
        Finally
            Close()
        End Try
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Packets

    Private Function ReadExactly(buffer As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _stream.Read(buffer, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>One whole message (its packets' data concatenated up to EOM); Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Using ms As New MemoryStream()
            Dim header(7) As Byte
            Do
                If Not ReadExactly(header, 8) Then Return Nothing
                type = header(0)
                Dim status = header(1)
                Dim length = (CInt(header(2)) << 8) Or header(3)
                If length < 8 Then Throw New IOException("Bad TDS packet length.")
                Dim data(length - 9) As Byte
                If Not ReadExactly(data, length - 8) Then Return Nothing
                ms.Write(data, 0, data.Length)
                If (status And &H1) <> 0 Then Exit Do
            Loop
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>Sends a reply (type 4), split at the packet size, EOM on the last packet.</summary>
    Private Sub SendMessage(payload As Byte())
        Dim chunkMax = _packetSize - 8
        Dim offset = 0
        Using ms As New MemoryStream()
            Do
                Dim chunk = Math.Min(chunkMax, payload.Length - offset)
                Dim last = offset + chunk >= payload.Length
                Dim total = chunk + 8
                ms.WriteByte(PacketReply)
                ms.WriteByte(CByte(If(last, 1, 0)))
                ms.WriteByte(CByte((total >> 8) And &HFF))
                ms.WriteByte(CByte(total And &HFF))
                ms.WriteByte(CByte((_spid >> 8) And &HFF))
                ms.WriteByte(CByte(_spid And &HFF))
                ms.WriteByte(CByte(_packetId And &HFF))
                ms.WriteByte(0)
                _packetId = (_packetId + 1) And &HFF
                ms.Write(payload, offset, chunk)
                offset += chunk
                If last Then Exit Do
            Loop
            Dim bytes = ms.ToArray()
            _stream.Write(bytes, 0, bytes.Length)
            _stream.Flush()
        End Using
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Requests

    Private Function Handle(type As Byte, payload As Byte()) As Byte()
        Select Case type
            Case PacketPrelogin : Return PreloginReply()
            Case PacketLogin7 : Return LoginReply(payload)
            Case PacketSqlBatch : Return BatchReply(payload)
            Case PacketRpc : Return RpcReply(payload)
            Case PacketAttention
                ' Requests run to completion before the next message is read, so there is nothing
                ' to cancel and the DONE carrying the attention flag goes out straight away; SQL
                ' Server sends it only after stopping the request that was running.
                Dim w As New TdsWriter()
                WriteDone(w, TokenDone, DoneAttn, 0, 0)
                Return w.ToArray()
            Case PacketTransactionManager
                ' SQL Server accepts these requests to begin, commit and roll back transactions;
                ' here each one gets an error reply instead.
                Return ErrorReply("Transactions are not supported by the SQL Server stand-in.", TokenDone)
            Case Else
                Return ErrorReply($"TDS packet type 0x{type:X2} is not supported by the SQL Server stand-in.", TokenDone)
        End Select
    End Function

    Private Function PreloginReply() As Byte()
        ' Options: VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS, then the terminator and data.
        Dim options = {(Token:=&H0, Data:=New Byte() {16, 0, &H7, &HD0, 0, 0}),
                       (Token:=&H1, Data:=New Byte() {&H2}),
                       (Token:=&H2, Data:=New Byte() {0}),
                       (Token:=&H3, Data:=BitConverter.GetBytes(_spid)),
                       (Token:=&H4, Data:=New Byte() {0})}
        Dim w As New TdsWriter()
        Dim offset = options.Length * 5 + 1
        For Each o In options
            w.WriteByte(o.Token)
            w.WriteUInt16BE(offset)
            w.WriteUInt16BE(o.Data.Length)
            offset += o.Data.Length
        Next
        w.WriteByte(&HFF)
        For Each o In options
            w.WriteBytes(o.Data)
        Next
        Return w.ToArray()
    End Function

    Private Function LoginReply(payload As Byte()) As Byte()
        ' Only the packet size, the option flags byte and the database name are taken from LOGIN7,
        ' so the user name and password are never checked; SQL Server verifies them and fails the
        ' login when they are wrong.
        Dim requestedSize = BitConverter.ToInt32(payload, 8)
        Dim optionFlags3 = payload(27)
        Dim dbOffset = BitConverter.ToUInt16(payload, 68), dbLength = BitConverter.ToUInt16(payload, 70)
        If dbLength > 0 AndAlso dbOffset + dbLength * 2 <= payload.Length Then
            ' Any database name is accepted as it stands; SQL Server rejects a login to a database
            ' that does not exist.
            _database = Encoding.Unicode.GetString(payload, dbOffset, dbLength * 2)
        End If
        Dim oldSize = _packetSize
        If requestedSize >= 512 AndAlso requestedSize <= 32767 Then _packetSize = requestedSize

        Dim w As New TdsWriter()
        WriteEnvChange(w, 1, _database, "master")
        w.WriteWithLength(TokenEnvChange, Sub(b)
                                              b.WriteByte(7)
                                              b.WriteByte(5)
                                              b.WriteBytes(TdsType.ServerCollation)
                                              b.WriteByte(0)
                                          End Sub)
        WriteEnvChange(w, 2, "us_english", "")
        WriteEnvChange(w, 4, _packetSize.ToString(Globalization.CultureInfo.InvariantCulture), oldSize.ToString(Globalization.CultureInfo.InvariantCulture))
        w.WriteWithLength(TokenLoginAck, Sub(b)
                                             b.WriteByte(1)
                                             b.WriteBytes({&H74, 0, 0, &H4})
                                             b.WriteBVarChar("Microsoft SQL Server")
                                             b.WriteBytes({16, 0, &H7, &HD0})
                                         End Sub)
        If (optionFlags3 And &H10) <> 0 Then
            ' SQL Server lists an acknowledgement for each requested feature it supports before
            ' the terminator; here the FEATUREEXTACK holds only the terminator, so no feature is
            ' acknowledged.
            w.WriteByte(TokenFeatureExtAck)
            w.WriteByte(&HFF)
        End If
        WriteDone(w, TokenDone, DoneFinal, 0, 0)
        ' The reply to LOGIN7 still goes in packets of the old size.
        Dim negotiated = _packetSize
        _packetSize = oldSize
        SendMessage(w.ToArray())
        _packetSize = negotiated
        Return Nothing
    End Function

    Private Shared Sub WriteEnvChange(w As TdsWriter, type As Integer, newValue As String, oldValue As String)
        w.WriteWithLength(TokenEnvChange, Sub(b)
                                              b.WriteByte(type)
                                              b.WriteBVarChar(newValue)
                                              b.WriteBVarChar(oldValue)
                                          End Sub)
    End Sub

    Private Shared Sub SkipAllHeaders(r As TdsReader)
        If r.Remaining < 4 Then Return
        Dim total = BitConverter.ToInt32(r.Data, r.Position)
        ' ALL_HEADERS is present when its total length fits; it counts its own 4 bytes.
        If total >= 4 AndAlso total <= r.Remaining Then r.Skip(total)
    End Sub

    Private Function BatchReply(payload As Byte()) As Byte()
        Dim r As New TdsReader(payload)
        SkipAllHeaders(r)
        Dim sql = r.ReadUnicode(r.Remaining \ 2)
        Dim result = _engine.ExecuteBatch(sql)
        Dim w As New TdsWriter()
        WriteItems(w, result, TokenDone)
        If result.ErrorMessage IsNot Nothing Then
            WriteError(w, result.ErrorMessage, "")
            WriteDone(w, TokenDone, DoneError, 0, 0)
        Else
            WriteDone(w, TokenDone, DoneFinal, 0, 0)
        End If
        Return w.ToArray()
    End Function

    ''' <summary>A parameter as it arrived, with its TYPE_INFO kept for the RETURNVALUE.</summary>
    Private Class RpcParam
        Public Ordinal As Integer
        Public Name As String
        Public IsOutput As Boolean
        Public Type As TdsType
        Public Value As Object
    End Class

    Private Function RpcReply(payload As Byte()) As Byte()
        Dim r As New TdsReader(payload)
        SkipAllHeaders(r)
        Dim w As New TdsWriter()
        Do
            Dim procName As String = Nothing, procId = 0
            Dim nameLength = r.ReadUInt16()
            If nameLength = &HFFFF Then
                procId = r.ReadUInt16()
            Else
                procName = r.ReadUnicode(nameLength)
            End If
            r.ReadUInt16() ' option flags
            Dim params As New List(Of RpcParam)
            While r.Remaining > 0
                Dim b = r.PeekByte()
                If b = &HFF OrElse b = &H80 Then Exit While ' batch separator: another RPC follows
                Dim p As New RpcParam With {.Ordinal = params.Count, .Name = r.ReadBVarChar()}
                Dim status = r.ReadByte()
                p.IsOutput = (status And &H1) <> 0
                p.Type = TdsType.Read(r)
                p.Value = p.Type.ReadValue(r)
                params.Add(p)
            End While
            Dim more = r.Remaining > 0
            If more Then r.ReadByte()
            WriteRpc(w, procName, procId, params, more)
            If Not more Then Exit Do
        Loop
        Return w.ToArray()
    End Function

    Private Sub WriteRpc(w As TdsWriter, procName As String, procId As Integer, params As List(Of RpcParam), more As Boolean)
        Dim result As ExecResult
        Dim finalStatus = If(more, DoneMore, DoneFinal)
        Dim displayName = If(procName, $"#{procId}")
        Try
            Dim isExecuteSql = procId = ProcIdExecuteSql OrElse
                (procName IsNot Nothing AndAlso NormaliseName(procName).Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            If isExecuteSql Then
                displayName = "sp_executesql"
                If params.Count = 0 Then Throw New InvalidOperationException("sp_executesql needs a statement.")
                Dim sql = If(TypeOf params(0).Value Is DBNull, "", CStr(params(0).Value))
                ' The second parameter, the parameter declaration string, is skipped unread; SQL
                ' Server parses it to name and type the parameters that follow.
                result = _engine.ExecuteSql(sql, ToSqlParams(params.Skip(2)))
            ElseIf procName IsNot Nothing Then
                displayName = NormaliseName(procName)
                result = _engine.ExecuteProcedure(displayName, ToSqlParams(params))
            Else
                ' SQL Server also accepts other system procedure ids, such as those of the cursor
                ' and prepare procedures; here sp_executesql is the only one handled by id.
                Throw New NotSupportedException($"System procedure id {procId} is not supported by the SQL Server stand-in.")
            End If
        Catch ex As Exception
            WriteError(w, ex.Message, displayName)
            WriteDone(w, TokenDoneProc, finalStatus Or DoneError, 0, 0)
            Return
        End Try

        WriteItems(w, result, TokenDoneInProc)
        If result.ErrorMessage IsNot Nothing Then
            WriteError(w, result.ErrorMessage, displayName)
            WriteDone(w, TokenDoneProc, finalStatus Or DoneError, 0, 0)
            Return
        End If
        w.WriteByte(TokenReturnStatus)
        w.WriteInt32(result.ReturnStatus)
        For Each p In params
            If Not p.IsOutput Then Continue For
            Dim value As Object = Nothing
            If Not result.OutputValues.TryGetValue(p.Name, value) Then value = DBNull.Value
            w.WriteByte(TokenReturnValue)
            w.WriteUInt16(p.Ordinal)
            w.WriteBVarChar(p.Name)
            w.WriteByte(&H1)
            w.WriteUInt32(0UI)     ' user type
            w.WriteUInt16(&H1)     ' flags: nullable
            w.WriteBytes(p.Type.Raw)
            p.Type.WriteValue(w, value)
        Next
        WriteDone(w, TokenDoneProc, finalStatus, 0, 0)
    End Sub

    ''' <summary>Strips [ ] and a dbo. owner from a procedure name.</summary>
    Private Shared Function NormaliseName(name As String) As String
        Dim parts = name.Split("."c).Select(Function(s) s.Trim().TrimStart("["c).TrimEnd("]"c)).ToList()
        Return parts(parts.Count - 1)
    End Function

    Private Shared Function ToSqlParams(params As IEnumerable(Of RpcParam)) As List(Of SqlParam)
        Return params.Select(Function(p) New SqlParam With {.Name = p.Name, .Value = p.Value, .IsOutput = p.IsOutput}).ToList()
    End Function

    ' ---------------------------------------------------------------------------------------------
    ' Reply tokens

    ''' <summary>Each result set (COLMETADATA, ROWs, done with its count) and each row count, in order.</summary>
    Private Shared Sub WriteItems(w As TdsWriter, result As ExecResult, doneToken As Byte)
        For Each item In result.Items
            Dim rs = item.ResultSet
            If rs IsNot Nothing AndAlso rs.Columns.Count > 0 Then
                WriteResultSet(w, rs)
                WriteDone(w, doneToken, DoneMore Or DoneCount, CmdSelect, rs.Rows.Count)
            ElseIf item.RowCount >= 0 Then
                WriteDone(w, doneToken, DoneMore Or DoneCount, CmdUpdate, item.RowCount)
            End If
        Next
    End Sub

    Private Shared Sub WriteResultSet(w As TdsWriter, rs As ResultSet)
        Dim types As New List(Of TdsType)
        For i = 0 To rs.Columns.Count - 1
            Dim index = i
            types.Add(TdsType.ForColumn(rs.Columns(i).TypeName,
                rs.Rows.Select(Function(row) If(index < row.Length, row(index), DBNull.Value))))
        Next
        w.WriteByte(TokenColMetadata)
        w.WriteUInt16(rs.Columns.Count)
        For i = 0 To rs.Columns.Count - 1
            w.WriteUInt32(0UI)   ' user type
            w.WriteUInt16(&H9)   ' flags: nullable, updateable unknown
            w.WriteBytes(types(i).Raw)
            w.WriteBVarChar(rs.Columns(i).Name)
        Next
        For Each row In rs.Rows
            w.WriteByte(TokenRow)
            For i = 0 To rs.Columns.Count - 1
                types(i).WriteValue(w, If(i < row.Length, row(i), DBNull.Value))
            Next
        Next
    End Sub

    Private Shared Sub WriteDone(w As TdsWriter, token As Byte, status As Integer, curCmd As Integer, count As Long)
        w.WriteByte(token)
        w.WriteUInt16(status)
        w.WriteUInt16(curCmd)
        w.WriteInt64(count)
    End Sub

    Private Shared Sub WriteError(w As TdsWriter, message As String, procName As String)
        w.WriteWithLength(TokenError, Sub(b)
                                          b.WriteInt32(50000)
                                          b.WriteByte(1)    ' state
                                          b.WriteByte(16)   ' class
                                          b.WriteUSVarChar(message)
                                          b.WriteBVarChar(ServerName)
                                          b.WriteBVarChar(If(procName, ""))
                                          b.WriteInt32(1)   ' line
                                      End Sub)
    End Sub

    Private Shared Function ErrorReply(message As String, doneToken As Byte) As Byte()
        Dim w As New TdsWriter()
        WriteError(w, message, "")
        WriteDone(w, doneToken, DoneError, 0, 0)
        Return w.ToArray()
    End Function

End Class
