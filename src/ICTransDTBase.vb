' Moves one detail row between object fields and SQL Server stored procedures, keyed by DTID. Load
' copies a row into the fields and maps null columns to empty strings or zero. Save uses the IsNew
' flag to choose Insert or Update, and both send blank strings and zero amounts as database nulls
' through SetNullValue. Existe, GetAllICTransDT and Remove are shared and work from a DTID alone,
' with no instance. IsNew is the only state that controls the order of calls: set it True before
' the first Save, and a successful insert clears it.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports System.Text
Imports log4net

''' <summary>
''' Base for one inventory transaction detail line, keyed by DTID. Each database call opens its
''' own connection, and failures are logged; Existe, Load and Remove then rethrow them, the
''' other methods report them only through return values.
''' </summary>
Public MustInherit Class ICTransDTBase

#Region " Declarations "

    ''' <summary>
    ''' Create a static reference to the log4net object
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICTransDTBase))
    Private _DTID As String
    Private _DocID As String
    Private _ProductID As String
    Private _ProductName As String
    Private _UnitID As String
    Private _WHID As String
    Private _ShelfID As String
    ''' <summary>
    ''' A zero amount is written as a database null and loaded back as zero, so zero and null cannot
    ''' be told apart after a round trip. AmtTotal is stored as it was set and is never derived from
    ''' quantity and price here.
    ''' </summary>
    Private _AmtQty As Decimal
    Private _AmtPrice As Decimal
    Private _AmtTotal As Decimal
    ''' <summary>
    ''' ListNo is sent as given even when it is 0, unlike the decimal amounts.
    ''' </summary>
    Private _ListNo As Integer
    ''' <summary>
    ''' A new instance starts False, so Save calls Update unless the caller sets IsNew to True
    ''' first.
    ''' </summary>
    Private _IsNew As Boolean

#End Region

#Region " Properties "

    Public Property DTID() As String
        Get
            Return _DTID
        End Get
        Set(ByVal value As String)
            _DTID = value
        End Set
    End Property
    Public Property DocID() As String
        Get
            Return _DocID
        End Get
        Set(ByVal value As String)
            _DocID = value
        End Set
    End Property
    Public Property ProductID() As String
        Get
            Return _ProductID
        End Get
        Set(ByVal value As String)
            _ProductID = value
        End Set
    End Property
    Public Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal value As String)
            _ProductName = value
        End Set
    End Property
    Public Property UnitID() As String
        Get
            Return _UnitID
        End Get
        Set(ByVal value As String)
            _UnitID = value
        End Set
    End Property
    Public Property WHID() As String
        Get
            Return _WHID
        End Get
        Set(ByVal value As String)
            _WHID = value
        End Set
    End Property
    Public Property ShelfID() As String
        Get
            Return _ShelfID
        End Get
        Set(ByVal value As String)
            _ShelfID = value
        End Set
    End Property
    Public Property AmtQty() As Decimal
        Get
            Return _AmtQty
        End Get
        Set(ByVal value As Decimal)
            _AmtQty = value
        End Set
    End Property
    Public Property AmtPrice() As Decimal
        Get
            Return _AmtPrice
        End Get
        Set(ByVal value As Decimal)
            _AmtPrice = value
        End Set
    End Property
    Public Property AmtTotal() As Decimal
        Get
            Return _AmtTotal
        End Get
        Set(ByVal value As Decimal)
            _AmtTotal = value
        End Set
    End Property
    Public Property ListNo() As Integer
        Get
            Return _ListNo
        End Get
        Set(ByVal value As Integer)
            _ListNo = value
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

#Region " Constructors "

    ''' <summary>
    ''' These defaults equal what Load assigns for null columns, so a fresh instance and a row with
    ''' all optional columns null look the same. Saving an untouched instance sends an empty DTID
    ''' and nulls for every other column except ListNo, which goes as 0.
    ''' </summary>
    Public Sub New()
        _DTID = String.Empty
        _DocID = String.Empty
        _ProductID = String.Empty
        _ProductName = String.Empty
        _UnitID = String.Empty
        _WHID = String.Empty
        _ShelfID = String.Empty
        _AmtQty = Decimal.Zero
        _AmtPrice = Decimal.Zero
        _AmtTotal = Decimal.Zero
        _ListNo = 0
        _IsNew = False
    End Sub

#End Region

