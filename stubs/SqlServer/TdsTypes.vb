' Stand-in for SQL Server, for the tests and the example: TDS TYPE_INFO (the data types of RPC
' parameters, result columns and return values) and the encoding of values in each type.

''' <summary>One TYPE_INFO: the type byte, its length / precision / scale / collation and its exact bytes.</summary>
Friend Class TdsType
    Public Const NullType As Byte = &H1F
    Public Const Int1 As Byte = &H30
    Public Const Bit As Byte = &H32
    Public Const Int2 As Byte = &H34
    Public Const Int4 As Byte = &H38
    Public Const DateTim4 As Byte = &H3A
    Public Const Flt4 As Byte = &H3B
    Public Const Money As Byte = &H3C
    Public Const DateTime As Byte = &H3D
    Public Const Flt8 As Byte = &H3E
    Public Const Money4 As Byte = &H7A
    Public Const Int8 As Byte = &H7F
    Public Const Guid As Byte = &H24
    Public Const IntN As Byte = &H26
    Public Const BitN As Byte = &H68
    Public Const DecimalType As Byte = &H37
    Public Const NumericType As Byte = &H3F
    Public Const DecimalN As Byte = &H6A
    Public Const NumericN As Byte = &H6C
    Public Const FltN As Byte = &H6D
    Public Const MoneyN As Byte = &H6E
    Public Const DateTimN As Byte = &H6F
    Public Const DateN As Byte = &H28
    Public Const TimeN As Byte = &H29
    Public Const DateTime2N As Byte = &H2A
    Public Const DateTimeOffsetN As Byte = &H2B
    Public Const Char8 As Byte = &H2F
    Public Const VarChar8 As Byte = &H27
    Public Const Binary8 As Byte = &H2D
    Public Const VarBinary8 As Byte = &H25
    Public Const BigVarBinary As Byte = &HA5
    Public Const BigVarChar As Byte = &HA7
    Public Const BigBinary As Byte = &HAD
    Public Const BigChar As Byte = &HAF
    Public Const NVarChar As Byte = &HE7
    Public Const NChar As Byte = &HEF
    Public Const Image As Byte = &H22
    Public Const Text As Byte = &H23
    Public Const NText As Byte = &H63

    ''' <summary>The collation this server reports and uses for its text columns: Latin1, case-insensitive (SortId 52).</summary>
    Public Shared ReadOnly ServerCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Id As Byte
    ''' <summary>Length from TYPE_INFO (bytes), or the size of a fixed-length type. &HFFFF with a USHORT length type = PLP (MAX).</summary>
    Public MaxLength As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Collation As Byte()
    ''' <summary>The TYPE_INFO bytes exactly as read or written.</summary>
    Public Raw As Byte()

    Public ReadOnly Property IsUShortLength As Boolean
        Get
            Select Case Id
                Case BigVarBinary, BigVarChar, BigBinary, BigChar, NVarChar, NChar : Return True
            End Select
            Return False
        End Get
    End Property

    Public ReadOnly Property IsPlp As Boolean
        Get
            Return IsUShortLength AndAlso MaxLength = &HFFFF
        End Get
    End Property

    Public ReadOnly Property IsLongLength As Boolean
        Get
            Return Id = Image OrElse Id = Text OrElse Id = NText
        End Get
    End Property

    Public Shared Function FixedSize(id As Byte) As Integer
        Select Case id
            Case NullType : Return 0
            Case Int1, Bit : Return 1
            Case Int2 : Return 2
            Case Int4, DateTim4, Flt4, Money4 : Return 4
            Case Money, DateTime, Flt8, Int8 : Return 8
        End Select
        Return -1
    End Function

    ''' <summary>Reads a TYPE_INFO as a client sends it in an RPC parameter.</summary>
    Public Shared Function Read(r As TdsReader) As TdsType
        Dim start = r.Position
        Dim t As New TdsType With {.Id = r.ReadByte()}
        Select Case t.Id
            Case NullType, Int1, Bit, Int2, Int4, DateTim4, Flt4, Money, DateTime, Flt8, Money4, Int8
                t.MaxLength = FixedSize(t.Id)
            Case Guid, IntN, BitN, FltN, MoneyN, DateTimN, Binary8, VarBinary8
                t.MaxLength = r.ReadByte()
            Case Char8, VarChar8
                t.MaxLength = r.ReadByte()
            Case DecimalType, NumericType, DecimalN, NumericN
                t.MaxLength = r.ReadByte()
                t.Precision = r.ReadByte()
                t.Scale = r.ReadByte()
            Case DateN
                t.MaxLength = 3
            Case TimeN, DateTime2N, DateTimeOffsetN
                t.Scale = r.ReadByte()
            Case BigVarBinary, BigBinary
                t.MaxLength = r.ReadUInt16()
            Case BigVarChar, BigChar, NVarChar, NChar
                t.MaxLength = r.ReadUInt16()
                t.Collation = r.ReadBytes(5)
            Case Image
                t.MaxLength = r.ReadInt32()
            Case Text, NText
                t.MaxLength = r.ReadInt32()
                t.Collation = r.ReadBytes(5)
            Case Else
                Throw New NotSupportedException($"TDS data type 0x{t.Id:X2} is not supported by the SQL Server stand-in.")
        End Select
        t.Raw = New Byte(r.Position - start - 1) {}
        Buffer.BlockCopy(r.Data, start, t.Raw, 0, t.Raw.Length)
        Return t
    End Function

    ''' <summary>Reads a parameter value of this type: a .NET value or DBNull.Value.</summary>
    Public Function ReadValue(r As TdsReader) As Object
        Select Case Id
            Case NullType : Return DBNull.Value
            Case Int1 : Return r.ReadByte()
            Case Bit : Return r.ReadByte() <> 0
            Case Int2 : Return BitConverter.ToInt16(r.ReadBytes(2), 0)
            Case Int4 : Return r.ReadInt32()
            Case Int8 : Return r.ReadInt64()
            Case Flt4 : Return CDbl(BitConverter.ToSingle(r.ReadBytes(4), 0))
            Case Flt8 : Return BitConverter.ToDouble(r.ReadBytes(8), 0)
            Case Money, Money4, DateTime, DateTim4
                Return DecodeFixed(Id, r.ReadBytes(MaxLength))
            Case DateN
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Return DecodeDate(r.ReadBytes(n))
            Case TimeN, DateTime2N, DateTimeOffsetN
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Return DecodeTimeTypes(r.ReadBytes(n))
            Case Guid, IntN, BitN, FltN, MoneyN, DateTimN, DecimalType, NumericType, DecimalN, NumericN
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Return DecodeNullable(r.ReadBytes(n))
            Case Char8, VarChar8, Binary8, VarBinary8
                Dim n = r.ReadByte()
                If n = &HFF Then Return DBNull.Value
                Return DecodeBytes(r.ReadBytes(n))
            Case Else
                If IsPlp Then
                    Dim b = r.ReadPlp()
                    If b Is Nothing Then Return DBNull.Value
                    Return DecodeBytes(b)
                ElseIf IsUShortLength Then
                    Dim n = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    Return DecodeBytes(r.ReadBytes(n))
                ElseIf IsLongLength Then
                    Dim n = r.ReadInt32()
                    If n = -1 Then Return DBNull.Value
                    Return DecodeBytes(r.ReadBytes(n))
                End If
        End Select
        Throw New NotSupportedException($"TDS data type 0x{Id:X2} is not supported by the SQL Server stand-in.")
    End Function

    Private Shared ReadOnly BaseDate1900 As New Date(1900, 1, 1)

    Private Shared Function DecodeFixed(id As Byte, b As Byte()) As Object
        Select Case id
            Case Money
                Dim hi = CLng(BitConverter.ToInt32(b, 0)), lo = CLng(BitConverter.ToUInt32(b, 4))
                Return CDec((hi << 32) Or lo) / 10000D
            Case Money4
                Return CDec(BitConverter.ToInt32(b, 0)) / 10000D
            Case DateTime
                Dim days = BitConverter.ToInt32(b, 0), ticks = BitConverter.ToUInt32(b, 4)
                Return BaseDate1900.AddDays(days).AddTicks(CLng(Math.Floor(ticks / 0.3 + 0.5)) * TimeSpan.TicksPerMillisecond)
            Case DateTim4
                Return BaseDate1900.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
        End Select
        Throw New NotSupportedException()
    End Function

    Private Function DecodeNullable(b As Byte()) As Object
        Select Case Id
            Case Guid : Return New System.Guid(b)
            Case IntN
                Select Case b.Length
                    Case 1 : Return b(0)
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case BitN : Return b(0) <> 0
            Case FltN
                If b.Length = 4 Then Return CDbl(BitConverter.ToSingle(b, 0))
                Return BitConverter.ToDouble(b, 0)
            Case MoneyN : Return DecodeFixed(If(b.Length = 4, Money4, Money), b)
            Case DateTimN : Return DecodeFixed(If(b.Length = 4, DateTim4, DateTime), b)
            Case Else ' decimal / numeric: sign byte, little-endian magnitude
                Dim mag(b.Length - 1) As Byte
                Buffer.BlockCopy(b, 1, mag, 0, b.Length - 1)
                Dim n As New System.Numerics.BigInteger(mag) ' last byte is 0: positive
                If b(0) = 0 Then n = -n
                Return BigToDecimal(n, Scale)
        End Select
    End Function

    Private Shared Function BigToDecimal(n As System.Numerics.BigInteger, scale As Integer) As Object
        Dim s = scale
        ' Decimal holds 96 bits: drop trailing digits that don't fit (a real decimal(38) can exceed it).
        While System.Numerics.BigInteger.Abs(n) > New System.Numerics.BigInteger(Decimal.MaxValue) AndAlso s > 0
            n = System.Numerics.BigInteger.Divide(n, 10)
            s -= 1
        End While
        If System.Numerics.BigInteger.Abs(n) > New System.Numerics.BigInteger(Decimal.MaxValue) Then Return CDbl(n)
        Dim d = CDec(n.ToString(Globalization.CultureInfo.InvariantCulture))
        Return New Decimal(Decimal.GetBits(d)(0), Decimal.GetBits(d)(1), Decimal.GetBits(d)(2), d < 0, CByte(s))
    End Function

    Private Shared Function DecodeDate(b As Byte()) As Date
        Dim days = CInt(b(0)) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
        Return Date.MinValue.AddDays(days)
    End Function

    Private Function DecodeTimeTypes(b As Byte()) As Object
        Dim timeLen = If(Scale <= 2, 3, If(Scale <= 4, 4, 5))
        Dim units As Long = 0
        For i = timeLen - 1 To 0 Step -1
            units = (units << 8) Or b(i)
        Next
        Dim ticks = units * CLng(Math.Pow(10, 7 - Scale))
        If Id = TimeN Then Return New TimeSpan(ticks)
        Dim d = DecodeDate(New Byte() {b(timeLen), b(timeLen + 1), b(timeLen + 2)}).AddTicks(ticks)
        If Id = DateTimeOffsetN Then
            Dim offsetMinutes = BitConverter.ToInt16(b, timeLen + 3)
            Return d.AddMinutes(offsetMinutes) ' local time of the offset
        End If
        Return d
    End Function

    Private Function DecodeBytes(b As Byte()) As Object
        Select Case Id
            Case NVarChar, NChar, NText : Return Encoding.Unicode.GetString(b)
            ' Single-byte text is decoded as Latin-1 whatever collation came with the type; SQL
            ' Server uses the code page of the collation, which for Latin1 collations is
            ' Windows-1252, and that differs from Latin-1 in bytes 0x80 to 0x9F.
            Case BigVarChar, BigChar, Text, Char8, VarChar8 : Return Encoding.Latin1.GetString(b)
            Case Else : Return b
        End Select
    End Function

    ' ---------------------------------------------------------------------------------------------
    ' Writing

    ''' <summary>A result column's type from the engine's T-SQL type name; values decide what is unknown.</summary>
    Public Shared Function ForColumn(typeName As String, values As IEnumerable(Of Object)) As TdsType
        Dim name = If(typeName, "").Trim().ToLowerInvariant()
        Dim args As String = Nothing
        Dim paren = name.IndexOf("("c)
        If paren >= 0 Then
            args = name.Substring(paren + 1).TrimEnd(")"c, " "c)
            name = name.Substring(0, paren).Trim()
        End If
        Select Case name
            Case "int", "integer" : Return Make(IntN, 4)
            Case "bigint" : Return Make(IntN, 8)
            Case "smallint" : Return Make(IntN, 2)
            Case "tinyint" : Return Make(IntN, 1)
            Case "bit", "boolean" : Return Make(BitN, 1)
            Case "decimal", "numeric", "money", "smallmoney"
                ' With no arguments, decimal and numeric get scale 4 here; in SQL Server a bare
                ' decimal or numeric has scale 0.
                Dim p = 18, s = 4
                ' money and smallmoney columns go out as DECIMALN with scale 4; SQL Server sends
                ' them as MONEYN.
                If name = "money" Then p = 19
                If name = "smallmoney" Then p = 10
                If args IsNot Nothing Then
                    Dim parts = args.Split(","c)
                    Integer.TryParse(parts(0).Trim(), p)
                    s = 0
                    If parts.Length > 1 Then Integer.TryParse(parts(1).Trim(), s)
                End If
                p = Math.Max(1, Math.Min(38, p))
                s = Math.Max(0, Math.Min(p, s))
                Return MakeDecimal(p, s)
            ' float, real and double all become an 8-byte FLTN, while SQL Server sends a column of
            ' type real as a 4-byte FLTN.
            Case "float", "real", "double" : Return Make(FltN, 8)
            ' date, datetime2 and time all go out as an 8-byte DATETIMN, which carries a date and
            ' datetime precision; SQL Server sends them as DATEN, DATETIME2N and TIMEN.
            Case "datetime", "smalldatetime", "date", "datetime2", "time" : Return Make(DateTimN, 8)
            ' Every binary type, rowversion included, goes out as varbinary(max); SQL Server keeps
            ' binary(n) fixed-length and varbinary(n) at its declared length.
            Case "varbinary", "binary", "image", "blob", "rowversion", "timestamp" : Return MakeUShort(BigVarBinary, &HFFFF)
            ' char, varchar, text, uniqueidentifier and xml columns are all sent as NVARCHAR; SQL
            ' Server uses the single-byte text, GUID or XML type that matches the column.
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "uniqueidentifier", "sysname", "xml"
                Return StringColumn(values)
        End Select
        ' Unknown: infer from the values.
        Dim kind As Type = Nothing
        For Each v In values
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            Dim vt = v.GetType()
            If kind Is Nothing Then
                kind = vt
            ElseIf kind IsNot vt Then
                If IsIntegral(kind) AndAlso IsIntegral(vt) Then
                    kind = GetType(Long)
                ElseIf IsNumericType(kind) AndAlso IsNumericType(vt) Then
                    kind = GetType(Double)
                Else
                    kind = GetType(String)
                End If
            End If
        Next
        If kind Is Nothing OrElse kind Is GetType(String) Then Return StringColumn(values)
        If kind Is GetType(Integer) OrElse kind Is GetType(Short) OrElse kind Is GetType(Byte) Then Return Make(IntN, 4)
        If kind Is GetType(Long) Then
            For Each v In values
                If TypeOf v Is Long AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then Return Make(IntN, 8)
            Next
            Return Make(IntN, 4)
        End If
        If kind Is GetType(Boolean) Then Return Make(BitN, 1)
        If kind Is GetType(Decimal) Then Return MakeDecimal(38, 10)
        If kind Is GetType(Double) OrElse kind Is GetType(Single) Then Return Make(FltN, 8)
        If kind Is GetType(Date) Then Return Make(DateTimN, 8)
        If kind Is GetType(Byte()) Then Return MakeUShort(BigVarBinary, &HFFFF)
        Return StringColumn(values)
    End Function

    Private Shared Function IsIntegral(t As Type) As Boolean
        Return t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte)
    End Function

    Private Shared Function IsNumericType(t As Type) As Boolean
        Return IsIntegral(t) OrElse t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single)
    End Function

    Private Shared Function StringColumn(values As IEnumerable(Of Object)) As TdsType
        For Each v In values
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If ToText(v).Length > 4000 Then Return MakeUShort(NVarChar, &HFFFF)
        Next
        Return MakeUShort(NVarChar, 8000)
    End Function

    Private Shared Function Make(id As Byte, length As Integer) As TdsType
        Return New TdsType With {.Id = id, .MaxLength = length, .Raw = {id, CByte(length)}}
    End Function

    Private Shared Function MakeDecimal(precision As Integer, scale As Integer) As TdsType
        Return New TdsType With {.Id = DecimalN, .MaxLength = 17, .Precision = CByte(precision), .Scale = CByte(scale),
            .Raw = {DecimalN, 17, CByte(precision), CByte(scale)}}
    End Function

    Private Shared Function MakeUShort(id As Byte, length As Integer) As TdsType
        Dim t As New TdsType With {.Id = id, .MaxLength = length}
        Dim raw As New List(Of Byte) From {id, CByte(length And &HFF), CByte((length >> 8) And &HFF)}
        If id = NVarChar Then
            t.Collation = ServerCollation
            raw.AddRange(ServerCollation)
        End If
        t.Raw = raw.ToArray()
        Return t
    End Function

    Private Shared Function ToText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Date Then Return CDate(v).ToString(TSqlTypes.DateFormat, Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return Convert.ToHexString(CType(v, Byte()))
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        If TypeOf v Is String Then
            Dim d As Date
            Dim s = CStr(v).Trim()
            If Date.TryParse(s, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return Date.Parse(s)
        End If
        If TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return BaseDate1900.AddDays(CDbl(v))
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        Return Convert.ToDateTime(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToDecimal(v As Object) As Decimal
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
        Return Convert.ToDecimal(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToLong(v As Object) As Long
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is String Then Return CLng(Math.Round(ToDecimal(v), MidpointRounding.AwayFromZero))
        If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(Math.Truncate(ToDecimal(v)))
        Return Convert.ToInt64(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToBool(v As Object) As Boolean
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
            Return ToDecimal(s) <> 0
        End If
        Return ToDecimal(v) <> 0
    End Function

    Private Shared Function ToBytes(v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        If TypeOf v Is String Then Return Encoding.Unicode.GetBytes(CStr(v))
        If TypeOf v Is System.Guid Then Return CType(v, System.Guid).ToByteArray()
        Return Encoding.Unicode.GetBytes(ToText(v))
    End Function

    ''' <summary>Writes a value (DBNull/Nothing = NULL) in this type, converting it when it is of another .NET type.</summary>
    Public Sub WriteValue(w As TdsWriter, value As Object)
        Dim isNull = value Is Nothing OrElse TypeOf value Is DBNull
        Select Case Id
            Case Int1, Bit, Int2, Int4, Int8, Flt4, Flt8, Money, Money4, DateTime, DateTim4
                ' Fixed-length types cannot say NULL: a zero of the type stands in.
                WriteFixed(w, Id, If(isNull, 0, value))
            Case IntN, BitN, FltN, MoneyN, DateTimN
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                Dim size = MaxLength
                Dim fixedId As Byte
                Select Case Id
                    Case IntN : fixedId = If(size = 1, Int1, If(size = 2, Int2, If(size = 4, Int4, Int8)))
                    Case BitN : fixedId = Bit : size = 1
                    Case FltN : fixedId = If(size = 4, Flt4, Flt8)
                    Case MoneyN : fixedId = If(size = 4, Money4, Money)
                    Case Else : fixedId = If(size = 4, DateTim4, DateTime)
                End Select
                w.WriteByte(FixedSize(fixedId))
                WriteFixed(w, fixedId, value)
            Case DecimalType, NumericType, DecimalN, NumericN
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                WriteDecimal(w, ToDecimal(value))
            Case Guid
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                Dim g = If(TypeOf value Is System.Guid, CType(value, System.Guid), System.Guid.Parse(ToText(value)))
                w.WriteByte(16)
                w.WriteBytes(g.ToByteArray())
            Case DateN
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                w.WriteByte(3)
                WriteDays(w, ToDate(value))
            Case TimeN, DateTime2N, DateTimeOffsetN
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                Dim d = ToDate(value)
                Dim timeLen = If(Scale <= 2, 3, If(Scale <= 4, 4, 5))
                Dim units = d.TimeOfDay.Ticks \ CLng(Math.Pow(10, 7 - Scale))
                Dim total = timeLen + If(Id = TimeN, 0, 3) + If(Id = DateTimeOffsetN, 2, 0)
                w.WriteByte(total)
                For i = 0 To timeLen - 1
                    w.WriteByte(CInt((units >> (8 * i)) And &HFF))
                Next
                If Id <> TimeN Then WriteDays(w, d)
                ' The offset is always written as zero and the value's own date and time are used
                ' unchanged; SQL Server stores the time in UTC and writes the real offset beside
                ' it.
                If Id = DateTimeOffsetN Then w.WriteUInt16(0)
            Case Char8, VarChar8, Binary8, VarBinary8
                If isNull Then
                    w.WriteByte(&HFF)
                    Return
                End If
                Dim b = Truncate(EncodeForType(value))
                w.WriteByte(b.Length)
                w.WriteBytes(b)
            Case Image, Text, NText
                ' textptr + timestamp + LONG length; NULL: an empty textptr.
                If isNull Then
                    w.WriteByte(0)
                    Return
                End If
                Dim b = EncodeForType(value)
                w.WriteByte(16)
                w.WriteBytes(New Byte(15) {})
                w.WriteBytes(New Byte(7) {})
                w.WriteInt32(b.Length)
                w.WriteBytes(b)
            Case Else
                If IsPlp Then
                    w.WritePlp(If(isNull, Nothing, EncodeForType(value)))
                ElseIf IsUShortLength Then
                    If isNull Then
                        w.WriteUInt16(&HFFFF)
                        Return
                    End If
                    Dim b = Truncate(EncodeForType(value))
                    w.WriteUInt16(b.Length)
                    w.WriteBytes(b)
                Else
                    Throw New NotSupportedException($"TDS data type 0x{Id:X2} is not supported by the SQL Server stand-in.")
                End If
        End Select
    End Sub

    ''' <summary>Bytes of a value in a text or binary type; fixed-length CHAR/NCHAR/BINARY are padded.</summary>
    Private Function EncodeForType(value As Object) As Byte()
        Select Case Id
            Case NVarChar, NChar, NText
                Dim s = ToText(value)
                If Id = NChar AndAlso s.Length * 2 < MaxLength Then s = s.PadRight(MaxLength \ 2)
                Return Encoding.Unicode.GetBytes(s)
            Case BigVarChar, BigChar, Text, Char8, VarChar8
                Dim s = ToText(value)
                If (Id = BigChar OrElse Id = Char8) AndAlso s.Length < MaxLength Then s = s.PadRight(MaxLength)
                Return Encoding.Latin1.GetBytes(s)
            Case Else
                Dim b = ToBytes(value)
                If (Id = BigBinary OrElse Id = Binary8) AndAlso b.Length < MaxLength Then
                    Dim padded(MaxLength - 1) As Byte
                    Buffer.BlockCopy(b, 0, padded, 0, b.Length)
                    b = padded
                End If
                Return b
        End Select
    End Function

    ''' <summary>A value longer than the declared length is cut, as SQL Server does with an output parameter.</summary>
    Private Function Truncate(b As Byte()) As Byte()
        Dim max = MaxLength
        If Id = NVarChar OrElse Id = NChar Then max -= max Mod 2
        If max >= 0 AndAlso b.Length > max Then
            Dim c(max - 1) As Byte
            Buffer.BlockCopy(b, 0, c, 0, max)
            Return c
        End If
        Return b
    End Function

    Private Shared Sub WriteDays(w As TdsWriter, d As Date)
        Dim days = CInt((d.Date - Date.MinValue).TotalDays)
        w.WriteByte(days And &HFF)
        w.WriteByte((days >> 8) And &HFF)
        w.WriteByte((days >> 16) And &HFF)
    End Sub

    Private Shared Sub WriteFixed(w As TdsWriter, id As Byte, value As Object)
        Select Case id
            Case Int1 : w.WriteByte(CInt(ToLong(value) And &HFF))
            Case Bit : w.WriteByte(If(ToBool(value), 1, 0))
            Case Int2 : w.WriteUInt16(CInt(ToLong(value) And &HFFFF))
            Case Int4 : w.WriteInt32(CInt(ToLong(value)))
            Case Int8 : w.WriteInt64(ToLong(value))
            Case Flt4 : w.WriteBytes(BitConverter.GetBytes(CSng(Convert.ToDouble(If(TypeOf value Is Boolean, ToLong(value), value), Globalization.CultureInfo.InvariantCulture))))
            Case Flt8 : w.WriteBytes(BitConverter.GetBytes(Convert.ToDouble(If(TypeOf value Is Boolean, ToLong(value), value), Globalization.CultureInfo.InvariantCulture)))
            Case Money
                Dim units = CLng(Math.Round(ToDecimal(value) * 10000D, MidpointRounding.AwayFromZero))
                w.WriteInt32(CInt(units >> 32))
                w.WriteUInt32(CUInt(units And &HFFFFFFFFL))
            Case Money4
                w.WriteInt32(CInt(Math.Round(ToDecimal(value) * 10000D, MidpointRounding.AwayFromZero)))
            Case DateTime
                Dim d = If(TypeOf value Is Integer AndAlso CInt(value) = 0, BaseDate1900, ToDate(value))
                Dim days = CInt(Math.Floor((d.Date - BaseDate1900).TotalDays))
                Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks / TimeSpan.TicksPerMillisecond * 0.3, MidpointRounding.AwayFromZero))
                If ticks >= 25920000L Then
                    days += 1
                    ticks = 0
                End If
                w.WriteInt32(days)
                w.WriteUInt32(CUInt(ticks))
            Case DateTim4
                Dim d = If(TypeOf value Is Integer AndAlso CInt(value) = 0, BaseDate1900, ToDate(value))
                Dim minutes = CInt(Math.Round(d.TimeOfDay.TotalMinutes))
                Dim days = CInt(Math.Floor((d.Date - BaseDate1900).TotalDays))
                If minutes >= 1440 Then
                    days += 1
                    minutes = 0
                End If
                w.WriteUInt16(days)
                w.WriteUInt16(minutes)
        End Select
    End Sub

    ''' <summary>DECIMALN value: the value rounded to this type's scale; length byte, sign, 16-byte magnitude.</summary>
    Private Sub WriteDecimal(w As TdsWriter, value As Decimal)
        Dim rounded = Math.Round(value, Math.Min(CInt(Scale), 28), MidpointRounding.AwayFromZero)
        Dim bits = Decimal.GetBits(rounded)
        Dim valueScale = (bits(3) >> 16) And &HFF
        Dim mag(12) As Byte
        Buffer.BlockCopy(BitConverter.GetBytes(bits(0)), 0, mag, 0, 4)
        Buffer.BlockCopy(BitConverter.GetBytes(bits(1)), 0, mag, 4, 4)
        Buffer.BlockCopy(BitConverter.GetBytes(bits(2)), 0, mag, 8, 4)
        Dim n As New System.Numerics.BigInteger(mag) ' 13th byte 0: positive
        If valueScale < Scale Then
            n *= System.Numerics.BigInteger.Pow(10, Scale - valueScale)
        ElseIf valueScale > Scale Then
            n = System.Numerics.BigInteger.Divide(n, System.Numerics.BigInteger.Pow(10, valueScale - Scale))
        End If
        Dim raw = n.ToByteArray()
        Dim size = If(MaxLength >= 5, MaxLength, 17)
        Dim magLen = size - 1
        Dim len = raw.Length
        While len > 0 AndAlso raw(len - 1) = 0
            len -= 1
        End While
        If len > magLen Then
            size = 17
            magLen = 16
        End If
        w.WriteByte(size)
        w.WriteByte(If(rounded < 0, 0, 1))
        Dim outBytes(magLen - 1) As Byte
        Buffer.BlockCopy(raw, 0, outBytes, 0, Math.Min(len, magLen))
        w.WriteBytes(outBytes)
    End Sub
End Class
