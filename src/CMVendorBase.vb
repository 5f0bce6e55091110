' Keeps one supplier row in memory and moves it to and from the database through stored
' procedures. Each property stores its value in a private field. Load fills those fields from a
' row, and Save sends them back by choosing Insert or Update from IsNew. Before writing, blank
' strings, zero numbers and empty dates are turned into database NULLs by SetNullValue, and Load
' turns NULLs back into the same defaults. The shared members Existe, GetAllCMVendor and Remove
' work from a key alone and need no instance.
Option Strict On

Imports System
Imports System.Data
Imports System.Data.Sql
Imports Microsoft.Data.SqlClient

#Region "CMVendorBase Class"
''' <summary>
''' Base record for one supplier row, to be subclassed. Every database call runs a stored
''' procedure on its own short-lived connection. Failures are logged and, except in Existe, Load
''' and Remove, not thrown, so callers see only False or Nothing.
''' </summary>
Public MustInherit Class CMVendorBase

#Region " Private Fields "
    ''' <summary>
    ''' These fields hold the values behind the public properties. Insert and Update read the fields
    ''' directly, so the parameters they send are exactly what the setters stored.
    ''' </summary>
    Private _VendorID As String
    Private _VendorCode As String
    Private _VendorType As String
    Private _VendorName As String
    Private _VendorNameEng As String
    Private _VendorShortName As String
    Private _VendorAddr1 As String
    Private _VendorAddr2 As String
    Private _VendorAddr3 As String
    Private _VendorAddr4 As String
    Private _VendorTel As String
    Private _VendorFax As String
    Private _VendorWebSite As String
    Private _VendorEmail As String
    Private _VendorTaxID As String
    Private _VendorCardID As String
    Private _TypeID As String
    ''' <summary>
    ''' A zero credit amount is written as NULL by Insert and Update, and Load reads NULL back as 0,
    ''' so zero survives a save and reload.
    ''' </summary>
    Private _CreditAmt As Decimal
    Private _CreditDay As Integer
    Private _DiscountEnd As String
    Private _Establishment As String
    Private _BranchNo As String
    Private _Remark As String
    Private _CreateBy As String
    ''' <summary>
    ''' Starts at 1900-01-01. Whether that default is sent as NULL is decided by
    ''' DatabaseUtilities.DateIsNullOrEmpty, not by this class.
    ''' </summary>
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
#End Region

#Region " Protected Fields "
    ''' <summary>
    ''' Shared by every instance and subclass. The logger is always named after CMVendorBase, even
    ''' when the running object is a subclass.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMVendorBase))
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' The key for every database call. Insert and Update send it unchanged, so an empty string is
    ''' sent as an empty string and never becomes NULL.
    ''' </summary>
    Public Property VendorID() As String
        Get
            Return _VendorID
        End Get
        Set(value As String)
            _VendorID = Value
        End Set
    End Property

    Public Property VendorCode() As String
        Get
            Return _VendorCode
        End Get
        Set(value As String)
            _VendorCode = Value
        End Set
    End Property

    Public Property VendorType() As String
        Get
            Return _VendorType
        End Get
        Set(value As String)
            _VendorType = Value
        End Set
    End Property

    Public Property VendorName() As String
        Get
            Return _VendorName
        End Get
        Set(value As String)
            _VendorName = Value
        End Set
    End Property

    Public Property VendorNameEng() As String
        Get
            Return _VendorNameEng
        End Get
        Set(value As String)
            _VendorNameEng = Value
        End Set
    End Property

    Public Property VendorShortName() As String
        Get
            Return _VendorShortName
        End Get
        Set(value As String)
            _VendorShortName = Value
        End Set
    End Property

    Public Property VendorAddr1() As String
        Get
            Return _VendorAddr1
        End Get
        Set(value As String)
            _VendorAddr1 = Value
        End Set
    End Property

    Public Property VendorAddr2() As String
        Get
            Return _VendorAddr2
        End Get
        Set(value As String)
            _VendorAddr2 = Value
        End Set
    End Property

    Public Property VendorAddr3() As String
        Get
            Return _VendorAddr3
        End Get
        Set(value As String)
            _VendorAddr3 = Value
        End Set
    End Property

    Public Property VendorAddr4() As String
        Get
            Return _VendorAddr4
        End Get
        Set(value As String)
            _VendorAddr4 = Value
        End Set
    End Property

    Public Property VendorTel() As String
        Get
            Return _VendorTel
        End Get
        Set(value As String)
            _VendorTel = Value
        End Set
    End Property

    Public Property VendorFax() As String
        Get
            Return _VendorFax
        End Get
        Set(value As String)
            _VendorFax = Value
        End Set
    End Property

    Public Property VendorWebSite() As String
        Get
            Return _VendorWebSite
        End Get
        Set(value As String)
            _VendorWebSite = Value
        End Set
    End Property

    Public Property VendorEmail() As String
        Get
            Return _VendorEmail
        End Get
        Set(value As String)
            _VendorEmail = Value
        End Set
    End Property

    Public Property VendorTaxID() As String
        Get
            Return _VendorTaxID
        End Get
        Set(value As String)
            _VendorTaxID = Value
        End Set
    End Property

    Public Property VendorCardID() As String
        Get
            Return _VendorCardID
        End Get
        Set(value As String)
            _VendorCardID = Value
        End Set
    End Property

    Public Property TypeID() As String
        Get
            Return _TypeID
        End Get
        Set(value As String)
            _TypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero means "no value" on write: Insert and Update send NULL for 0, and any other amount,
    ''' such as 1500.50, is passed through as it is.
    ''' </summary>
    Public Property CreditAmt() As Decimal
        Get
            Return _CreditAmt
        End Get
        Set(value As Decimal)
            _CreditAmt = Value
        End Set
    End Property

    ''' <summary>
    ''' Works like CreditAmt: 0 is written as NULL, and NULL is read back as 0.
    ''' </summary>
    Public Property CreditDay() As Integer
        Get
            Return _CreditDay
        End Get
        Set(value As Integer)
            _CreditDay = Value
        End Set
    End Property

    Public Property DiscountEnd() As String
        Get
            Return _DiscountEnd
        End Get
        Set(value As String)
            _DiscountEnd = Value
        End Set
    End Property

    Public Property Establishment() As String
        Get
            Return _Establishment
        End Get
        Set(value As String)
            _Establishment = Value
        End Set
    End Property

    Public Property BranchNo() As String
        Get
            Return _BranchNo
        End Get
        Set(value As String)
            _BranchNo = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(value As String)
            _Remark = Value
        End Set
    End Property

    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(value As String)
            _CreateBy = Value
        End Set
    End Property

    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(value As DateTime)
            _CreateDate = Value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(value As String)
            _ModifyBy = Value
        End Set
    End Property

    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(value As DateTime)
            _ModifyDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether Save inserts or updates. The constructor sets it to False and Load never
    ''' changes it, so a caller building a brand-new supplier must set it to True before calling
    ''' Save.
    ''' </summary>
    Public Property IsNew() As Boolean
