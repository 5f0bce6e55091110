' Holds one CMFormLayout row as private fields exposed through properties, and moves it to and
' from the database through stored procedures. Load fills the fields from the row for a FormID,
' and Save picks Insert or Update from the IsNew flag. Both write paths send every field, turning
' blank strings and empty dates into NULL through SetNullValue. Shared methods check existence,
' list all rows and delete by FormID without needing an instance. Each database call opens and
' disposes its own connection, and every failure is logged, then either rethrown or turned into a
' return value depending on the method.
Imports Microsoft.Data.SqlClient
Imports Microsoft.Data.SqlClient.SqlConnection
Imports Microsoft.Data.SqlClient.SqlCommand
Imports Microsoft.Data.SqlClient.SqlParameter
Imports log4net

''' <summary>
''' Abstract class (do not instanciate) that represents a record of the CMFormLayout table in the database.
''' </summary>
Public MustInherit Class CMFormLayoutBase
    ''' <summary>
    ''' Shared by all instances and by subclasses. The logger is named after this base type, so
    ''' entries from CMFormLayout appear under it too.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMFormLayoutBase))

    Private _FormID As String
    Private _FormName As String
    Private _FormLayout As String
    Private _FormFlag As String
    Private _PrinterName As String
    Private _MenuID As String
    Private _IsActive As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
    ''' <summary>
    ''' Decides between Insert and Update in Save. The constructor sets it False and Save only
    ''' clears it, so a caller creating a record must set IsNew to True itself, or Save will call
    ''' Update.
    ''' </summary>
    Private _IsNew As Boolean

#Region " Constructors "

    Public Sub New()
        _FormID = String.Empty
        _FormName = String.Empty
        _FormLayout = String.Empty
        _FormFlag = String.Empty
        _PrinterName = String.Empty
        _MenuID = String.Empty
        _IsActive = String.Empty
        _Remark = String.Empty
        _CreateBy = String.Empty
        ' 1 January 1900 marks an unset date. Load uses the same value when a date column is NULL,
        ' so a fresh object and one loaded from a row with NULL dates look alike.
        _CreateDate = New Date(1900, 1, 1)
        _ModifyBy = String.Empty
        _ModifyDate = New Date(1900, 1, 1)
        _IsNew = False
    End Sub

#End Region

#Region " General Methods "

    ''' <summary>
    ''' Shared method that checks if a CMFormLayout record exists in the database.
    ''' </summary>
    ''' <param name="FormID">The CMFormLayout identifier.</param>
    ''' <returns>True if the record exists in the database, else false.</returns>
    Public Shared Function Existe(ByVal FormID As String) As Boolean
        ' A failed query is logged and rethrown, so an unreachable database does not look the
        ' same as a missing record.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@FormID", FormID)

                    ' ExecuteScalar gives Nothing when the procedure returns no rows, which
                    ' Convert.ToInt32 turns into 0, so that case reads as not existing.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Shared method that returns all the records of the CMFormLayout table in the database.
    ''' </summary>
    ''' <returns>DataTable containing the records.</returns>
    Public Shared Function GetAllCMFormLayout() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    ' Only the first result set of the procedure is used. If it returns none,
                    ' Tables(0) throws and the method returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' Uses the same FormID key as GetAllCMFormLayoutByMenuID, so rows can be
                    ' looked up with Rows.Find.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("FormID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMFormLayout", ex)
            ' Unlike Existe and Remove, failures here are swallowed, so callers must check for
            ' Nothing.
            Return Nothing
        End Try
    End Function



    ''' <summary>
    ''' Loads a record from the CMFormLayout table in the database into this CMFormLayoutBase object.
    ''' </summary>
    ''' <param name="FormID">The CMFormLayout identifier.</param>
    Public Overridable Sub Load(ByVal FormID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                ' Columns are read by name, so the procedure's result set must include all twelve
                ' columns read below. A missing one makes GetOrdinal throw.
                Using cmd As New SqlCommand("CMGetCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@FormID", FormID)

                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        ' If no row matches, nothing is assigned and no error is raised, so the
                        ' object keeps whatever values it had before the call. IsNew is never
                        ' touched here.
                        If reader.Read() Then
                            ' FormID is read without a DBNull check, so a NULL key makes GetString
                            ' throw, which is logged and rethrown like any other failure.
                            Me.FormID = reader.GetString(reader.GetOrdinal("FormID"))
                            ' Every other string column maps NULL to String.Empty, the same value
                            ' the constructor uses.
                            _FormName = If(reader.IsDBNull(reader.GetOrdinal("FormName")), String.Empty, reader.GetString(reader.GetOrdinal("FormName")))
                            _FormLayout = If(reader.IsDBNull(reader.GetOrdinal("FormLayout")), String.Empty, reader.GetString(reader.GetOrdinal("FormLayout")))
                            _FormFlag = If(reader.IsDBNull(reader.GetOrdinal("FormFlag")), String.Empty, reader.GetString(reader.GetOrdinal("FormFlag")))
                            _PrinterName = If(reader.IsDBNull(reader.GetOrdinal("PrinterName")), String.Empty, reader.GetString(reader.GetOrdinal("PrinterName")))
                            _MenuID = If(reader.IsDBNull(reader.GetOrdinal("MenuID")), String.Empty, reader.GetString(reader.GetOrdinal("MenuID")))
                            _IsActive = If(reader.IsDBNull(reader.GetOrdinal("IsActive")), String.Empty, reader.GetString(reader.GetOrdinal("IsActive")))
                            _Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            _CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' The parsed text gives 1 January 1900 whichever of day and month the
                            ' culture reads first, since both are 1.
                            _CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            _ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            _ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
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
    ''' Inserts or updates this CMFormLayoutBase object in the database.
    ''' </summary>
    ''' <returns>True if the operation has been successful, else false.</returns>
    Public Function Save() As Boolean
        ' IsNew is cleared here after a successful insert, so calling Save again on the same
        ' object calls Update.
        If _IsNew Then
            ' IsNew is cleared only when Insert reports success, so a failed insert can be retried
            ' with another Save.
            Dim inserted As Boolean = Insert()
            If inserted Then _IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Inserts this CMFormLayoutBase object in the database.
    ''' </summary>
    ''' <returns>True if the operation has been successful, else false.</returns>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMAddCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' FormID is sent as is. Every other text field that is empty or whitespace
                    ' goes as NULL, so a Remark of "  " reads back as String.Empty after Load.
                    cmd.Parameters.AddWithValue("@FormID", _FormID)
                    cmd.Parameters.AddWithValue("@FormName", SetNullValue(String.IsNullOrWhiteSpace(_FormName), _FormName))
                    cmd.Parameters.AddWithValue("@FormLayout", SetNullValue(String.IsNullOrWhiteSpace(_FormLayout), _FormLayout))
                    cmd.Parameters.AddWithValue("@FormFlag", SetNullValue(String.IsNullOrWhiteSpace(_FormFlag), _FormFlag))
                    cmd.Parameters.AddWithValue("@PrinterName", SetNullValue(String.IsNullOrWhiteSpace(_PrinterName), _PrinterName))
                    cmd.Parameters.AddWithValue("@MenuID", SetNullValue(String.IsNullOrWhiteSpace(_MenuID), _MenuID))
                    cmd.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Whether a date goes as NULL is decided by
                    ' DatabaseUtilities.DateIsNullOrEmpty. Other dates are sent unchanged.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' True means only that the procedure ran without an exception; the affected row count
            ' is not checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' Errors are logged and reported as False rather than rethrown, and that False is what
            ' Save returns to its caller.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Updates this CMFormLayoutBase record from the database.
    ''' </summary>
    ''' <returns>True if the operation has been successful, else false.</returns>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMUpdateCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@FormID", _FormID)
                    cmd.Parameters.AddWithValue("@FormName", SetNullValue(String.IsNullOrWhiteSpace(_FormName), _FormName))
                    cmd.Parameters.AddWithValue("@FormLayout", SetNullValue(String.IsNullOrWhiteSpace(_FormLayout), _FormLayout))
                    cmd.Parameters.AddWithValue("@FormFlag", SetNullValue(String.IsNullOrWhiteSpace(_FormFlag), _FormFlag))
                    cmd.Parameters.AddWithValue("@PrinterName", SetNullValue(String.IsNullOrWhiteSpace(_PrinterName), _PrinterName))
                    cmd.Parameters.AddWithValue("@MenuID", SetNullValue(String.IsNullOrWhiteSpace(_MenuID), _MenuID))
                    cmd.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' Also True when no row has this FormID, since the result of ExecuteNonQuery is
            ' ignored.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shared method that removes a CMFormLayout record from the database.
    ''' </summary>
    ''' <param name="FormID">The CMFormLayout identifier.</param>
    Public Shared Sub Remove(ByVal FormID As String)
        ' Errors are logged and rethrown, so the caller knows when the delete did not run.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMDeleteCMFormLayout", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Removes only the row with this FormID. CMFormLayout.RemoveByMenuID deletes
                    ' by menu instead.
                    cmd.Parameters.AddWithValue("@FormID", FormID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns valid SqlParameter objects
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Setters store values without checks. Rules on blank values are applied only when Insert or
    ''' Update builds its parameters.
    ''' </summary>
    Public Property FormID() As String
        Get
            Return _FormID
        End Get
        Set(ByVal Value As String)
            _FormID = Value
        End Set
    End Property

    Public Property FormName() As String
        Get
            Return _FormName
        End Get
        Set(ByVal Value As String)
            _FormName = Value
        End Set
    End Property

    Public Property FormLayout() As String
        Get
            Return _FormLayout
        End Get
        Set(ByVal Value As String)
            _FormLayout = Value
        End Set
    End Property

    Public Property FormFlag() As String
        Get
            Return _FormFlag
        End Get
        Set(ByVal Value As String)
            _FormFlag = Value
        End Set
    End Property

    Public Property PrinterName() As String
        Get
            Return _PrinterName
        End Get
        Set(ByVal Value As String)
            _PrinterName = Value
        End Set
    End Property

    Public Property MenuID() As String
        Get
            Return _MenuID
        End Get
        Set(ByVal Value As String)
            _MenuID = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the value 'Y' counts as active in the queries of CMFormLayout, and a NULL column is
    ''' treated as 'N'.
    ''' </summary>
    Public Property IsActive() As String
        Get
            Return _IsActive
        End Get
        Set(ByVal Value As String)
            _IsActive = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal Value As String)
            _CreateBy = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds 1 January 1900 until it is set, or loaded from a non-NULL column.
    ''' </summary>
    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal Value As Date)
            _CreateDate = Value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal Value As String)
            _ModifyBy = Value
        End Set
    End Property

    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(ByVal Value As Date)
            _ModifyDate = Value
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


End Class
