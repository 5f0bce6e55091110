Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports log4net
Imports LorbeDorBaseObjects

''' <summary>
''' Class : AMUserLoginBase
''' </summary>
Public MustInherit Class AMUserLoginBase

    ''' <summary>
    ''' One logger, named after the base type, is shared by this class and every derived class, so
    ''' entries written from AMUserLogin methods also appear under AMUserLoginBase.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(AMUserLoginBase))

    ''' <summary>
    ''' Backing fields for one user login row. Load fills them from the database, and Insert and
    ''' Update send them back, mapping blank strings to NULL.
    ''' </summary>
    Private _UserID As String
    Private _GroupID As String
    Private _EmpID As String
    Private _UserName As String
    Private _UserPassword As String
    ''' <summary>
    ''' IsAdmin and IsActive hold flag text rather than Boolean. The constructor sets "N", but Load
    ''' stores an empty string when the column is NULL.
    ''' </summary>
    Private _IsAdmin As String
    Private _IsActive As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date

    ''' <summary>
    ''' Main Data Properties
    ''' </summary>
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal value As String)
            _UserID = value
        End Set
    End Property
    Public Property GroupID() As String
        Get
            Return _GroupID
        End Get
        Set(ByVal value As String)
            _GroupID = value
        End Set
    End Property
    Public Property EmpID() As String
        Get
            Return _EmpID
        End Get
        Set(ByVal value As String)
            _EmpID = value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal value As String)
            _UserName = value
        End Set
    End Property
    Public Property UserPassword() As String
        Get
            Return _UserPassword
        End Get
        Set(ByVal value As String)
            _UserPassword = value
        End Set
    End Property
    Public Property IsAdmin() As String
        Get
            Return _IsAdmin
        End Get
        Set(ByVal value As String)
            _IsAdmin = value
        End Set
    End Property
    Public Property IsActive() As String
        Get
            Return _IsActive
        End Get
        Set(ByVal value As String)
            _IsActive = value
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
    Public Property CreateDate() As Date
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As Date)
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
    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal value As Date)
            _ModifyDate = value
        End Set
    End Property

    ''' <summary>
    ''' Property to determine whether the object has been loaded
    ''' </summary>
    Private _IsNew As Boolean
    ''' <summary>
    ''' IsNew decides whether Save inserts or updates. The constructor sets False and Load leaves it
    ''' alone, so a caller creating a fresh record must set it to True before Save, otherwise Save
    ''' runs Update.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Starts every string as empty and both dates at 1 January 1900, the same value Load uses for
    ''' NULL dates. An unloaded object and a loaded row with NULL dates therefore hold equal dates.
    ''' </summary>
    Public Sub New()
        _UserID = String.Empty
        _GroupID = String.Empty
        _EmpID = String.Empty
        _UserName = String.Empty
        _UserPassword = String.Empty
        ' Because only blank strings become NULL, an Insert that never touches these flags sends
        ' "N" for both.
        _IsAdmin = "N"
        _IsActive = "N"
        _Remark = String.Empty
        _CreateBy = String.Empty
        _CreateDate = New Date(1900, 1, 1)
        _ModifyBy = String.Empty
        _ModifyDate = New Date(1900, 1, 1)
        _IsNew = False
    End Sub

    ''' <summary>
    ''' A count-style check like those in AMUserLogin, except that errors are logged and rethrown
    ''' instead of being turned into a default answer. A null scalar gives False.
    ''' </summary>
    Public Shared Function Existe(ByVal UserID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMExistsAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserID", UserID)
                    Return Convert.ToInt32(cmdObj.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    Public Shared Function GetAllAMUserLogin() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMGetAllAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmdObj)
                        ' Fill puts the procedure's first result set into Tables(0). If the
                        ' procedure returns no result set, Tables(0) throws and the method returns
                        ' Nothing.
                        da.Fill(ds)
                    End Using
                    With ds.Tables(0)
                        ' Setting UserID as the primary key lets callers look rows up with
                        ' Rows.Find. It throws when UserID holds duplicates or NULLs, which also
                        ' ends in Nothing.
                        .PrimaryKey = New DataColumn() {.Columns("UserID")}
                        Return ds.Tables(0)
                    End With
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllAMUserLogin", ex)
            ' Callers must check for Nothing, since every failure, including a key that cannot be
            ' set, comes back this way instead of as an exception.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Retrieve single UserLogin record
    ''' </summary>
    Public Overridable Sub Load(ByVal UserID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMGetAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserID", UserID)
                    Using dr As SqlDataReader = cmdObj.ExecuteReader
                        ' Only the first row is read. When no row matches, every field keeps its
                        ' previous value (for example the constructor defaults) and no error is
                        ' raised.
                        If dr.Read() Then
                            ' UserID is read without a NULL check, so a NULL there throws. Every
                            ' other column maps NULL to an empty string or a date. A missing
                            ' column makes GetOrdinal throw, and both cases are logged and
                            ' rethrown.
                            _UserID = dr.GetString(dr.GetOrdinal("UserID"))
                            _GroupID = If(dr.IsDBNull(dr.GetOrdinal("GroupID")), String.Empty, dr.GetString(dr.GetOrdinal("GroupID")))
                            _EmpID = If(dr.IsDBNull(dr.GetOrdinal("EmpID")), String.Empty, dr.GetString(dr.GetOrdinal("EmpID")))
                            _UserName = If(dr.IsDBNull(dr.GetOrdinal("UserName")), String.Empty, dr.GetString(dr.GetOrdinal("UserName")))
                            _UserPassword = If(dr.IsDBNull(dr.GetOrdinal("UserPassword")), String.Empty, dr.GetString(dr.GetOrdinal("UserPassword")))
                            _IsAdmin = If(dr.IsDBNull(dr.GetOrdinal("IsAdmin")), String.Empty, dr.GetString(dr.GetOrdinal("IsAdmin")))
                            _IsActive = If(dr.IsDBNull(dr.GetOrdinal("IsActive")), String.Empty, dr.GetString(dr.GetOrdinal("IsActive")))
                            _Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            _CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' "01/01/1900" parses to 1 January 1900 under both day-first and
                            ' month-first cultures, since day and month are both 1. This matches
                            ' the constructor default.
                            _CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            _ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            _ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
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
    ''' Saves the current UserLogin record to the Database
    ''' </summary>
    Public Function Save() As Boolean
        ' IsNew is cleared only after a successful insert. A failed insert leaves the object new,
        ' so a later Save retries the insert instead of updating a row that does not exist.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            ' Update catches its own errors, so a failed update comes back from Save as False
            ' rather than as an exception.
            Return Update
        End If
    End Function

    ''' <summary>
    ''' Performs an insert of the current UserLogin record
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMAddAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    ' UserID goes through unchanged while every other field passes through
                    ' SetNullValue. For example, a Remark of "   " is sent as NULL, whereas an
                    ' empty UserID is sent as an empty string.
                    cmdObj.Parameters.AddWithValue("@UserID", _UserID)
                    cmdObj.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    cmdObj.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    cmdObj.Parameters.AddWithValue("@UserName", SetNullValue(String.IsNullOrWhiteSpace(_UserName), _UserName))
                    cmdObj.Parameters.AddWithValue("@UserPassword", SetNullValue(String.IsNullOrWhiteSpace(_UserPassword), _UserPassword))
                    cmdObj.Parameters.AddWithValue("@IsAdmin", SetNullValue(String.IsNullOrWhiteSpace(_IsAdmin), _IsAdmin))
                    cmdObj.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmdObj.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmdObj.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' A date is sent as NULL only when DatabaseUtilities.DateIsNullOrEmpty returns
                    ' True for it.
                    cmdObj.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmdObj.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmdObj.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmdObj.ExecuteNonQuery()
                End Using
            End Using
            ' True means only that ExecuteNonQuery did not throw; the affected row count is not
            ' checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Updates the current UserLogin record
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMUpdateAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    ' Sends the same parameter set and NULL mapping as Insert, with UserID naming
                    ' the row to change.
                    cmdObj.Parameters.AddWithValue("@UserID", _UserID)
                    cmdObj.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    cmdObj.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    cmdObj.Parameters.AddWithValue("@UserName", SetNullValue(String.IsNullOrWhiteSpace(_UserName), _UserName))
                    cmdObj.Parameters.AddWithValue("@UserPassword", SetNullValue(String.IsNullOrWhiteSpace(_UserPassword), _UserPassword))
                    cmdObj.Parameters.AddWithValue("@IsAdmin", SetNullValue(String.IsNullOrWhiteSpace(_IsAdmin), _IsAdmin))
                    cmdObj.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmdObj.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmdObj.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmdObj.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmdObj.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmdObj.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmdObj.ExecuteNonQuery()
                End Using
            End Using
            ' As with Insert, True is returned even if no row had this UserID, since the row count
            ' is ignored.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the specified UserLogin record
    ''' </summary>
    Public Shared Sub Remove(ByVal UserID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMDeleteAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserID", UserID)
                    cmdObj.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            ' Delete failures are logged and rethrown, so callers see them here, unlike Save,
            ' which reports failures as False.
            Throw
        End Try
    End Sub

    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        ' Returns DBNull.Value when the flag is True and the value itself otherwise, so the
        ' parameter reaches SQL Server as NULL for blank fields.
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class 'AMUserLoginBase 
