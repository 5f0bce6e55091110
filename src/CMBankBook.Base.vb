' Holds one bank passbook record in memory and moves it to and from the database through stored
' procedures. Load fills the properties from one row. Save writes them back, choosing Insert or
' Update by the IsNew flag. The shared Existe, GetAllCMBankBook and Remove work by BookID without
' an instance. Insert and Update send the same twelve parameters, passing each blank string or
' flagged date through SetNullValue so it reaches the procedure as DBNull. The constructor leaves
' IsNew False, so a new record reaches Insert only if a caller sets IsNew to True before calling
' Save.
Imports Microsoft.Data.SqlClient
Imports log4net

#Region "CMBankBookBase Class: Base Class For CMBankBook Object"

''' <summary>
''' Base class for one bank passbook record. Every data call opens its own connection, and any
''' failure is logged. Existe, Load and Remove then rethrow it; the others turn it into a default
''' return value instead of throwing it.
''' </summary>
Public MustInherit Class CMBankBookBase

#Region "Fields"
    Private _BookID As String
    Private _BookCode As String
    Private _BookName As String
    Private _BookNameEng As String
    Private _BankID As String
    Private _BranchName As String
    Private _PromptPay As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
    ''' <summary>
    ''' Selects Insert over Update in Save. It starts False, so the caller must set it for a record
    ''' that is not yet in the table.
    ''' </summary>
    Private _IsNew As Boolean
#End Region

    ''' <summary>
    ''' One logger serves all instances, and every catch block in this class writes to it with its
    ''' own method name as the message.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMBankBookBase))

#Region "Constructors"
    ''' <summary>
    ''' Strings start empty rather than Nothing, and both dates start at 1 January 1900, the same
    ''' fallback Load uses for a null date column. An unloaded object and a loaded row with null
    ''' dates therefore carry the same values.
    ''' </summary>
    Public Sub New()
        _BookID = String.Empty
        _BookCode = String.Empty
        _BookName = String.Empty
        _BookNameEng = String.Empty
        _BankID = String.Empty
        _BranchName = String.Empty
        _PromptPay = String.Empty
        _Remark = String.Empty
        _CreateBy = String.Empty
        _CreateDate = New DateTime(1900, 1, 1)
        _ModifyBy = String.Empty
        _ModifyDate = New DateTime(1900, 1, 1)
        _IsNew = False
    End Sub
#End Region

#Region "Methods: Public Shared"
    ''' <summary>
    ''' True only when the procedure's scalar is above zero. A connection or SQL error is logged
    ''' and rethrown, so callers can tell "not found" from "failed".
    ''' </summary>
    Public Shared Function Existe(ByVal BookID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BookID", BookID)
                    ' ExecuteScalar returns Nothing when the procedure yields no row, and
                    ' Convert.ToInt32 maps that to 0, so no row reads as False. A count of 1 or
                    ' more reads as True.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result table of the procedure with BookID as its primary key, or Nothing
    ''' after a logged error, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllCMBankBook() As DataTable
        Try
            Dim ds As New DataSet()
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetAllCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    Using adapter As New SqlDataAdapter(command)
                        adapter.Fill(ds)
                    End Using
                End Using
                connection.Close()
            End Using
            Dim dt As DataTable = ds.Tables(0)
            ' Setting the key lets callers find a row with Rows.Find. If the procedure returned no
            ' result set, no BookID column, or two rows with the same BookID, this block throws
            ' and the catch returns Nothing.
            dt.PrimaryKey = New DataColumn() {dt.Columns("BookID")}
            Return dt
        Catch ex As Exception
            log.Error("GetAllCMBankBook", ex)
            Return Nothing
        End Try
    End Function
#End Region

