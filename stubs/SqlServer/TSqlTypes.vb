' Stand-in for SQL Server, for the tests and the example: T-SQL types, how values are kept in SQLite
' (dates as yyyy-MM-dd HH:mm:ss.fff text, bits as 0/1, decimals as numbers) and how they come back.

Friend Module TSqlTypes

    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    ''' <summary>"nvarchar(50)" → "nvarchar".</summary>
    Public Function BaseName(typeName As String) As String
        If typeName Is Nothing Then Return Nothing
        Dim p = typeName.IndexOf("("c)
        Return If(p < 0, typeName, typeName.Substring(0, p)).Trim().ToLowerInvariant()
    End Function

    ''' <summary>The numbers inside the parentheses of a type ("max" as -1).</summary>
    Private Function TypeArgs(typeName As String) As List(Of Integer)
        Dim res As New List(Of Integer)
        Dim p = typeName.IndexOf("("c)
        If p < 0 Then Return res
        Dim q = typeName.IndexOf(")"c, p)
        If q < 0 Then q = typeName.Length
        For Each a In typeName.Substring(p + 1, q - p - 1).Split(","c)
            Dim n As Integer
            If Integer.TryParse(a.Trim(), n) Then res.Add(n) Else res.Add(-1)
        Next
        Return res
    End Function

    Public Function IsTextType(typeName As String) As Boolean
        Select Case BaseName(typeName)
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname", "uniqueidentifier", "xml"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>The declared type that SQLite gets for a T-SQL type: the same name, without "(max)".</summary>
    Public Function SqliteDeclType(typeName As String) As String
        Dim a = TypeArgs(typeName)
        If a.Contains(-1) Then Return BaseName(typeName)
        Return typeName.ToLowerInvariant()
    End Function

    ''' <summary>The result-set type of a T-SQL type (int, bigint, smallint, tinyint, bit, decimal(p,s),
    ''' float, datetime, nvarchar, varbinary); Nothing when unknown.</summary>
    Public Function MapType(typeName As String) As String
        If String.IsNullOrEmpty(typeName) Then Return Nothing
        Select Case BaseName(typeName)
            Case "nvarchar", "varchar", "char", "nchar", "text", "ntext", "sysname", "uniqueidentifier", "xml"
                Return "nvarchar"
            Case "int", "integer" : Return "int"
            Case "bigint" : Return "bigint"
            Case "smallint" : Return "smallint"
            Case "tinyint" : Return "tinyint"
            Case "bit" : Return "bit"
            Case "decimal", "numeric", "dec"
                Dim a = TypeArgs(typeName)
                If a.Count >= 2 Then Return $"decimal({a(0)},{a(1)})"
                If a.Count = 1 Then Return $"decimal({a(0)},0)"
                ' A bare decimal or numeric gets scale 4 here, whereas SQL Server defaults to
                ' decimal(18,0), so 2.5 assigned to a bare decimal stays 2.5 here instead of
                ' rounding to 3 as in SQL Server.
                Return "decimal(18,4)"
            Case "money", "smallmoney" : Return "decimal(19,4)"
            Case "float", "real", "double" : Return "float"
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset" : Return "datetime"
            Case "image", "varbinary", "binary", "timestamp", "rowversion" : Return "varbinary"
        End Select
        Return Nothing
    End Function

    Public Function DecimalScale(resultType As String) As Integer
        Dim a = TypeArgs(resultType)
        Return If(a.Count >= 2, a(1), 0)
    End Function

    Public Function FormatDate(d As Date) As String
        Return d.ToString(DateFormat, Inv)
    End Function

    Private ReadOnly DateFormats As String() = {
        DateFormat, "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm",
        "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd", "yyyyMMdd HH:mm:ss"}

    Public Function ParseDate(s As String) As Date
        Dim d As Date
        s = s.Trim()
        If s = "" Then Return New Date(1900, 1, 1)
        If Date.TryParseExact(s, DateFormats, Inv, Globalization.DateTimeStyles.None, d) Then Return d
        If Date.TryParse(s, Inv, Globalization.DateTimeStyles.None, d) Then Return d
        Throw New TSqlException($"Conversion failed when converting date and/or time from character string '{s}'.")
    End Function

    ''' <summary>A .NET value as SQLite keeps it.</summary>
    Public Function ToSqlite(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Select Case True
            Case TypeOf v Is String : Return v
            Case TypeOf v Is Date : Return FormatDate(CDate(v))
            Case TypeOf v Is DateTimeOffset : Return FormatDate(CType(v, DateTimeOffset).DateTime)
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            ' Decimals are kept as doubles, so digits beyond about 15 significant places are lost,
            ' unlike SQL Server, which stores decimal values exactly.
            Case TypeOf v Is Decimal : Return CDbl(CDec(v))
            Case TypeOf v Is Double, TypeOf v Is Single : Return CDbl(v)
            Case TypeOf v Is Guid : Return v.ToString()
            Case TypeOf v Is Byte() : Return v
            Case TypeOf v Is Integer, TypeOf v Is Long, TypeOf v Is Short, TypeOf v Is Byte, TypeOf v Is SByte,
                 TypeOf v Is UInteger, TypeOf v Is UShort
                Return CLng(v)
            Case TypeOf v Is TimeSpan : Return CType(v, TimeSpan).ToString()
            Case TypeOf v Is Char() : Return New String(CType(v, Char()))
        End Select
        Return v.ToString()
    End Function

    Private Function ConvFail(v As Object, target As String) As Exception
        Dim src = If(TypeOf v Is String, "nvarchar", If(TypeOf v Is Byte(), "varbinary", "numeric"))
        If TypeOf v Is String Then
            Return New TSqlException($"Conversion failed when converting the {src} value '{v}' to data type {target}.")
        End If
        Return New TSqlException($"Error converting data type {src} to {target}.")
    End Function

    Private Function ToDecimal(v As Object, target As String) As Decimal
        Select Case True
            Case TypeOf v Is Decimal : Return CDec(v)
            Case TypeOf v Is Double, TypeOf v Is Single
                Dim d = CDbl(v)
                If Double.IsNaN(d) OrElse Double.IsInfinity(d) OrElse Math.Abs(d) > 7.9E+28 Then Throw ConvFail(v, target)
                Return Convert.ToDecimal(d)
            Case TypeOf v Is Boolean : Return If(CBool(v), 1D, 0D)
            Case TypeOf v Is String
                Dim d As Decimal
                If Decimal.TryParse(CStr(v).Trim(), Globalization.NumberStyles.Float, Inv, d) Then Return d
                Throw ConvFail(v, target)
            Case TypeOf v Is Date, TypeOf v Is Byte(), TypeOf v Is Guid
                Throw ConvFail(v, target)
        End Select
        Return Convert.ToDecimal(v, Inv)
    End Function

    Private Function ToLong(v As Object, target As String) As Long
        Select Case True
            Case TypeOf v Is Long : Return CLng(v)
            Case TypeOf v Is String
                Dim s = CStr(v).Trim()
                If s = "" Then Return 0
                Dim n As Long
                If Long.TryParse(s, Globalization.NumberStyles.Integer, Inv, n) Then Return n
                Throw ConvFail(v, target)
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            Case TypeOf v Is Double, TypeOf v Is Single, TypeOf v Is Decimal
                Return CLng(Math.Truncate(ToDecimal(v, target)))
            Case TypeOf v Is Date, TypeOf v Is Byte(), TypeOf v Is Guid
                Throw ConvFail(v, target)
        End Select
        Return Convert.ToInt64(v, Inv)
    End Function

    ''' <summary>A value (from SQLite or a client) as the .NET value of a result-set type.</summary>
    Public Function ToNet(v As Object, resultType As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If resultType Is Nothing Then Return v
        Select Case resultType
            Case "nvarchar"
                Select Case True
                    Case TypeOf v Is String : Return v
                    ' A date becomes yyyy-MM-dd HH:mm:ss.fff text here, while SQL Server's default
                    ' datetime-to-nvarchar conversion gives a month-name form.
                    Case TypeOf v Is Date : Return FormatDate(CDate(v))
                    Case TypeOf v Is Double : Return CDbl(v).ToString("R", Inv)
                    Case TypeOf v Is Boolean : Return If(CBool(v), "1", "0")
                    Case TypeOf v Is Byte() : Return Encoding.Unicode.GetString(CType(v, Byte()))
                End Select
                Return Convert.ToString(v, Inv)
            Case "int"
                Dim n = ToLong(v, "int")
                If n < Integer.MinValue OrElse n > Integer.MaxValue Then Throw New TSqlException("Arithmetic overflow error converting expression to data type int.")
                Return CInt(n)
            Case "bigint" : Return ToLong(v, "bigint")
            Case "smallint"
                Dim n = ToLong(v, "smallint")
                If n < Short.MinValue OrElse n > Short.MaxValue Then Throw New TSqlException("Arithmetic overflow error converting expression to data type smallint.")
                Return CShort(n)
            Case "tinyint"
                Dim n = ToLong(v, "tinyint")
                If n < 0 OrElse n > 255 Then Throw New TSqlException("Arithmetic overflow error converting expression to data type tinyint.")
                Return CByte(n)
            Case "bit"
                If TypeOf v Is Boolean Then Return v
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                    If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                End If
                Return ToDecimal(v, "bit") <> 0D
            Case "float"
                If TypeOf v Is Double Then Return v
                ' Anything other than a double goes through Decimal, so a string such as '1e300'
                ' fails here, although SQL Server's float accepts it.
                Return CDbl(ToDecimal(v, "float"))
            Case "datetime"
                ' Dates pass through unchanged, whereas SQL Server's datetime starts at 1753 and
                ' rounds to steps of about 3 ms; this code applies neither rule, and a
                ' datetimeoffset also loses its offset on the next line.
                If TypeOf v Is Date Then Return v
                If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
                If TypeOf v Is String Then Return ParseDate(CStr(v))
                Throw ConvFail(v, "datetime")
            Case "varbinary"
                If TypeOf v Is Byte() Then Return v
                If TypeOf v Is String Then Return Encoding.Unicode.GetBytes(CStr(v))
                Throw ConvFail(v, "varbinary")
        End Select
        If resultType.StartsWith("decimal") Then
            Dim d = ToDecimal(v, resultType)
            Return Math.Round(d, Math.Min(28, DecimalScale(resultType)), MidpointRounding.AwayFromZero)
        End If
        Return v
    End Function

    ''' <summary>A value assigned to a variable or parameter of a declared T-SQL type (Nothing: untyped).</summary>
    Public Function ConvertVar(v As Object, declType As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim resultType = MapType(declType)
        If resultType Is Nothing Then Return v
        Dim bn = BaseName(declType)
        If bn = "uniqueidentifier" Then
            ' A uniqueidentifier is kept as text and any string is accepted, whereas SQL Server
            ' returns a Guid and rejects strings that are not valid GUIDs.
            Return If(TypeOf v Is Guid, v.ToString(), ToNet(v, "nvarchar"))
        End If
        If resultType = "datetime" AndAlso TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return New Date(1900, 1, 1)
        Dim r = ToNet(v, resultType)
        If bn = "date" AndAlso TypeOf r Is Date Then r = CDate(r).Date
        If bn = "smalldatetime" AndAlso TypeOf r Is Date Then
            Dim d = CDate(r)
            r = New Date(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(If(d.Second >= 30, 1, 0))
        End If
        If resultType = "nvarchar" AndAlso TypeOf r Is String Then
            Dim a = TypeArgs(declType)
            Dim len = If(a.Count > 0, a(0), If(bn = "char" OrElse bn = "nchar" OrElse bn = "varchar" OrElse bn = "nvarchar", 1, -1))
            If len > 0 AndAlso CStr(r).Length > len Then r = CStr(r).Substring(0, len)
        End If
        Return r
    End Function

    ''' <summary>The result-set type of a column without a declared type, from the values in it.</summary>
    Public Function InferType(values As IEnumerable(Of Object)) As String
        Dim anyText = False, anyBlob = False, anyReal = False, anyInt = False, big = False
        For Each v In values
            Select Case True
                Case v Is Nothing, TypeOf v Is DBNull
                Case TypeOf v Is String : anyText = True
                Case TypeOf v Is Byte() : anyBlob = True
                Case TypeOf v Is Double : anyReal = True
                Case TypeOf v Is Long
                    anyInt = True
                    Dim n = CLng(v)
                    If n < Integer.MinValue OrElse n > Integer.MaxValue Then big = True
                Case Else : anyText = True
            End Select
        Next
        If anyText Then Return "nvarchar"
        If anyBlob Then Return "varbinary"
        If anyReal Then Return "float"
        If anyInt Then Return If(big, "bigint", "int")
        Return "nvarchar"
    End Function
End Module
