' Maps one department row to an object and moves it to and from SQL Server through stored
' procedures, opening a new connection for each call. The shared members Existe,
' GetAllCMDepartment and Remove work by DeptID without an instance, while Load, Save, Insert and
' Update read or write the object's own fields. Save picks Insert or Update from IsNew, and Insert
' clears IsNew after it succeeds, so a caller creating a record must set IsNew to True before the
' first Save. Load turns database nulls into empty strings and 1900-01-01, and the writes send
' blank strings as database nulls. Existe, Load and Remove rethrow errors, while
' GetAllCMDepartment, Insert and Update swallow them and return Nothing or False.
Imports Microsoft.Data.SqlClient
Imports log4net

Public MustInherit Class CMDepartmentBase
    Private _DeptID As String
    Private _DeptCode As String
    Private _DeptName As String
    Private _DeptNameEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' Chooses the branch in Save. The constructor sets it False, and Insert clears it after a
    ''' successful write, so only the IsNew setter can set it True.
    ''' </summary>
    Private _IsNew As Boolean

    ''' <summary>
    ''' One logger serves this class and its subclasses. It is named after CMDepartmentBase, so a
    ''' subclass's entries appear under this name, with the method name as the message.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = log4net.LogManager.GetLogger(GetType(CMDepartmentBase))

    Public Property DeptID As String
        Get
            Return _DeptID
        End Get
        Set(value As String)
            _DeptID = value
        End Set
    End Property

    Public Property DeptCode As String
        Get
            Return _DeptCode
        End Get
        Set(value As String)
            _DeptCode = value
        End Set
    End Property

    Public Property DeptName As String
        Get
            Return _DeptName
        End Get
        Set(value As String)
            _DeptName = value
        End Set
    End Property

    Public Property DeptNameEng As String
        Get
            Return _DeptNameEng
        End Get
        Set(value As String)
            _DeptNameEng = value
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
    ''' Gives every string an empty value and both dates 1900-01-01 instead of Nothing and
    ''' Date.MinValue. These match what Load uses for null columns, so a fresh object and a loaded
    ''' one with nulls look alike. IsNew starts False, so saving a fresh object without setting
    ''' IsNew goes through Update.
    ''' </summary>
    Public Sub New()
        DeptID = String.Empty
        DeptCode = String.Empty
        DeptName = String.Empty
        DeptNameEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New Date(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New Date(1900, 1, 1)
        IsNew = False
    End Sub

    ''' <summary>
    ''' Treats any positive count from the procedure as present. A count of 0 gives False, and so
    ''' does no row at all, because ExecuteScalar returns Nothing and Convert.ToInt32 turns it into
    ''' 0.
    ''' </summary>
    Public Shared Function Existe(DeptID As String) As Boolean
        Dim result As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DeptID", DeptID)
                    ' Any error is logged and rethrown, not reported as the department missing.
                    result = Convert.ToInt32(cm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Unlike Existe, Load and Remove, a failure here is logged and swallowed and the method
    ''' returns Nothing, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllCMDepartment() As DataTable
        Dim result As DataTable
        Dim dt As New DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetAllCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(ds)
                    End Using
                    ' Only the first result set is used. If the procedure returns none, Tables(0)
                    ' throws and the method returns Nothing.
                    dt = ds.Tables(0)
                    ' Keying on DeptID lets callers use Rows.Find. A duplicate or null DeptID
                    ' makes this assignment throw, which also ends in Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DeptID")}
                    result = dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMDepartment", ex)
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Load never touches IsNew and does not report not-found, so the caller cannot tell that
    ''' case from the call itself; a failure is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(DeptID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DeptID", DeptID)
                    Using rd As SqlDataReader = cm.ExecuteReader()
                        ' Only the first row is read. When none comes back, every field keeps its
                        ' earlier value, so a reused object can still hold a previous department.
                        If rd.Read() Then
                            ' Me. is needed because the parameter DeptID hides the property. The
                            ' ID is read with no null check, so a null DeptID in the row throws
                            ' and is rethrown.
                            Me.DeptID = rd.GetString(rd.GetOrdinal("DeptID"))
                            DeptCode = If(rd.IsDBNull(rd.GetOrdinal("DeptCode")), String.Empty, rd.GetString(rd.GetOrdinal("DeptCode")))
                            DeptName = If(rd.IsDBNull(rd.GetOrdinal("DeptName")), String.Empty, rd.GetString(rd.GetOrdinal("DeptName")))
                            DeptNameEng = If(rd.IsDBNull(rd.GetOrdinal("DeptNameEng")), String.Empty, rd.GetString(rd.GetOrdinal("DeptNameEng")))
                            Remark = If(rd.IsDBNull(rd.GetOrdinal("Remark")), String.Empty, rd.GetString(rd.GetOrdinal("Remark")))
                            CreateBy = If(rd.IsDBNull(rd.GetOrdinal("CreateBy")), String.Empty, rd.GetString(rd.GetOrdinal("CreateBy")))
                            ' "01/01/1900" parses to 1 January 1900 whether the culture puts the
                            ' day or the month first, giving the same sentinel as the constructor.
                            CreateDate = If(rd.IsDBNull(rd.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), rd.GetDateTime(rd.GetOrdinal("CreateDate")))
                            ModifyBy = If(rd.IsDBNull(rd.GetOrdinal("ModifyBy")), String.Empty, rd.GetString(rd.GetOrdinal("ModifyBy")))
                            ModifyDate = If(rd.IsDBNull(rd.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), rd.GetDateTime(rd.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

    Public Function Save() As Boolean
        ' IsNew is cleared after a successful insert, so saving the same object again
        ' takes the Update path.
        If _IsNew Then
            Return Insert()
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' On any failure it logs and returns False, and IsNew stays True, so calling Save again
    ''' retries the insert rather than running an update.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMAddCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' DeptID is sent as it is, without the blank-to-null mapping used for the
                    ' other strings, so an empty ID goes to the procedure as an empty string.
                    cm.Parameters.AddWithValue("@DeptID", _DeptID)
                    ' Blank or whitespace-only strings are sent as NULL. For example, a Remark of
                    ' "  " is stored as NULL and comes back from Load as an empty string.
                    cm.Parameters.AddWithValue("@DeptCode", SetNullValue(String.IsNullOrWhiteSpace(_DeptCode), _DeptCode))
                    cm.Parameters.AddWithValue("@DeptName", SetNullValue(String.IsNullOrWhiteSpace(_DeptName), _DeptName))
                    cm.Parameters.AddWithValue("@DeptNameEng", SetNullValue(String.IsNullOrWhiteSpace(_DeptNameEng), _DeptNameEng))
                    cm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cm.ExecuteNonQuery()
                End Using
            End Using
            ' Cleared only after ExecuteNonQuery returns without error, so a failed insert never
            ' switches the object to the update path.
            _IsNew = False
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so callers can skip Save and call it directly. It sends the same nine parameters as
    ''' Insert, creation fields included, to the update procedure.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMUpdateCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DeptID", _DeptID)
                    cm.Parameters.AddWithValue("@DeptCode", SetNullValue(String.IsNullOrWhiteSpace(_DeptCode), _DeptCode))
                    cm.Parameters.AddWithValue("@DeptName", SetNullValue(String.IsNullOrWhiteSpace(_DeptName), _DeptName))
                    cm.Parameters.AddWithValue("@DeptNameEng", SetNullValue(String.IsNullOrWhiteSpace(_DeptNameEng), _DeptNameEng))
                    cm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is ignored, so True means only that the command ran
                    ' without error, even if no row has this DeptID.
                    cm.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and rethrown; the caller gets no sign of whether anything was
    ''' deleted.
    ''' </summary>
    Public Shared Sub Remove(DeptID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMDeleteCMDepartment", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DeptID", DeptID)
                    cm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gives DBNull.Value when the flag is set and the value unchanged otherwise, because
    ''' AddWithValue needs DBNull rather than Nothing to send a SQL NULL. The result is typed Object
    ''' so strings and dates can share this one helper.
    ''' </summary>
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class