#End Region

    ''' <summary>
    ''' Sets every string to String.Empty rather than Nothing. Because of that, any field a caller
    ''' never assigns fails the IsNullOrWhiteSpace checks in Insert and Update and is stored as
    ''' NULL.
    ''' </summary>
    Public Sub New()
        VendorID = String.Empty
        VendorCode = String.Empty
        VendorType = String.Empty
        VendorName = String.Empty
        VendorNameEng = String.Empty
        VendorShortName = String.Empty
        VendorAddr1 = String.Empty
        VendorAddr2 = String.Empty
        VendorAddr3 = String.Empty
        VendorAddr4 = String.Empty
        VendorTel = String.Empty
        VendorFax = String.Empty
        VendorWebSite = String.Empty
        VendorEmail = String.Empty
        VendorTaxID = String.Empty
        VendorCardID = String.Empty
        TypeID = String.Empty
        CreditAmt = 0
        CreditDay = 0
        DiscountEnd = String.Empty
        Establishment = String.Empty
        BranchNo = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        ' Uses the same 1900-01-01 date that Load puts in place of a NULL date, so a fresh
        ' instance and a loaded row with missing dates hold the same value.
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        ' A new instance counts as an existing row until a caller says otherwise, so Save on it
        ' runs Update.
        IsNew = False
    End Sub
    ''' <summary>
    ''' Returns True only when the procedure's scalar is greater than zero. A failed call is logged
    ''' and rethrown, so "absent" and "could not check" stay apart.
    ''' </summary>
    Public Shared Function Existe(VendorID As String) As Boolean
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMExistsCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@VendorID", VendorID)
                    ' ExecuteScalar gives Nothing when no row comes back, and Convert.ToInt32
                    ' turns that into 0, giving False. A DBNull result makes Convert throw,
                    ' and the catch block logs and rethrows it.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set of the procedure as a table keyed on VendorID. Any failure is
    ''' logged and turned into Nothing, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllCMVendor() As DataTable
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMGetAllCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The DataSet only carries the filled table out of the adapter. The method
                    ' returns just its first table.
                    Dim ds As DataSet = New DataSet()
                    Using adapter As SqlDataAdapter = New SqlDataAdapter(command)
                        ' Fill uses the connection that is already open. The adapter is disposed
                        ' right after filling, and the rows stay in ds.
                        adapter.Fill(ds)
                    End Using
                    ' If the procedure returns no result set, Tables(0) throws. The catch block
                    ' then makes the method return Nothing instead of an empty table.
                    Dim table As DataTable = ds.Tables(0)
                    ' The key lets callers look up rows with Rows.Find(vendorId). If two rows
                    ' share a VendorID, setting the key throws, and the method returns Nothing.
                    table.PrimaryKey = New DataColumn() {table.Columns("VendorID")}
                    Return table
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMVendor", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills this instance from the first row only. If no row matches, every property keeps its
    ''' previous value. If a read fails partway, the fields already assigned keep their new
    ''' values, the rest keep their old ones, and the exception is rethrown after logging.
    ''' </summary>
    Public Overridable Sub Load(VendorID As String)
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMGetCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The value bound here comes from the parameter, not from this instance's
                    ' current VendorID.
                    command.Parameters.AddWithValue("@VendorID", VendorID)
                    Using reader As SqlDataReader = command.ExecuteReader()
                        ' Only one Read is made, so any extra rows the procedure returns are
                        ' ignored.
                        If reader.Read() Then
                            ' Me. is required because the parameter VendorID hides the property of
                            ' the same name. Without it the assignment would change the parameter.
                            ' There is no DBNull check here, so a NULL key makes GetString throw.
                            Me.VendorID = reader.GetString(reader.GetOrdinal("VendorID"))
                            ' Each column follows the same pattern: NULL becomes String.Empty, and
                            ' anything else is read with GetString. GetString needs a character
                            ' column, so a column of another type would throw
                            ' InvalidCastException.
                            Me.VendorCode = If(reader.IsDBNull(reader.GetOrdinal("VendorCode")), String.Empty, reader.GetString(reader.GetOrdinal("VendorCode")))
                            Me.VendorType = If(reader.IsDBNull(reader.GetOrdinal("VendorType")), String.Empty, reader.GetString(reader.GetOrdinal("VendorType")))
                            Me.VendorName = If(reader.IsDBNull(reader.GetOrdinal("VendorName")), String.Empty, reader.GetString(reader.GetOrdinal("VendorName")))
                            Me.VendorNameEng = If(reader.IsDBNull(reader.GetOrdinal("VendorNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("VendorNameEng")))
                            Me.VendorShortName = If(reader.IsDBNull(reader.GetOrdinal("VendorShortName")), String.Empty, reader.GetString(reader.GetOrdinal("VendorShortName")))
                            Me.VendorAddr1 = If(reader.IsDBNull(reader.GetOrdinal("VendorAddr1")), String.Empty, reader.GetString(reader.GetOrdinal("VendorAddr1")))
                            Me.VendorAddr2 = If(reader.IsDBNull(reader.GetOrdinal("VendorAddr2")), String.Empty, reader.GetString(reader.GetOrdinal("VendorAddr2")))
                            Me.VendorAddr3 = If(reader.IsDBNull(reader.GetOrdinal("VendorAddr3")), String.Empty, reader.GetString(reader.GetOrdinal("VendorAddr3")))
                            Me.VendorAddr4 = If(reader.IsDBNull(reader.GetOrdinal("VendorAddr4")), String.Empty, reader.GetString(reader.GetOrdinal("VendorAddr4")))
                            Me.VendorTel = If(reader.IsDBNull(reader.GetOrdinal("VendorTel")), String.Empty, reader.GetString(reader.GetOrdinal("VendorTel")))
                            Me.VendorFax = If(reader.IsDBNull(reader.GetOrdinal("VendorFax")), String.Empty, reader.GetString(reader.GetOrdinal("VendorFax")))
                            Me.VendorWebSite = If(reader.IsDBNull(reader.GetOrdinal("VendorWebSite")), String.Empty, reader.GetString(reader.GetOrdinal("VendorWebSite")))
                            Me.VendorEmail = If(reader.IsDBNull(reader.GetOrdinal("VendorEmail")), String.Empty, reader.GetString(reader.GetOrdinal("VendorEmail")))
                            Me.VendorTaxID = If(reader.IsDBNull(reader.GetOrdinal("VendorTaxID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorTaxID")))
                            Me.VendorCardID = If(reader.IsDBNull(reader.GetOrdinal("VendorCardID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorCardID")))
                            Me.TypeID = If(reader.IsDBNull(reader.GetOrdinal("TypeID")), String.Empty, reader.GetString(reader.GetOrdinal("TypeID")))
                            ' The 0D literal makes both branches Decimal. GetDecimal needs a
                            ' decimal or money column.
                            Me.CreditAmt = If(reader.IsDBNull(reader.GetOrdinal("CreditAmt")), 0D, reader.GetDecimal(reader.GetOrdinal("CreditAmt")))
                            ' GetInt32 needs a 32-bit integer column. A column of another integer
                            ' width would throw a cast error instead of being converted.
                            Me.CreditDay = If(reader.IsDBNull(reader.GetOrdinal("CreditDay")), 0, reader.GetInt32(reader.GetOrdinal("CreditDay")))
                            Me.DiscountEnd = If(reader.IsDBNull(reader.GetOrdinal("DiscountEnd")), String.Empty, reader.GetString(reader.GetOrdinal("DiscountEnd")))
                            Me.Establishment = If(reader.IsDBNull(reader.GetOrdinal("Establishment")), String.Empty, reader.GetString(reader.GetOrdinal("Establishment")))
                            Me.BranchNo = If(reader.IsDBNull(reader.GetOrdinal("BranchNo")), String.Empty, reader.GetString(reader.GetOrdinal("BranchNo")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1900-01-01, the same value the constructor uses.
                            ' The string "01/01/1900" reads the same whether the current culture
                            ' puts the day or the month first.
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
    ''' Sends the instance to Insert or Update depending on IsNew. IsNew is cleared only after a
    ''' successful insert, so a failed insert can simply be retried with another Save. For example,
    ''' if IsNew is True and Insert returns True, IsNew becomes False and the next Save runs Update.
    ''' Neither path throws, because failures come back as False.
    ''' </summary>
    Public Function Save() As Boolean
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Binds every field to its procedure parameter and runs the insert. It returns True whenever
    ''' ExecuteNonQuery does not throw, whatever number of rows the procedure reports.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMAddCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@VendorID", _VendorID)
                    ' SetNullValue receives the test result and the value. Whitespace-only text
                    ' such as "   " counts as blank too and is stored as NULL, not as spaces.
                    command.Parameters.AddWithValue("@VendorCode", SetNullValue(String.IsNullOrWhiteSpace(_VendorCode), _VendorCode))
                    command.Parameters.AddWithValue("@VendorType", SetNullValue(String.IsNullOrWhiteSpace(_VendorType), _VendorType))
                    command.Parameters.AddWithValue("@VendorName", SetNullValue(String.IsNullOrWhiteSpace(_VendorName), _VendorName))
                    command.Parameters.AddWithValue("@VendorNameEng", SetNullValue(String.IsNullOrWhiteSpace(_VendorNameEng), _VendorNameEng))
                    command.Parameters.AddWithValue("@VendorShortName", SetNullValue(String.IsNullOrWhiteSpace(_VendorShortName), _VendorShortName))
                    command.Parameters.AddWithValue("@VendorAddr1", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr1), _VendorAddr1))
                    command.Parameters.AddWithValue("@VendorAddr2", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr2), _VendorAddr2))
                    command.Parameters.AddWithValue("@VendorAddr3", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr3), _VendorAddr3))
                    command.Parameters.AddWithValue("@VendorAddr4", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr4), _VendorAddr4))
                    command.Parameters.AddWithValue("@VendorTel", SetNullValue(String.IsNullOrWhiteSpace(_VendorTel), _VendorTel))
                    command.Parameters.AddWithValue("@VendorFax", SetNullValue(String.IsNullOrWhiteSpace(_VendorFax), _VendorFax))
                    command.Parameters.AddWithValue("@VendorWebSite", SetNullValue(String.IsNullOrWhiteSpace(_VendorWebSite), _VendorWebSite))
                    command.Parameters.AddWithValue("@VendorEmail", SetNullValue(String.IsNullOrWhiteSpace(_VendorEmail), _VendorEmail))
                    command.Parameters.AddWithValue("@VendorTaxID", SetNullValue(String.IsNullOrWhiteSpace(_VendorTaxID), _VendorTaxID))
                    command.Parameters.AddWithValue("@VendorCardID", SetNullValue(String.IsNullOrWhiteSpace(_VendorCardID), _VendorCardID))
                    command.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
                    ' A Decimal zero, written 0 or 0.00, compares equal to 0 and is sent as NULL.
                    ' Any other value goes through as a Decimal.
                    command.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = 0, _CreditAmt))
                    command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                    command.Parameters.AddWithValue("@DiscountEnd", SetNullValue(String.IsNullOrWhiteSpace(_DiscountEnd), _DiscountEnd))
                    command.Parameters.AddWithValue("@Establishment", SetNullValue(String.IsNullOrWhiteSpace(_Establishment), _Establishment))
                    command.Parameters.AddWithValue("@BranchNo", SetNullValue(String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Whether a date is sent as NULL depends only on
                    ' DatabaseUtilities.DateIsNullOrEmpty. The constructor's 1900-01-01 is sent as
                    ' a real date unless that helper treats it as empty.
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is ignored. Success means only that no exception was
                    ' raised.
                    command.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so callers can run it directly and skip Save and IsNew. It sends the same parameters
    ''' as Insert, in the same way, so a column added to one must be added to the other. It returns
    ''' True even if the procedure changes no rows, for example when no row has this VendorID.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMUpdateCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' Sent unchanged, as in Insert. Blank or whitespace keys are not turned into
                    ' NULL.
                    command.Parameters.AddWithValue("@VendorID", _VendorID)
                    command.Parameters.AddWithValue("@VendorCode", SetNullValue(String.IsNullOrWhiteSpace(_VendorCode), _VendorCode))
                    command.Parameters.AddWithValue("@VendorType", SetNullValue(String.IsNullOrWhiteSpace(_VendorType), _VendorType))
                    command.Parameters.AddWithValue("@VendorName", SetNullValue(String.IsNullOrWhiteSpace(_VendorName), _VendorName))
                    command.Parameters.AddWithValue("@VendorNameEng", SetNullValue(String.IsNullOrWhiteSpace(_VendorNameEng), _VendorNameEng))
                    command.Parameters.AddWithValue("@VendorShortName", SetNullValue(String.IsNullOrWhiteSpace(_VendorShortName), _VendorShortName))
                    command.Parameters.AddWithValue("@VendorAddr1", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr1), _VendorAddr1))
                    command.Parameters.AddWithValue("@VendorAddr2", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr2), _VendorAddr2))
                    command.Parameters.AddWithValue("@VendorAddr3", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr3), _VendorAddr3))
                    command.Parameters.AddWithValue("@VendorAddr4", SetNullValue(String.IsNullOrWhiteSpace(_VendorAddr4), _VendorAddr4))
                    command.Parameters.AddWithValue("@VendorTel", SetNullValue(String.IsNullOrWhiteSpace(_VendorTel), _VendorTel))
                    command.Parameters.AddWithValue("@VendorFax", SetNullValue(String.IsNullOrWhiteSpace(_VendorFax), _VendorFax))
                    command.Parameters.AddWithValue("@VendorWebSite", SetNullValue(String.IsNullOrWhiteSpace(_VendorWebSite), _VendorWebSite))
                    command.Parameters.AddWithValue("@VendorEmail", SetNullValue(String.IsNullOrWhiteSpace(_VendorEmail), _VendorEmail))
                    command.Parameters.AddWithValue("@VendorTaxID", SetNullValue(String.IsNullOrWhiteSpace(_VendorTaxID), _VendorTaxID))
                    command.Parameters.AddWithValue("@VendorCardID", SetNullValue(String.IsNullOrWhiteSpace(_VendorCardID), _VendorCardID))
                    command.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
                    command.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = 0, _CreditAmt))
                    command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                    command.Parameters.AddWithValue("@DiscountEnd", SetNullValue(String.IsNullOrWhiteSpace(_DiscountEnd), _DiscountEnd))
                    command.Parameters.AddWithValue("@Establishment", SetNullValue(String.IsNullOrWhiteSpace(_Establishment), _Establishment))
                    command.Parameters.AddWithValue("@BranchNo", SetNullValue(String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The row count is discarded, so a missing row cannot be told apart from a
                    ' successful update.
                    command.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns nothing; any failure is logged and rethrown to the caller.
    ''' </summary>
    Public Shared Sub Remove(VendorID As String)
        Try
            Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMDeleteCMVendor", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' Only the key is sent. No instance state is needed or changed.
                    command.Parameters.AddWithValue("@VendorID", VendorID)
                    ' The affected-row count is ignored, so removing a VendorID that does not
                    ' exist completes without an error.
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' Delete failures, including a lost connection, are logged here and rethrown.
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the caller's test was true, and otherwise returns the value
    ''' unchanged, boxed as Object. The caller decides what counts as empty. For example,
    ''' SetNullValue(True, "x") gives DBNull.Value, and SetNullValue(False, "") gives "". The method
    ''' uses no instance state.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function
End Class
#End Region
