' Holds one permission row's fields as strings and moves them to and from the database through
' stored procedures, each call opening and disposing its own connection. Load fills an instance
' from the first row returned for a PerID. Save sends it back by calling Insert or Update, chosen
' by IsNew. Both of those send blank fields as NULL through SetNullValue. The shared Existe,
' GetAllAMPermission and Remove work by PerID alone. A new instance has IsNew False, so the caller
' must set IsNew to True before Save if the row should be inserted.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for one permission row, linking a group to a menu with string flags. Every database error
''' is logged. Existe, Load and Remove rethrow it; the others swallow it, so their callers see only
''' a False or Nothing result.
''' </summary>
Public MustInherit Class AMPermissionBase

    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(AMPermissionBase))

#Region "Properties"

    ''' <summary>
    ''' Starts empty. Insert and Update pass _PerID as it is, so unlike the other fields an empty
    ''' key is never turned into NULL.
    ''' </summary>
    Private _PerID As String = String.Empty
    Property PerID() As String
        Get
            Return _PerID
        End Get
        Set(ByVal Value As String)
            _PerID = Value
        End Set
    End Property

    Private _GroupID As String = String.Empty
    Property GroupID() As String
        Get
            Return _GroupID
        End Get
        Set(value As String)
            _GroupID = value
        End Set
    End Property

    Private _MenuID As String = String.Empty
    Property MenuID() As String
        Get
            Return _MenuID
        End Get
        Set(value As String)
            _MenuID = value
        End Set
    End Property

    ''' <summary>
    ''' The flag fields start as "N" only on a fresh instance. Load replaces a NULL column with
    ''' String.Empty, not "N", and a later Save sends that empty value back as NULL.
    ''' </summary>
    Private _IsMenu As String = "N"
    Property IsMenu() As String
        Get
            Return _IsMenu
        End Get
        Set(value As String)
            _IsMenu = value
        End Set
    End Property

    Private _IsInsert As String = "N"
    Property IsInsert() As String
        Get
            Return _IsInsert
        End Get
        Set(value As String)
            _IsInsert = value
        End Set
    End Property

    Private _IsEdit As String = "N"
    Property IsEdit() As String
        Get
            Return _IsEdit
        End Get
        Set(value As String)
            _IsEdit = value
        End Set
    End Property

    Private _IsDeleted As String = "N"
    Property IsDeleted() As String
        Get
            Return _IsDeleted
        End Get
        Set(value As String)
            _IsDeleted = value
        End Set
    End Property

    Private _IsPrint As String = "N"
    Property IsPrint() As String
        Get
            Return _IsPrint
        End Get
        Set(value As String)
            _IsPrint = value
        End Set
    End Property

    Private _IsAdmin As String = "N"
    Property IsAdmin() As String
        Get
            Return _IsAdmin
        End Get
        Set(value As String)
            _IsAdmin = value
        End Set
    End Property

    Private _IsActive As String = "N"
    Property IsActive() As String
        Get
            Return _IsActive
        End Get
        Set(value As String)
            _IsActive = value
        End Set
    End Property

    ''' <summary>
    ''' An empty Flag, the default, is written as NULL on Save.
    ''' </summary>
    Private _Flag As String = String.Empty
    Property Flag() As String
        Get
            Return _Flag
        End Get
        Set(value As String)
            _Flag = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Chooses Save's path. A successful Insert sets it back to False, so a second Save on the same
    ''' instance runs Update instead of inserting twice.
    ''' </summary>
    Private _IsNew As Boolean = False
    Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Creates an empty instance. Every field keeps its initializer until it is set or Load runs.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' A NULL scalar converts to 0 and gives False. A DBNull scalar throws, and like any other
    ''' error it is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal PerID As String) As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMExistsAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@PerID", PerID)
                    ' Any positive count means the row exists: 1 gives True and 0 gives False.
                    Return (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch e As Exception
            log.Error("Existe", e)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns all permission rows with PerID set as the table's primary key, so callers can look a
    ''' row up with Rows.Find. Duplicate or NULL PerID values make the key assignment throw. An
    ''' empty result set makes Tables(0) throw. Both cases return Nothing.
    ''' </summary>
    Public Shared Function GetAllAMPermission() As DataTable
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMGetAllAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dss = New DataSet()
                    Using da = New SqlDataAdapter(cmd)
                        da.Fill(dss)
                    End Using
                    Dim dt As DataTable = dss.Tables(0)
                    ' The key is set after Fill, so the loaded data must already be unique on
                    ' PerID.
                    dt.PrimaryKey = {dt.Columns("PerID")}
                    Return dt
                End Using
            End Using
        Catch e As Exception
            log.Error("GetAllAMPermission", e)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies only the first row the procedure returns. If there is no row, every field keeps its
    ''' earlier value and no error is raised. IsNew is never changed here. Columns are read in
    ''' order, so an error partway through leaves the earlier fields already overwritten.
    ''' </summary>
    Public Overridable Sub Load(ByVal PerID As String)
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMGetAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@PerID", PerID)
                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' Me is needed because the PerID parameter hides the property. PerID
                            ' is read without a DBNull check, so a NULL key throws before any
                            ' field changes.
                            Me.PerID = reader.GetString(reader.GetOrdinal("PerID"))
                            ' A NULL column becomes String.Empty for every field from here on, not
                            ' the property's default.
                            GroupID = If(reader.IsDBNull(reader.GetOrdinal("GroupID")), String.Empty, reader.GetString(reader.GetOrdinal("GroupID")))
                            MenuID = If(reader.IsDBNull(reader.GetOrdinal("MenuID")), String.Empty, reader.GetString(reader.GetOrdinal("MenuID")))
                            IsMenu = If(reader.IsDBNull(reader.GetOrdinal("IsMenu")), String.Empty, reader.GetString(reader.GetOrdinal("IsMenu")))
                            IsInsert = If(reader.IsDBNull(reader.GetOrdinal("IsInsert")), String.Empty, reader.GetString(reader.GetOrdinal("IsInsert")))
                            IsEdit = If(reader.IsDBNull(reader.GetOrdinal("IsEdit")), String.Empty, reader.GetString(reader.GetOrdinal("IsEdit")))
                            IsDeleted = If(reader.IsDBNull(reader.GetOrdinal("IsDeleted")), String.Empty, reader.GetString(reader.GetOrdinal("IsDeleted")))
                            IsPrint = If(reader.IsDBNull(reader.GetOrdinal("IsPrint")), String.Empty, reader.GetString(reader.GetOrdinal("IsPrint")))
                            IsAdmin = If(reader.IsDBNull(reader.GetOrdinal("IsAdmin")), String.Empty, reader.GetString(reader.GetOrdinal("IsAdmin")))
                            IsActive = If(reader.IsDBNull(reader.GetOrdinal("IsActive")), String.Empty, reader.GetString(reader.GetOrdinal("IsActive")))
                            Flag = If(reader.IsDBNull(reader.GetOrdinal("Flag")), String.Empty, reader.GetString(reader.GetOrdinal("Flag")))
                        End If
                    End Using
                End Using
            End Using
        Catch e As Exception
            log.Error("Load", e)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of the write. IsNew is cleared only when the insert succeeds, so after a
    ''' failed insert another Save still tries to insert.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew = True Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' True means the procedure ran without an error. The affected-row count is ignored, so True
    ''' does not prove that a row was added.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMAddAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@PerID", _PerID)
                    ' Whitespace-only input such as "  " is sent as NULL. Other values are sent
                    ' untrimmed, so " Y" stays " Y".
                    cmd.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    cmd.Parameters.AddWithValue("@MenuID", SetNullValue(String.IsNullOrWhiteSpace(_MenuID), _MenuID))
                    cmd.Parameters.AddWithValue("@IsMenu", SetNullValue(String.IsNullOrWhiteSpace(_IsMenu), _IsMenu))
                    cmd.Parameters.AddWithValue("@IsInsert", SetNullValue(String.IsNullOrWhiteSpace(_IsInsert), _IsInsert))
                    cmd.Parameters.AddWithValue("@IsEdit", SetNullValue(String.IsNullOrWhiteSpace(_IsEdit), _IsEdit))
                    cmd.Parameters.AddWithValue("@IsDeleted", SetNullValue(String.IsNullOrWhiteSpace(_IsDeleted), _IsDeleted))
                    cmd.Parameters.AddWithValue("@IsPrint", SetNullValue(String.IsNullOrWhiteSpace(_IsPrint), _IsPrint))
                    cmd.Parameters.AddWithValue("@IsAdmin", SetNullValue(String.IsNullOrWhiteSpace(_IsAdmin), _IsAdmin))
                    cmd.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmd.Parameters.AddWithValue("@Flag", SetNullValue(String.IsNullOrWhiteSpace(_Flag), _Flag))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch e As Exception
            log.Error("Insert", e)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Update is public and can be called without Save. It returns True even when no row has the
    ''' given PerID, because ExecuteNonQuery's count is not checked.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMUpdateAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The key is passed as it is, matching Insert, so an empty PerID reaches the
                    ' procedure as an empty string.
                    cmd.Parameters.AddWithValue("@PerID", _PerID)
                    cmd.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    cmd.Parameters.AddWithValue("@MenuID", SetNullValue(String.IsNullOrWhiteSpace(_MenuID), _MenuID))
                    cmd.Parameters.AddWithValue("@IsMenu", SetNullValue(String.IsNullOrWhiteSpace(_IsMenu), _IsMenu))
                    cmd.Parameters.AddWithValue("@IsInsert", SetNullValue(String.IsNullOrWhiteSpace(_IsInsert), _IsInsert))
                    cmd.Parameters.AddWithValue("@IsEdit", SetNullValue(String.IsNullOrWhiteSpace(_IsEdit), _IsEdit))
                    cmd.Parameters.AddWithValue("@IsDeleted", SetNullValue(String.IsNullOrWhiteSpace(_IsDeleted), _IsDeleted))
                    cmd.Parameters.AddWithValue("@IsPrint", SetNullValue(String.IsNullOrWhiteSpace(_IsPrint), _IsPrint))
                    cmd.Parameters.AddWithValue("@IsAdmin", SetNullValue(String.IsNullOrWhiteSpace(_IsAdmin), _IsAdmin))
                    cmd.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmd.Parameters.AddWithValue("@Flag", SetNullValue(String.IsNullOrWhiteSpace(_Flag), _Flag))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch e As Exception
            log.Error("Update", e)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and rethrown, so the caller can tell a removed row from a failed call.
    ''' </summary>
    Public Shared Sub Remove(ByVal PerID As String)
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                ' Deletes by PerID. A PerID with no matching row completes without an error, since
                ' the affected count is not read.
                Using cmd = New SqlCommand("AMDeleteAMPermission", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@PerID", PerID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch e As Exception
            log.Error("Remove", e)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Converts a blank field to DBNull.Value for a parameter. The caller computes the test, so
    ''' both arguments are evaluated on every call.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
