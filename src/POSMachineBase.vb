' Reads and writes one till record through stored procedures: shared methods check, list and
' delete tills by POSID, while an instance is filled by Load and written back by Save, which sends
' it to Insert or Update according to IsNew. Each call opens its own connection from
' DatabaseUtilities.ConnectionString and closes it before returning, so no connection state is
' kept between calls. Empty strings, zero MaxMoney and dates that
' DatabaseUtilities.DateIsNullOrEmpty reports as empty are sent as NULL, and Load turns NULL back
' into empty strings, zero and the 1900 date, so an unset value comes back as its constructor
' default. Errors go to one shared logger; some methods rethrow them and others turn them into a
' return value.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Declared MustInherit, so only a derived class can be created; derived classes can override Load
''' and use the Protected logger, while Insert and SetNullValue stay private to this class.
''' </summary>
Public MustInherit Class POSMachineBase
    ''' <summary>
    ''' One logger shared by every instance and by the shared methods; it is named after
    ''' POSMachineBase, so any derived class that writes to it logs under this name too.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POSMachineBase))

#Region "Member Variables"
    ''' <summary>
    ''' Every field below except _IsNew backs a property of the same name and pairs with a column
    ''' that Load reads and a parameter that Insert and Update send, so adding a column means
    ''' changing those places and the constructor together.
    ''' </summary>
    Private _POSID As String
    Private _POSCode As String
    Private _POSName As String
    Private _POSNumber As String
    ''' <summary>
    ''' Zero is written as NULL and NULL is read back as zero, so a limit of 0 and a missing limit
    ''' look the same to this class.
    ''' </summary>
    Private _MaxMoney As Decimal
    Private _LastDocCode As String
    Private _PrinterName As String
    ''' <summary>
    ''' Like _EnableCustomerDisplay and _ComputerActive, this holds text rather than a Boolean; the
    ''' class copies it to and from the database without reading its meaning, and whitespace-only
    ''' text is sent as NULL.
    ''' </summary>
    Private _EnableCashDrawer As String
    Private _CashDrawerPort As String
    Private _EnableCustomerDisplay As String
    Private _CashInFormID As String
    Private _CashOutFormID As String
    Private _PromptPayFormID As String
    Private _ReceiptFormID As String
    Private _SummaryFormID As String
    Private _OpenDrawerFormID As String
    Private _ComputerActive As String
    Private _Remark As String
    Private _CreateBy As String
    ''' <summary>
    ''' _CreateDate and _ModifyDate use 1 January 1900 as their unset value, set by the constructor
    ''' and by Load when the column is NULL.
    ''' </summary>
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
    ''' <summary>
    ''' The only field that is not stored; Save reads it to choose between the insert and update
    ''' procedures.
    ''' </summary>
    Private _IsNew As Boolean
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The properties below pass values straight to the fields with no checks, so a string property
    ''' may even hold Nothing; values are filtered only when Insert or Update build their
    ''' parameters, where Nothing counts as empty and goes as NULL.
    ''' </summary>
    Public Property POSID As String
        Set(ByVal value As String)
            _POSID = value
        End Set
        Get
            Return _POSID
        End Get
    End Property
    Public Property POSCode As String
        Set(ByVal value As String)
            _POSCode = value
        End Set
        Get
            Return _POSCode
        End Get
    End Property
    Public Property POSName As String
        Set(ByVal value As String)
            _POSName = value
        End Set
        Get
            Return _POSName
        End Get
    End Property
    Public Property POSNumber As String
        Set(ByVal value As String)
            _POSNumber = value
        End Set
        Get
            Return _POSNumber
        End Get
    End Property
    Public Property MaxMoney As Decimal
        Set(ByVal value As Decimal)
            _MaxMoney = value
        End Set
        Get
            Return _MaxMoney
        End Get
    End Property
    Public Property LastDocCode As String
        Set(ByVal value As String)
            _LastDocCode = value
        End Set
        Get
            Return _LastDocCode
        End Get
    End Property
    Public Property PrinterName As String
        Set(ByVal value As String)
            _PrinterName = value
        End Set
        Get
            Return _PrinterName
        End Get
    End Property
    Public Property EnableCashDrawer As String
        Set(ByVal value As String)
            _EnableCashDrawer = value
        End Set
        Get
            Return _EnableCashDrawer
        End Get
    End Property
    Public Property CashDrawerPort As String
        Set(ByVal value As String)
            _CashDrawerPort = value
        End Set
        Get
            Return _CashDrawerPort
        End Get
    End Property
    Public Property EnableCustomerDisplay As String
        Set(ByVal value As String)
            _EnableCustomerDisplay = value
        End Set
        Get
            Return _EnableCustomerDisplay
        End Get
    End Property
    Public Property CashInFormID As String
        Set(ByVal value As String)
            _CashInFormID = value
        End Set
        Get
            Return _CashInFormID
        End Get
    End Property
    Public Property CashOutFormID As String
        Set(ByVal value As String)
            _CashOutFormID = value
        End Set
        Get
            Return _CashOutFormID
        End Get
    End Property
    Public Property PromptPayFormID As String
        Set(ByVal value As String)
            _PromptPayFormID = value
        End Set
        Get
            Return _PromptPayFormID
        End Get
    End Property
    Public Property ReceiptFormID As String
        Set(ByVal value As String)
            _ReceiptFormID = value
        End Set
        Get
            Return _ReceiptFormID
        End Get
    End Property
    Public Property SummaryFormID As String
        Set(ByVal value As String)
            _SummaryFormID = value
        End Set
        Get
            Return _SummaryFormID
        End Get
    End Property
    Public Property OpenDrawerFormID As String
        Set(ByVal value As String)
            _OpenDrawerFormID = value
        End Set
        Get
            Return _OpenDrawerFormID
        End Get
    End Property
    Public Property ComputerActive As String
        Set(ByVal value As String)
            _ComputerActive = value
        End Set
        Get
            Return _ComputerActive
        End Get
    End Property
    Public Property Remark As String
        Set(ByVal value As String)
            _Remark = value
        End Set
        Get
            Return _Remark
        End Get
    End Property
    Public Property CreateBy As String
        Set(ByVal value As String)
            _CreateBy = value
        End Set
        Get
            Return _CreateBy
        End Get
    End Property
    Public Property CreateDate As DateTime
        Set(ByVal value As DateTime)
            _CreateDate = value
        End Set
        Get
            Return _CreateDate
        End Get
    End Property
    Public Property ModifyBy As String
        Set(ByVal value As String)
            _ModifyBy = value
        End Set
        Get
            Return _ModifyBy
        End Get
    End Property
    Public Property ModifyDate As DateTime
        Set(ByVal value As DateTime)
            _ModifyDate = value
        End Set
        Get
            Return _ModifyDate
        End Get
    End Property
    ''' <summary>
    ''' Set this to True before the first Save of a till that is not yet in the database; the
    ''' constructor sets it False and Load does not change it, so Save would otherwise run Update.
    ''' </summary>
    Public Property IsNew As Boolean
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
        Get
            Return _IsNew
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Starts each field at its unset value, the same empty string, zero and 1900 date that Load
    ''' uses for NULL columns, and leaves IsNew False.
    ''' </summary>
    Public Sub New()
        POSID = String.Empty
        POSCode = String.Empty
        POSName = String.Empty
        POSNumber = String.Empty
        MaxMoney = Decimal.Zero
        LastDocCode = String.Empty
        PrinterName = String.Empty
        EnableCashDrawer = String.Empty
        CashDrawerPort = String.Empty
        EnableCustomerDisplay = String.Empty
        CashInFormID = String.Empty
        CashOutFormID = String.Empty
        PromptPayFormID = String.Empty
        ReceiptFormID = String.Empty
        SummaryFormID = String.Empty
        OpenDrawerFormID = String.Empty
        ComputerActive = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        IsNew = False
    End Sub

    ''' <summary>
    ''' Returns True when the procedure's count is above zero. A database error is logged and
    ''' thrown again, so False shows the till is missing.
    ''' </summary>
    Public Shared Function Existe(ByVal POSID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSExistsPOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    ' ExecuteScalar returns the first column of the first row; if the procedure
                    ' returns no row it gives Nothing, which Convert.ToInt32 turns into 0 and so
                    ' False, while any count above zero, such as 2, gives True.
                    Return (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Unlike Existe, Load and Remove, this swallows errors: it logs them and returns Nothing, so
    ''' callers must test the result for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllPOSMachine() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet()
                    ' The adapter leaves the already-open connection open; Fill adds one table per
                    ' result set, and only Tables(0) is returned, so any later result sets are
                    ' dropped.
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable = ds.Tables(0)
                    ' Making POSID the primary key lets callers look up a till with
                    ' dt.Rows.Find(id) and makes the table reject a second row with the same
                    ' POSID; if the filled rows already repeat a POSID, this assignment throws and
                    ' the catch returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("POSID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSMachine", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills this object from the row for POSID. If no row matches, the properties keep their
    ''' earlier values and nothing signals it. An error is logged and then thrown again.
    ''' </summary>
    Public Overridable Sub Load(ByVal POSID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetPOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    ' Only the first row is read; any further rows are ignored, and IsNew keeps
                    ' whatever value it had.
                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        If (reader.Read()) Then
                            Me.POSID = reader.GetString(reader.GetOrdinal("POSID"))
                            ' Columns are found by name with GetOrdinal, so their order in the
                            ' result set does not matter, but a missing column name throws and is
                            ' logged and rethrown by the catch.
                            Me.POSCode = If(reader.IsDBNull(reader.GetOrdinal("POSCode")), String.Empty, reader.GetString(reader.GetOrdinal("POSCode")))
                            Me.POSName = If(reader.IsDBNull(reader.GetOrdinal("POSName")), String.Empty, reader.GetString(reader.GetOrdinal("POSName")))
                            Me.POSNumber = If(reader.IsDBNull(reader.GetOrdinal("POSNumber")), String.Empty, reader.GetString(reader.GetOrdinal("POSNumber")))
                            ' GetDecimal needs the column to come back as a SQL decimal or money
                            ' type; NULL becomes zero, the same value that Insert and Update send
                            ' as NULL.
                            Me.MaxMoney = If(reader.IsDBNull(reader.GetOrdinal("MaxMoney")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("MaxMoney")))
                            Me.LastDocCode = If(reader.IsDBNull(reader.GetOrdinal("LastDocCode")), String.Empty, reader.GetString(reader.GetOrdinal("LastDocCode")))
                            Me.PrinterName = If(reader.IsDBNull(reader.GetOrdinal("PrinterName")), String.Empty, reader.GetString(reader.GetOrdinal("PrinterName")))
                            Me.EnableCashDrawer = If(reader.IsDBNull(reader.GetOrdinal("EnableCashDrawer")), String.Empty, reader.GetString(reader.GetOrdinal("EnableCashDrawer")))
                            Me.CashDrawerPort = If(reader.IsDBNull(reader.GetOrdinal("CashDrawerPort")), String.Empty, reader.GetString(reader.GetOrdinal("CashDrawerPort")))
                            Me.EnableCustomerDisplay = If(reader.IsDBNull(reader.GetOrdinal("EnableCustomerDisplay")), String.Empty, reader.GetString(reader.GetOrdinal("EnableCustomerDisplay")))
                            Me.CashInFormID = If(reader.IsDBNull(reader.GetOrdinal("CashInFormID")), String.Empty, reader.GetString(reader.GetOrdinal("CashInFormID")))
                            Me.CashOutFormID = If(reader.IsDBNull(reader.GetOrdinal("CashOutFormID")), String.Empty, reader.GetString(reader.GetOrdinal("CashOutFormID")))
                            Me.PromptPayFormID = If(reader.IsDBNull(reader.GetOrdinal("PromptPayFormID")), String.Empty, reader.GetString(reader.GetOrdinal("PromptPayFormID")))
                            Me.ReceiptFormID = If(reader.IsDBNull(reader.GetOrdinal("ReceiptFormID")), String.Empty, reader.GetString(reader.GetOrdinal("ReceiptFormID")))
                            Me.SummaryFormID = If(reader.IsDBNull(reader.GetOrdinal("SummaryFormID")), String.Empty, reader.GetString(reader.GetOrdinal("SummaryFormID")))
                            Me.OpenDrawerFormID = If(reader.IsDBNull(reader.GetOrdinal("OpenDrawerFormID")), String.Empty, reader.GetString(reader.GetOrdinal("OpenDrawerFormID")))
                            Me.ComputerActive = If(reader.IsDBNull(reader.GetOrdinal("ComputerActive")), String.Empty, reader.GetString(reader.GetOrdinal("ComputerActive")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1 January 1900, the constructor default, so
                            ' after a Load these dates hold either a stored value or that default.
                            Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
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
    ''' Picks the procedure from IsNew alone. A successful insert clears IsNew, so the next Save
    ''' on the same object runs Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' Update runs whenever IsNew is False, including for a new object whose constructor left
        ' it False.
        If (Me.IsNew) Then
            Dim inserted As Boolean = Me.Insert()
            ' After a failed insert IsNew stays True, so calling Save again retries Insert rather
            ' than Update.
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Me.Update()
        End If
    End Function

    ''' <summary>
    ''' Private and reached only through Save. Any exception, whether from opening the connection or
    ''' from running the procedure, is logged and turned into False rather than thrown, so True only
    ''' means that nothing raised an error.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSAddPOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' POSID goes as it stands and is never turned into NULL; the other values pass
                    ' through SetNullValue, where an empty or whitespace-only string such as "  "
                    ' becomes DBNull.
                    cmd.Parameters.AddWithValue("@POSID", _POSID)
                    cmd.Parameters.AddWithValue("@POSCode", SetNullValue(String.IsNullOrWhiteSpace(_POSCode), _POSCode))
                    cmd.Parameters.AddWithValue("@POSName", SetNullValue(String.IsNullOrWhiteSpace(_POSName), _POSName))
                    cmd.Parameters.AddWithValue("@POSNumber", SetNullValue(String.IsNullOrWhiteSpace(_POSNumber), _POSNumber))
                    ' The test is equality with zero, so 0 and 0.00 both go as NULL, while 0.01 is
                    ' sent as 0.01.
                    cmd.Parameters.AddWithValue("@MaxMoney", SetNullValue(_MaxMoney = Decimal.Zero, _MaxMoney))
                    cmd.Parameters.AddWithValue("@LastDocCode", SetNullValue(String.IsNullOrWhiteSpace(_LastDocCode), _LastDocCode))
                    cmd.Parameters.AddWithValue("@PrinterName", SetNullValue(String.IsNullOrWhiteSpace(_PrinterName), _PrinterName))
                    cmd.Parameters.AddWithValue("@EnableCashDrawer", SetNullValue(String.IsNullOrWhiteSpace(_EnableCashDrawer), _EnableCashDrawer))
                    cmd.Parameters.AddWithValue("@CashDrawerPort", SetNullValue(String.IsNullOrWhiteSpace(_CashDrawerPort), _CashDrawerPort))
                    cmd.Parameters.AddWithValue("@EnableCustomerDisplay", SetNullValue(String.IsNullOrWhiteSpace(_EnableCustomerDisplay), _EnableCustomerDisplay))
                    cmd.Parameters.AddWithValue("@CashInFormID", SetNullValue(String.IsNullOrWhiteSpace(_CashInFormID), _CashInFormID))
                    cmd.Parameters.AddWithValue("@CashOutFormID", SetNullValue(String.IsNullOrWhiteSpace(_CashOutFormID), _CashOutFormID))
                    cmd.Parameters.AddWithValue("@PromptPayFormID", SetNullValue(String.IsNullOrWhiteSpace(_PromptPayFormID), _PromptPayFormID))
                    cmd.Parameters.AddWithValue("@ReceiptFormID", SetNullValue(String.IsNullOrWhiteSpace(_ReceiptFormID), _ReceiptFormID))
                    cmd.Parameters.AddWithValue("@SummaryFormID", SetNullValue(String.IsNullOrWhiteSpace(_SummaryFormID), _SummaryFormID))
                    cmd.Parameters.AddWithValue("@OpenDrawerFormID", SetNullValue(String.IsNullOrWhiteSpace(_OpenDrawerFormID), _OpenDrawerFormID))
                    cmd.Parameters.AddWithValue("@ComputerActive", SetNullValue(String.IsNullOrWhiteSpace(_ComputerActive), _ComputerActive))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' DatabaseUtilities.DateIsNullOrEmpty decides whether the date goes as NULL;
                    ' otherwise the DateTime value is sent as it stands.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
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
    ''' Public, so callers can run it directly without Save; it never reads or changes IsNew. It
    ''' sends the same parameters as Insert, CreateBy and CreateDate included, with the same NULL
    ''' mapping, and like Insert turns any exception into a logged False.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSUpdatePOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", _POSID)
                    cmd.Parameters.AddWithValue("@POSCode", SetNullValue(String.IsNullOrWhiteSpace(_POSCode), _POSCode))
                    cmd.Parameters.AddWithValue("@POSName", SetNullValue(String.IsNullOrWhiteSpace(_POSName), _POSName))
                    cmd.Parameters.AddWithValue("@POSNumber", SetNullValue(String.IsNullOrWhiteSpace(_POSNumber), _POSNumber))
                    cmd.Parameters.AddWithValue("@MaxMoney", SetNullValue(_MaxMoney = Decimal.Zero, _MaxMoney))
                    cmd.Parameters.AddWithValue("@LastDocCode", SetNullValue(String.IsNullOrWhiteSpace(_LastDocCode), _LastDocCode))
                    cmd.Parameters.AddWithValue("@PrinterName", SetNullValue(String.IsNullOrWhiteSpace(_PrinterName), _PrinterName))
                    cmd.Parameters.AddWithValue("@EnableCashDrawer", SetNullValue(String.IsNullOrWhiteSpace(_EnableCashDrawer), _EnableCashDrawer))
                    cmd.Parameters.AddWithValue("@CashDrawerPort", SetNullValue(String.IsNullOrWhiteSpace(_CashDrawerPort), _CashDrawerPort))
                    cmd.Parameters.AddWithValue("@EnableCustomerDisplay", SetNullValue(String.IsNullOrWhiteSpace(_EnableCustomerDisplay), _EnableCustomerDisplay))
                    cmd.Parameters.AddWithValue("@CashInFormID", SetNullValue(String.IsNullOrWhiteSpace(_CashInFormID), _CashInFormID))
                    cmd.Parameters.AddWithValue("@CashOutFormID", SetNullValue(String.IsNullOrWhiteSpace(_CashOutFormID), _CashOutFormID))
                    cmd.Parameters.AddWithValue("@PromptPayFormID", SetNullValue(String.IsNullOrWhiteSpace(_PromptPayFormID), _PromptPayFormID))
                    cmd.Parameters.AddWithValue("@ReceiptFormID", SetNullValue(String.IsNullOrWhiteSpace(_ReceiptFormID), _ReceiptFormID))
                    cmd.Parameters.AddWithValue("@SummaryFormID", SetNullValue(String.IsNullOrWhiteSpace(_SummaryFormID), _SummaryFormID))
                    cmd.Parameters.AddWithValue("@OpenDrawerFormID", SetNullValue(String.IsNullOrWhiteSpace(_OpenDrawerFormID), _OpenDrawerFormID))
                    cmd.Parameters.AddWithValue("@ComputerActive", SetNullValue(String.IsNullOrWhiteSpace(_ComputerActive), _ComputerActive))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The count of affected rows is discarded, so True comes back even when the
                    ' procedure finds no row for POSID.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the till through POSDeletePOSMachine. Errors are logged and then thrown again
    ''' to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal POSID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSDeletePOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    ' As in Update, the affected-row count is not checked, so removing an unknown
                    ' POSID finishes quietly unless the procedure itself raises an error.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The caller decides what counts as empty and passes that test as isNullValue, and the Object
    ''' return lets strings, decimals and dates share this one helper; for example, (True, "ABC")
    ''' gives DBNull.Value and (False, 5D) gives 5D boxed.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If (isNullValue) Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
