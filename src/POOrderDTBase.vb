' Maps one order line row to an object and moves it to and from SQL Server through stored
' procedures. Each shared or instance operation opens its own connection from
' DatabaseUtilities.ConnectionString, runs one procedure, and disposes the command, reader and
' connection through Using blocks. Load fills the private fields from one row, Save picks Insert
' or Update from IsNew, and both writers send every field, turning blank strings and zero decimals
' into NULL through SetNullValue. Failures are handled in three ways: Existe, Load and Remove log
' and rethrow, GetAllPOOrderDT logs and returns Nothing, and Insert and Update log and return
' False.
Imports System.Data
Imports Microsoft.Data.SqlClient

Public MustInherit Class POOrderDTBase

    ''' <summary>
    ''' Shared by this class and its subclasses, so entries written from POOrderDT also appear under
    ''' this base type's logger name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POOrderDTBase))

#Region " Private Members "

    Private _DTID As String
    Private _DocID As String
    Private _ProductID As String
    Private _ProductName As String
    Private _UnitID As String
    Private _WHID As String
    Private _ShelfID As String
    ''' <summary>
    ''' These flags are held as strings, not Booleans: an empty or whitespace value is written as
    ''' NULL, and a NULL column is read back as an empty string.
    ''' </summary>
    Private _IsCalStock As String
    Private _IsCalVat As String
    Private _IsSerialNo As String
    ''' <summary>
    ''' A decimal of zero is written as NULL and a NULL column is read back as zero, so zero
    ''' survives a save and load, e.g. AmtQty 0 goes out as DBNull and returns as 0.
    ''' </summary>
    Private _AmtQty As Decimal
    Private _AmtPrice As Decimal
    Private _DiscAmt As Decimal
    Private _DiscFormula As String
    Private _AmtTotal As Decimal
    ''' <summary>
    ''' Unlike the decimal fields, ListNo is always sent as its own value, so 0 is stored as 0
    ''' rather than NULL.
    ''' </summary>
    Private _ListNo As Int16
    ''' <summary>
    ''' Kept only in memory: no procedure reads or writes it, and Load leaves it unchanged.
    ''' </summary>
    Private _IsNew As Boolean

#End Region