#Region "Methods: Public"
    ''' <summary>
    ''' Copies the first returned row into the properties. When no row comes back, the
    ''' properties keep their previous values, so a miss and a success return the same way.
    ''' Errors are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal BookID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BookID", BookID)

                    ' Only the first row is read; any further rows returned for the same BookID
                    ' are ignored.
                    Using reader As SqlDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            ' BookID is read without a null check. A null here throws before
                            ' any property is set, and the error is logged and rethrown.
                            Me.BookID = reader.GetString(reader.GetOrdinal("BookID"))
                            ' Each nullable text column falls back to an empty string, matching
                            ' the constructor's defaults, so the loaded properties never hold
                            ' Nothing after a successful read.
                            Me.BookCode = If(reader.IsDBNull(reader.GetOrdinal("BookCode")), String.Empty, reader.GetString(reader.GetOrdinal("BookCode")))
                            Me.BookName = If(reader.IsDBNull(reader.GetOrdinal("BookName")), String.Empty, reader.GetString(reader.GetOrdinal("BookName")))
                            Me.BookNameEng = If(reader.IsDBNull(reader.GetOrdinal("BookNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("BookNameEng")))
                            Me.BankID = If(reader.IsDBNull(reader.GetOrdinal("BankID")), String.Empty, reader.GetString(reader.GetOrdinal("BankID")))
                            Me.BranchName = If(reader.IsDBNull(reader.GetOrdinal("BranchName")), String.Empty, reader.GetString(reader.GetOrdinal("BranchName")))
                            Me.PromptPay = If(reader.IsDBNull(reader.GetOrdinal("PromptPay")), String.Empty, reader.GetString(reader.GetOrdinal("PromptPay")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A null date becomes 1 January 1900, the same date the constructor
                            ' sets, so a null column and an unloaded object look alike.
                            Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
#End Region

#Region "Methods: Public Virtual"
    ''' <summary>
    ''' Save clears IsNew after a successful Insert, so a later Save on the same object runs
    ''' Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' Insert returns False instead of throwing, so a failed insert leaves IsNew True and the
        ' next Save tries Insert again. Example: on a new object with IsNew set True, the first
        ' Save inserts and clears the flag, and the second Save runs Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            ' Update's result is returned as it is, and IsNew is not changed on this path.
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so inserts go through Save and keep IsNew in step. It returns True once
    ''' ExecuteNonQuery completes, without checking the affected row count. Any error, including one
    ''' the database raises for a duplicate key, is logged and becomes False.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMAddCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' BookID goes in unchanged rather than through SetNullValue, so an empty
                    ' BookID is sent as an empty string, not as DBNull.
                    command.Parameters.AddWithValue("@BookID", _BookID)
                    ' Example: a BookCode of "  " counts as whitespace and is sent as DBNull,
                    ' while " A1 " is sent with its spaces kept.
                    command.Parameters.AddWithValue("@BookCode", SetNullValue(String.IsNullOrWhiteSpace(_BookCode), _BookCode))
                    command.Parameters.AddWithValue("@BookName", SetNullValue(String.IsNullOrWhiteSpace(_BookName), _BookName))
                    command.Parameters.AddWithValue("@BookNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BookNameEng), _BookNameEng))
                    command.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    command.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    command.Parameters.AddWithValue("@PromptPay", SetNullValue(String.IsNullOrWhiteSpace(_PromptPay), _PromptPay))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' A date goes to DBNull only when DatabaseUtilities.DateIsNullOrEmpty says so;
                    ' otherwise the DateTime is sent as it is.
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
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
    ''' Public, so it can be called directly, without Save and without regard to IsNew. It sends the
    ''' same parameters as Insert, keyed by BookID, and returns True once the procedure runs, even
    ''' if no row matched.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMUpdateCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BookID", _BookID)
                    command.Parameters.AddWithValue("@BookCode", SetNullValue(String.IsNullOrWhiteSpace(_BookCode), _BookCode))
                    command.Parameters.AddWithValue("@BookName", SetNullValue(String.IsNullOrWhiteSpace(_BookName), _BookName))
                    command.Parameters.AddWithValue("@BookNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BookNameEng), _BookNameEng))
                    command.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    command.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    command.Parameters.AddWithValue("@PromptPay", SetNullValue(String.IsNullOrWhiteSpace(_PromptPay), _PromptPay))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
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
    ''' Shared, so no loaded object is needed. Errors are logged and rethrown, but deleting a
    ''' BookID that does not exist is not reported.
    ''' </summary>
    Public Shared Sub [Remove](ByVal BookID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMDeleteCMBankBook", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BookID", BookID)
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
#End Region

#Region "Methods: private"
    ''' <summary>
    ''' Maps a value to DBNull when the caller's test says it is blank, so the procedure receives
    ''' SQL NULL instead of an empty string or a placeholder date. Otherwise the value passes
    ''' through untouched.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function
#End Region

#Region "Properties"
    ''' <summary>
    ''' These setters store whatever they are given, including Nothing or untrimmed text. Blank
    ''' checks happen only when Insert or Update builds its parameters.
    ''' </summary>
    Public Property BookID() As String
        Get
            Return _BookID
        End Get
        Set(ByVal value As String)

            _BookID = value

        End Set
    End Property
    Public Property BookCode() As String
        Get
            Return _BookCode
        End Get
        Set(ByVal value As String)

            _BookCode = value

        End Set
    End Property
    Public Property BookName() As String
        Get
            Return _BookName
        End Get
        Set(ByVal value As String)

            _BookName = value

        End Set
    End Property
    Public Property BookNameEng() As String
        Get
            Return _BookNameEng
        End Get
        Set(ByVal value As String)

            _BookNameEng = value

        End Set
    End Property
    Public Property BankID() As String
        Get
            Return _BankID
        End Get
        Set(ByVal value As String)

            _BankID = value

        End Set
    End Property
    Public Property BranchName() As String
        Get
            Return _BranchName
        End Get
        Set(ByVal value As String)

            _BranchName = value

        End Set
    End Property
    Public Property PromptPay() As String
        Get
            Return _PromptPay
        End Get
        Set(ByVal value As String)

            _PromptPay = value

        End Set
    End Property
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)

            _Remark = value

        End Set
    End Property
    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal value As String)

            _CreateBy = value

        End Set
    End Property
    ''' <summary>
    ''' Insert and Update never fill CreateDate or ModifyDate themselves. A caller sets them before
    ''' Save, or they keep the 1900 default.
    ''' </summary>
    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As DateTime)

            _CreateDate = value

        End Set
    End Property
    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal value As String)

            _ModifyBy = value

        End Set
    End Property
    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(ByVal value As DateTime)

            _ModifyDate = value

        End Set
    End Property
    ''' <summary>
    ''' The constructor and a successful Insert through Save both set this False; nothing in this
    ''' class sets it True.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)

            _IsNew = value

        End Set
    End Property
#End Region
End Class

#End Region