#Region " Public Methods "
    ''' <summary>Checks to see if the specified DTID exists.</summary>
    ''' <returns>True/False</returns>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("ICExistsICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    ' ExecuteScalar returns Nothing when the procedure yields no rows, and
                    ' Convert.ToInt32 turns that into 0, giving False. A scalar of 1 or 3 gives
                    ' True, and 0 gives False.
                    Return (Convert.ToInt32(cmd.ExecuteScalar) > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            ' Any failure is logged and rethrown, so False always means a missing line.
            Throw
        End Try

    End Function
    ''' <summary>Gets all ICTransDT from the database.</summary>
    ''' <returns>A DataTable</returns>
    Public Shared Function GetAllICTransDT() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("ICGetAllICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The first result set becomes the returned table. If the procedure returns no
                    ' result set, Tables(0) throws and the Catch returns Nothing.
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    Dim dt As DataTable = ds.Tables(0)
                    ' The primary key lets callers look up a row with Rows.Find by DTID. Setting
                    ' it throws when the DTID column is missing or holds duplicate or null values,
                    ' and that also ends in a logged error and a Nothing result.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllICTransDT", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>Fills the class properties with data from a record in the database.</summary>
    Public Overridable Sub Load(ByVal DTID As String)
        ' When no row matches, fields keep their earlier values, so a reused instance can
        ' still hold an older line. Failures are logged and rethrown. IsNew is never changed here.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("ICGetICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first row is read. DTID is read with no null check, so a null
                        ' key makes GetString throw, and that error is logged and rethrown. Every
                        ' other column that is null falls back to an empty string or zero.
                        If dr.Read Then
                            Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                            _DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                            _ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                            _ProductName = If(dr.IsDBNull(dr.GetOrdinal("ProductName")), String.Empty, dr.GetString(dr.GetOrdinal("ProductName")))
                            _UnitID = If(dr.IsDBNull(dr.GetOrdinal("UnitID")), String.Empty, dr.GetString(dr.GetOrdinal("UnitID")))
                            _WHID = If(dr.IsDBNull(dr.GetOrdinal("WHID")), String.Empty, dr.GetString(dr.GetOrdinal("WHID")))
                            _ShelfID = If(dr.IsDBNull(dr.GetOrdinal("ShelfID")), String.Empty, dr.GetString(dr.GetOrdinal("ShelfID")))
                            ' GetDecimal and GetInt32 do not convert types, so these columns must
                            ' come back as decimal and int from the procedure, or the read throws.
                            _AmtQty = If(dr.IsDBNull(dr.GetOrdinal("AmtQty")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtQty")))
                            _AmtPrice = If(dr.IsDBNull(dr.GetOrdinal("AmtPrice")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtPrice")))
                            _AmtTotal = If(dr.IsDBNull(dr.GetOrdinal("AmtTotal")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtTotal")))
                            _ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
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
    ''' Example: with IsNew True and a successful insert, IsNew becomes False and the next Save
    ''' calls Update. If the insert fails, IsNew stays True and a later Save tries the insert again.
    ''' </summary>
    Public Function Save() As Boolean
        If _IsNew Then
            If Not Insert() Then Return False
            _IsNew = False
            Return True
        End If
        Return Update()
    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' This is private and reached only through Save, so IsNew is cleared only by an insert that
    ''' goes through that path.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("ICAddICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", _DTID)
                    ' IsNullOrWhiteSpace also treats blank text such as "  " as empty, so a blank
                    ' value is stored as null rather than as spaces.
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    cmd.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    cmd.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    cmd.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    cmd.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    ' Example: an AmtQty of 0 is sent as DBNull.Value, and an AmtQty of 5 is sent
                    ' as 5.
                    cmd.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    cmd.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    cmd.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Update is public and can be called without Save, which leaves IsNew as it is. Its parameter
    ''' list mirrors Insert's, so a change to one column's mapping must be made in both places.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("ICUpdateICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", _DTID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    cmd.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    cmd.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    cmd.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    cmd.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    cmd.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    cmd.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    cmd.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    ' The count of affected rows is discarded, so True means no exception was
                    ' raised, not that a row with this DTID was found and changed.
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>Removes a record from the database.</summary>
    Public Shared Sub Remove(ByVal DTID As String)
        ' Errors are logged and rethrown, so callers see a failed delete.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                ' Remove is shared and needs only the key. Any instance holding the same DTID
                ' keeps its field values after the delete.
                Using cmd As New SqlCommand("ICDeleteICTransDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    ' The count of affected rows is ignored, so deleting a DTID that does not
                    ' exist raises no error here.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The caller decides what counts as null. This helper only swaps in DBNull.Value when the flag
    ''' is True and otherwise returns the value unchanged for AddWithValue.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then Return DBNull.Value
        Return value
    End Function


#End Region

End Class
