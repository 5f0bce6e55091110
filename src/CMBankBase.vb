' Maps one bank row to properties and moves it to and from the database through stored procedures,
' opening a fresh connection for each call. The constructor fills every property with an empty or
' 1900-01-01 default, Load overwrites them from a row, and Save picks Insert or Update from IsNew.
' Insert and Update write every field back, using SetNullValue to send blank strings and dates
' flagged by DatabaseUtilities as DBNull, and sending an empty or missing image as DBNull too. The
' shared members Existe, GetAllCMBank and Remove work on a BankID without an instance. Because the
' class is MustInherit, callers work through a derived type.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

''' <summary>
''' Base for bank records. Every database call goes through a stored procedure, and failures are
''' logged. Existe, Load and Remove then rethrow them; the others return a fallback value such as
''' False or Nothing.
''' </summary>
Public MustInherit Class CMBankBase
    ''' <summary>
    ''' A single logger shared by all instances and, being Protected, usable from derived classes;
    ''' it is named after CMBankBase whichever derived type writes to it.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMBankBase))

    Private _BankID As String
    Private _BankCode As String
    Private _BankName As String
    Private _BankNameEng As String
    ''' <summary>
    ''' The constructor sets this to an empty array, but Load can set it to Nothing; Insert and
    ''' Update treat Nothing and a zero-length array alike and send DBNull.
    ''' </summary>
    Private _BankImage As Byte()
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' Decides the path Save takes: True runs Insert, False runs Update. The constructor sets it
    ''' False and Load never changes it, so a record meant for insertion must have it set to True
    ''' before Save.
    ''' </summary>
    Private _IsNew As Boolean

    Public Property BankID As String
        Get
            Return _BankID
        End Get
        Set(value As String)
            _BankID = value
        End Set
    End Property

    Public Property BankCode As String
        Get
            Return _BankCode
        End Get
        Set(value As String)
            _BankCode = value
        End Set
    End Property

    Public Property BankName As String
        Get
            Return _BankName
        End Get
        Set(value As String)
            _BankName = value
        End Set
    End Property

    Public Property BankNameEng As String
        Get
            Return _BankNameEng
        End Get
        Set(value As String)
            _BankNameEng = value
        End Set
    End Property

    Public Property BankImage As Byte()
        Get
            Return _BankImage
        End Get
        Set(value As Byte())
            _BankImage = value
        End Set
    End Property

    Public Property Remark As String
        Get
            Return _Remark
        End Get
        Set(value As String)
            _Remark = value
        End Set
    End Property

    Public Property CreateBy As String
        Get
            Return _CreateBy
        End Get
        Set(value As String)
            _CreateBy = value
        End Set
    End Property

    Public Property CreateDate As Date
        Get
            Return _CreateDate
        End Get
        Set(value As Date)
            _CreateDate = value
        End Set
    End Property

    Public Property ModifyBy As String
        Get
            Return _ModifyBy
        End Get
        Set(value As String)
            _ModifyBy = value
        End Set
    End Property

    Public Property ModifyDate As Date
        Get
            Return _ModifyDate
        End Get
        Set(value As Date)
            _ModifyDate = value
        End Set
    End Property

    Public Property IsNew As Boolean
        Get
            Return _IsNew
        End Get
        Set(value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Gives every property a non-null value so callers can read them without null checks;
    ''' 1900-01-01 is also the date Load substitutes for NULL dates, so a fresh object and a loaded
    ''' row with NULL dates hold the same value.
    ''' </summary>
    Public Sub New()
        BankID = String.Empty
        BankCode = String.Empty
        BankName = String.Empty
        BankNameEng = String.Empty
        BankImage = New Byte() {}
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New Date(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New Date(1900, 1, 1)
        IsNew = False
    End Sub

    ''' <summary>
    ''' Returns True only when the scalar is above zero. No row gives 0 and False. A NULL scalar or
    ''' any error is logged and rethrown, so a lost connection does not read as "not found".
    ''' </summary>
    Public Shared Function Existe(ByVal BankID As String) As Boolean
        Try
            ' Each shared method opens and disposes its own connection, so no connection or other
            ' state is kept between calls.
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BankID", BankID)
                    Return Convert.ToInt32(Command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex) : Throw
        End Try
    End Function

    Public Shared Function GetAllCMBank() As DataTable
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMGetAllCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    ' Fill uses the connection that is already open and leaves it open; the outer
                    ' Using closes it.
                    Using Adapter As New SqlDataAdapter(Command)
                        Adapter.Fill(ds)
                    End Using
                    ' Only the first result set is used. If the procedure returns none, Tables(0)
                    ' throws, and the Catch turns that into Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers look rows up by BankID with Rows.Find; duplicate BankID
                    ' values make this assignment throw, which also ends in Nothing.
                    dt.PrimaryKey = {dt.Columns("BankID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMBank", ex) : Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' If no row comes back, every property keeps its previous value, so callers cannot tell "not
    ''' found" from success. Errors are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal BankID As String)
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMGetCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BankID", BankID)
                    Using Reader As SqlDataReader = Command.ExecuteReader
                        ' Only the first row is read; any further rows are ignored.
                        If Reader.Read Then
                            ' BankID is read without a NULL check, so a NULL there throws and is
                            ' logged and rethrown like any other error; every other column falls
                            ' back to the same default the constructor uses.
                            Me.BankID = Reader.GetString(Reader.GetOrdinal("BankID"))
                            Me.BankCode = If(Reader.IsDBNull(Reader.GetOrdinal("BankCode")), String.Empty, Reader.GetString(Reader.GetOrdinal("BankCode")))
                            Me.BankName = If(Reader.IsDBNull(Reader.GetOrdinal("BankName")), String.Empty, Reader.GetString(Reader.GetOrdinal("BankName")))
                            Me.BankNameEng = If(Reader.IsDBNull(Reader.GetOrdinal("BankNameEng")), String.Empty, Reader.GetString(Reader.GetOrdinal("BankNameEng")))
                            ' TryCast gives Nothing instead of throwing when the value is not a
                            ' Byte array, so BankImage can end up Nothing here even though the
                            ' constructor never leaves it that way.
                            Me.BankImage = If(Reader.IsDBNull(Reader.GetOrdinal("BankImage")), New Byte() {}, TryCast(Reader("BankImage"), Byte()))
                            Me.Remark = If(Reader.IsDBNull(Reader.GetOrdinal("Remark")), String.Empty, Reader.GetString(Reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(Reader.IsDBNull(Reader.GetOrdinal("CreateBy")), String.Empty, Reader.GetString(Reader.GetOrdinal("CreateBy")))
                            ' "01/01/1900" reads as 1 January 1900 whether the culture puts the
                            ' day or the month first, matching the constructor's default.
                            Me.CreateDate = If(Reader.IsDBNull(Reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), Reader.GetDateTime(Reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(Reader.IsDBNull(Reader.GetOrdinal("ModifyBy")), String.Empty, Reader.GetString(Reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(Reader.IsDBNull(Reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), Reader.GetDateTime(Reader.GetOrdinal("ModifyDate")))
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
    ''' A successful insert sets IsNew back to False, so saving the same object again runs the
    ''' update.
    ''' </summary>
    Public Function Save() As Boolean
        ' If Insert fails it returns False and IsNew stays True, so the next Save tries the insert
        ' again instead of running an update.
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Sends all ten fields to the add procedure. It returns True once ExecuteNonQuery finishes
    ''' without an exception; the affected-row count is not read, so True means no error was raised,
    ''' not that a row was written. Errors are logged and return False.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMAddCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BankID", _BankID)
                    ' String.IsNullOrWhiteSpace sends Nothing, empty and all-space text as DBNull,
                    ' so "  " is stored as NULL; any other text is sent as is, untrimmed.
                    Command.Parameters.AddWithValue("@BankCode", SetNullValue(String.IsNullOrWhiteSpace(_BankCode), _BankCode))
                    Command.Parameters.AddWithValue("@BankName", SetNullValue(String.IsNullOrWhiteSpace(_BankName), _BankName))
                    Command.Parameters.AddWithValue("@BankNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BankNameEng), _BankNameEng))
                    ' The type is declared explicitly instead of being inferred by AddWithValue,
                    ' so it is the same whether the value is the array or DBNull; a Nothing or
                    ' zero-length array is sent as DBNull.
                    Command.Parameters.Add("@BankImage", SqlDbType.Image).Value = If(_BankImage IsNot Nothing AndAlso _BankImage.Length > 0, CType(_BankImage, Object), CType(DBNull.Value, Object))
                    Command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    Command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' DatabaseUtilities.DateIsNullOrEmpty decides whether the date goes as DBNull
                    ' or as its value.
                    Command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    Command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    Command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    Command.ExecuteNonQuery()
                End Using
            End Using : Return True
        Catch ex As Exception
            log.Error("Insert", ex) : Return False
        End Try

    End Function

    ''' <summary>
    ''' Public, so it can be called directly without the IsNew check in Save. It sends the same ten
    ''' parameters with the same NULL rules as Insert. True means no exception was raised, even if
    ''' no row matched BankID; errors are logged and return False.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMUpdateCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BankID", _BankID)
                    Command.Parameters.AddWithValue("@BankCode", SetNullValue(String.IsNullOrWhiteSpace(_BankCode), _BankCode))
                    Command.Parameters.AddWithValue("@BankName", SetNullValue(String.IsNullOrWhiteSpace(_BankName), _BankName))
                    Command.Parameters.AddWithValue("@BankNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BankNameEng), _BankNameEng))
                    Command.Parameters.Add("@BankImage", SqlDbType.Image).Value = If(_BankImage IsNot Nothing AndAlso _BankImage.Length > 0, CType(_BankImage, Object), CType(DBNull.Value, Object))
                    Command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    Command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    Command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    Command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    Command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    Command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex) : Return False
        End Try

    End Function

    ''' <summary>
    ''' Failures are logged and rethrown; the caller gets no result to check.
    ''' </summary>
    Public Shared Sub Remove(ByVal BankID As String)
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMDeleteCMBank", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BankID", BankID)
                    ' The row count from ExecuteNonQuery is discarded, so removing a BankID that
                    ' matches no row completes without error here.
                    Command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the flag is True and the value otherwise, typed as Object so both
    ''' branches fit AddWithValue; for example, (True, "x") gives DBNull and (False, "x") gives "x".
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function
End Class