#Region " Constructors "

    ''' <summary>
    ''' The constructor goes through the property setters, so every string starts empty and every
    ''' number starts at zero; saved as is, each of those columns would be sent as NULL except DTID
    ''' and ListNo.
    ''' </summary>
    Public Sub New()

        ' DTID bypasses SetNullValue in Insert and Update, so an empty DTID is sent as an empty
        ' string; a caller can assign one from POOrderDT.NewID before saving.
        DTID = String.Empty
        DocID = String.Empty
        ProductID = String.Empty
        ProductName = String.Empty
        UnitID = String.Empty
        WHID = String.Empty
        ShelfID = String.Empty
        IsCalStock = String.Empty
        IsCalVat = String.Empty
        IsSerialNo = String.Empty
        AmtQty = Decimal.Zero
        AmtPrice = Decimal.Zero
        DiscAmt = Decimal.Zero
        DiscFormula = String.Empty
        AmtTotal = Decimal.Zero
        ListNo = 0
        IsNew = False
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' The properties only store and return their field, with no validation and no change tracking,
    ''' so the NULL rules live in Load and the writers.
    ''' </summary>
    Public Property DTID() As String
        Get
            Return _DTID
        End Get
        Set(ByVal Value As String)
            _DTID = Value
        End Set
    End Property

    Public Property DocID() As String
        Get
            Return _DocID
        End Get
        Set(ByVal Value As String)
            _DocID = Value
        End Set
    End Property

    Public Property ProductID() As String
        Get
            Return _ProductID
        End Get
        Set(ByVal Value As String)
            _ProductID = Value
        End Set
    End Property

    Public Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal Value As String)
            _ProductName = Value
        End Set
    End Property

    Public Property UnitID() As String
        Get
            Return _UnitID
        End Get
        Set(ByVal Value As String)
            _UnitID = Value
        End Set
    End Property

Public Property WHID() As String
  Get
    Return _WHID
  End Get
  Set(ByVal Value As String)
    _WHID = Value
  End Set
End Property

Public Property ShelfID() As String
  Get
    Return _ShelfID
  End Get
  Set(ByVal Value As String)
    _ShelfID = Value
  End Set
End Property

Public Property IsCalStock() As String
        Get
            Return _IsCalStock
        End Get
        Set(ByVal Value As String)
            _IsCalStock = Value
        End Set
    End Property

    Public Property IsCalVat() As String
        Get
            Return _IsCalVat
        End Get
        Set(ByVal Value As String)
            _IsCalVat = Value
        End Set
    End Property

    Public Property IsSerialNo() As String
        Get
            Return _IsSerialNo
        End Get
        Set(ByVal Value As String)
            _IsSerialNo = Value
        End Set
    End Property

    Public Property AmtQty() As Decimal
        Get
            Return _AmtQty
        End Get
        Set(ByVal Value As Decimal)
            _AmtQty = Value
        End Set
    End Property

    Public Property AmtPrice() As Decimal
        Get
            Return _AmtPrice
        End Get
        Set(ByVal Value As Decimal)
            _AmtPrice = Value
        End Set
    End Property

    Public Property DiscAmt() As Decimal
        Get
            Return _DiscAmt
        End Get
        Set(ByVal Value As Decimal)
            _DiscAmt = Value
        End Set
    End Property

    Public Property DiscFormula() As String
        Get
            Return _DiscFormula
        End Get
        Set(ByVal Value As String)
            _DiscFormula = Value
        End Set
    End Property

    Public Property AmtTotal() As Decimal
        Get
            Return _AmtTotal
        End Get
        Set(ByVal Value As Decimal)
            _AmtTotal = Value
        End Set
    End Property

    Public Property ListNo() As Int16
        Get
            Return _ListNo
        End Get
        Set(ByVal Value As Int16)
            _ListNo = Value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Runs POExistsPOOrderDT for one DTID and treats any positive integer as present, e.g. a
    ''' result of 1 gives True and 0 gives False.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            ' Each call opens a separate connection with no transaction, so a sequence such as
            ' removing an order's lines and inserting new ones is not applied as one unit.
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("POExistsPOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@DTID", DTID)
                    ' A missing scalar converts to 0, which gives False. Any exception is
                    ' logged and raised again, so False means the line is absent.
                    Dim returnValue As Integer = Convert.ToInt32(Command.ExecuteScalar())
                    Return (returnValue > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set of POGetAllPOOrderDT as a table keyed on DTID; callers must
    ''' test for Nothing, since any failure is logged and swallowed.
    ''' </summary>
    Public Shared Function GetAllPOOrderDT() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("POGetAllPOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(Command)
                        da.Fill(ds)
                        Dim dt As DataTable
                        dt = ds.Tables(0)
                        ' Setting the key lets callers use Rows.Find by DTID; if the result has
                        ' duplicate or NULL DTID values, this assignment throws and the method
                        ' returns Nothing.
                        dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
                        Return dt
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOOrderDT", ex)
            ' An empty procedure result, where Tables(0) does not exist, also ends here and yields
            ' Nothing rather than an empty table.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the fields from the first row returned for the DTID; it does not touch IsNew, so
    ''' a loaded object still saves by Update unless IsNew is set.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("POGetPOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@DTID", DTID)
                    Using reader As SqlDataReader = Command.ExecuteReader
                        ' When no row matches, nothing is assigned and no error is raised, so the
                        ' object keeps whatever values it had before the call.
                        If (reader.Read = True) Then
                            ' DTID is read without a NULL check. A NULL value throws, and the
                            ' catch below logs it and throws it again.
                            _DTID = reader.GetString(reader.GetOrdinal("DTID"))
                            ' Each nullable column maps NULL back to the same empty or zero value
                            ' that the writers turn into NULL, keeping the two directions
                            ' symmetric.
                            _DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            _ProductID = If(reader.IsDBNull(reader.GetOrdinal("ProductID")), String.Empty, reader.GetString(reader.GetOrdinal("ProductID")))
                            _ProductName = If(reader.IsDBNull(reader.GetOrdinal("ProductName")), String.Empty, reader.GetString(reader.GetOrdinal("ProductName")))
                            _UnitID = If(reader.IsDBNull(reader.GetOrdinal("UnitID")), String.Empty, reader.GetString(reader.GetOrdinal("UnitID")))
                            _WHID = If(reader.IsDBNull(reader.GetOrdinal("WHID")), String.Empty, reader.GetString(reader.GetOrdinal("WHID")))
                            _ShelfID = If(reader.IsDBNull(reader.GetOrdinal("ShelfID")), String.Empty, reader.GetString(reader.GetOrdinal("ShelfID")))
                            _IsCalStock = If(reader.IsDBNull(reader.GetOrdinal("IsCalStock")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalStock")))
                            _IsCalVat = If(reader.IsDBNull(reader.GetOrdinal("IsCalVat")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalVat")))
                            _IsSerialNo = If(reader.IsDBNull(reader.GetOrdinal("IsSerialNo")), String.Empty, reader.GetString(reader.GetOrdinal("IsSerialNo")))
                            _AmtQty = If(reader.IsDBNull(reader.GetOrdinal("AmtQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtQty")))
                            _AmtPrice = If(reader.IsDBNull(reader.GetOrdinal("AmtPrice")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtPrice")))
                            _DiscAmt = If(reader.IsDBNull(reader.GetOrdinal("DiscAmt")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("DiscAmt")))
                            _DiscFormula = If(reader.IsDBNull(reader.GetOrdinal("DiscFormula")), String.Empty, reader.GetString(reader.GetOrdinal("DiscFormula")))
                            _AmtTotal = If(reader.IsDBNull(reader.GetOrdinal("AmtTotal")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtTotal")))
                            ' The 0S literal makes both branches Int16; GetInt16 does not convert,
                            ' so the column has to arrive as a 16-bit integer or the read throws.
                            _ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0S, reader.GetInt16(reader.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' IsNew chooses between insert and update. The constructor leaves IsNew False, so a new
    ''' object goes to Update unless IsNew is set to True. A successful insert clears IsNew,
    ''' so saving the same object again updates it.
    ''' </summary>
    Public Function Save() As Boolean
        If (Me.IsNew = True) Then
            Return Me.Insert()
        Else
            Return Me.Update()
        End If
    End Function

    ''' <summary>
    ''' Reachable only through Save, and all values come from the private fields, so the procedure
    ''' receives exactly what the properties hold at this moment.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("POAddPOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    ' DTID is passed without the blank-to-NULL rule, so an empty key reaches the
                    ' procedure as an empty string.
                    Command.Parameters.AddWithValue("@DTID", _DTID)
                    Command.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    Command.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    Command.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    Command.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    Command.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    Command.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    Command.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(_IsCalStock), _IsCalStock))
                    Command.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(_IsCalVat), _IsCalVat))
                    Command.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(_IsSerialNo), _IsSerialNo))
                    ' The comparison is the isNullValue flag, so AmtQty 0 sends DBNull while
                    ' AmtQty 2.5 sends 2.5; a genuine zero quantity cannot be stored as 0.
                    Command.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    Command.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    Command.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))
                    Command.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    Command.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    ' ListNo goes out unchanged, so two lines left at the default both carry 0.
                    Command.Parameters.AddWithValue("@ListNo", _ListNo)
                    Command.ExecuteNonQuery()
                End Using
            End Using
            ' IsNew is cleared only after ExecuteNonQuery succeeds; after a failure it stays True
            ' and the next Save tries the insert again.
            _IsNew = False
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' The exception stops here, so the caller learns only that the insert failed, and the
            ' log holds the reason.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so callers can update directly without consulting IsNew; it returns True whenever
    ''' the procedure runs without error, since the count from ExecuteNonQuery is not examined.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("POUpdatePOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    ' The parameter list mirrors Insert field for field, so a column added to one
                    ' writer has to be added to the other to keep both procedures in step.
                    Command.Parameters.AddWithValue("@DTID", _DTID)
                    Command.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    Command.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    Command.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    Command.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    Command.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    Command.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    Command.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(_IsCalStock), _IsCalStock))
                    Command.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(_IsCalVat), _IsCalVat))
                    Command.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(_IsSerialNo), _IsSerialNo))
                    Command.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    Command.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    Command.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))
                    Command.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    Command.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    Command.Parameters.AddWithValue("@ListNo", _ListNo)
                    Command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            ' As in Insert, the exception is logged and replaced by False, so the object's fields
            ' are left exactly as they were before the call.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Errors are logged and raised again, so the caller can tell whether the delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("PODeletePOOrderDT", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    ' The key is passed as given, so removing a DTID that no longer exists reaches
                    ' the procedure like any other value.
                    Command.Parameters.AddWithValue("@DTID", DTID)
                    Command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The caller does the test and passes its result, so the value itself is never inspected, e.g.
    ''' SetNullValue(True, 5D) gives DBNull.Value and SetNullValue(False, "  ") gives "  ".
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        ' Returning Object lets the same helper carry strings, boxed decimals and DBNull into
        ' AddWithValue.
        If (isNullValue = False) Then
            Return value
        Else
            Return DBNull.Value
        End If
    End Function

End Class
