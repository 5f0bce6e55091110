' Stand-in for SQL Server, for the tests and the example: byte-level reading and writing of TDS
' message contents (little-endian numbers, UCS-2 strings, B_VARCHAR / US_VARCHAR, PLP chunks).

''' <summary>Reads a TDS message's payload (all its packets concatenated).</summary>
Friend Class TdsReader
    Public ReadOnly Data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Position
        End Get
    End Property

    Private Sub Need(count As Integer)
        If count < 0 OrElse Position + count > Data.Length Then
            Throw New InvalidDataException($"TDS message too short: need {count} bytes at {Position} of {Data.Length}.")
        End If
    End Sub

    Public Function ReadByte() As Byte
        Need(1)
        Dim b = Data(Position)
        Position += 1
        Return b
    End Function

    Public Function PeekByte() As Byte
        Need(1)
        Return Data(Position)
    End Function

    Public Function ReadBytes(count As Integer) As Byte()
        Need(count)
        Dim b(count - 1) As Byte
        Buffer.BlockCopy(Data, Position, b, 0, count)
        Position += count
        Return b
    End Function

    Public Sub Skip(count As Integer)
        Need(count)
        Position += count
    End Sub

    Public Function ReadUInt16() As Integer
        Need(2)
        Dim v = CInt(Data(Position)) Or (CInt(Data(Position + 1)) << 8)
        Position += 2
        Return v
    End Function

    Public Function ReadInt32() As Integer
        Need(4)
        Dim v = BitConverter.ToInt32(Data, Position)
        Position += 4
        Return v
    End Function

    Public Function ReadUInt32() As UInteger
        Need(4)
        Dim v = BitConverter.ToUInt32(Data, Position)
        Position += 4
        Return v
    End Function

    Public Function ReadInt64() As Long
        Need(8)
        Dim v = BitConverter.ToInt64(Data, Position)
        Position += 8
        Return v
    End Function

    Public Function ReadUInt64() As ULong
        Need(8)
        Dim v = BitConverter.ToUInt64(Data, Position)
        Position += 8
        Return v
    End Function

    ''' <summary>chars UCS-2 characters.</summary>
    Public Function ReadUnicode(chars As Integer) As String
        Need(chars * 2)
        Dim s = Encoding.Unicode.GetString(Data, Position, chars * 2)
        Position += chars * 2
        Return s
    End Function

    ''' <summary>B_VARCHAR: a length byte (characters), then UCS-2.</summary>
    Public Function ReadBVarChar() As String
        Return ReadUnicode(ReadByte())
    End Function

    ''' <summary>A PLP value: ULONGLONG total length (all ones = NULL), then chunks ended by a zero chunk. Nothing when NULL.</summary>
    Public Function ReadPlp() As Byte()
        Dim total = ReadUInt64()
        If total = ULong.MaxValue Then Return Nothing
        Using ms As New MemoryStream()
            Do
                Dim chunk = CInt(ReadUInt32())
                If chunk = 0 Then Exit Do
                Need(chunk)
                ms.Write(Data, Position, chunk)
                Position += chunk
            Loop
            Return ms.ToArray()
        End Using
    End Function
End Class

''' <summary>Builds the payload of a reply message.</summary>
Friend Class TdsWriter
    Private ReadOnly _ms As New MemoryStream()

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(_ms.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return _ms.ToArray()
    End Function

    Public Sub WriteByte(b As Integer)
        _ms.WriteByte(CByte(b And &HFF))
    End Sub

    Public Sub WriteBytes(b As Byte())
        _ms.Write(b, 0, b.Length)
    End Sub

    Public Sub WriteUInt16(v As Integer)
        _ms.WriteByte(CByte(v And &HFF))
        _ms.WriteByte(CByte((v >> 8) And &HFF))
    End Sub

    Public Sub WriteUInt16BE(v As Integer)
        _ms.WriteByte(CByte((v >> 8) And &HFF))
        _ms.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub WriteInt32(v As Integer)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUInt32(v As UInteger)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteInt64(v As Long)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUInt64(v As ULong)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUnicode(s As String)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub WriteBVarChar(s As String)
        s = If(s, "")
        If s.Length > Byte.MaxValue Then s = s.Substring(0, Byte.MaxValue)
        WriteByte(s.Length)
        WriteUnicode(s)
    End Sub

    Public Sub WriteUSVarChar(s As String)
        s = If(s, "")
        If s.Length > UShort.MaxValue Then s = s.Substring(0, UShort.MaxValue)
        WriteUInt16(s.Length)
        WriteUnicode(s)
    End Sub

    ''' <summary>A PLP value (Nothing = NULL): total length, one chunk, the terminator.</summary>
    Public Sub WritePlp(b As Byte())
        If b Is Nothing Then
            WriteUInt64(ULong.MaxValue)
            Return
        End If
        WriteUInt64(CULng(b.Length))
        If b.Length > 0 Then
            WriteUInt32(CUInt(b.Length))
            WriteBytes(b)
        End If
        WriteUInt32(0UI)
    End Sub

    ''' <summary>Writes a token that starts with a USHORT length: the body is built by fill.</summary>
    Public Sub WriteWithLength(token As Integer, fill As Action(Of TdsWriter))
        Dim body As New TdsWriter()
        fill(body)
        WriteByte(token)
        WriteUInt16(body.Length)
        WriteBytes(body.ToArray())
    End Sub
End Class
