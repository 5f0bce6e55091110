' Holds one bank book type record in memory and moves it to and from the database through stored
' procedures keyed by TypeID. The constructor fills every field with an empty string or 1 January
' 1900, Load overwrites those values from one row, and Save then picks Insert or Update from
' IsNew. SetNullValue sends blank strings, and dates that DatabaseUtilities.DateIsNullOrEmpty
' flags, as database NULL. Load turns NULL back into the constructor defaults, so a blank value
' survives a round trip. The shared methods need no instance and work by TypeID alone.
Imports Microsoft.Data.SqlClient
Imports System
Imports System.Data
Imports System.Data.Common
Imports log4net

''' <summary>
''' Base for bank book type records. Every database call opens its own connection and runs a
''' stored procedure. Failures are logged. Existe, Load and Remove then rethrow them; the others
''' turn them into a default result rather than throwing.
''' </summary>
Public MustInherit Class CMBankBookTypeBase

#Region " Member Variables "

    ''' <summary>
    ''' Backing fields for the properties below. Insert and Update send these fields to the
    ''' procedures, while Load writes through the properties.
    ''' </summary>
    Private _TypeID As String
    Private _TypeCode As String
    Private _TypeName As String
    Private _TypeNameEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
    ''' <summary>
    ''' Save uses this flag to choose between insert and update. No method in this class sets it to
    ''' True, so a caller creating a new record must set IsNew itself.
    ''' </summary>
    Private _IsNew As Boolean

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Every string starts as String.Empty and both dates as 1 January 1900, the same values Load
    ''' uses for NULL columns, so an unloaded object and a loaded row full of NULLs look alike.
    ''' IsNew starts False, so Save on a fresh object calls Update unless the caller sets IsNew
    ''' first.
    ''' </summary>
    Public Sub New()
        TypeID = String.Empty
        TypeCode = String.Empty
        TypeName = String.Empty
        TypeNameEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        IsNew = False
    End Sub

    ''' <summary>
    ''' One shared logger named after CMBankBookTypeBase. It is Protected so that derived classes
    ''' write to the same logger.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMBankBookTypeBase))

#End Region

#Region " Public Properties "

    Public Property TypeID() As String
        Get
            Return _TypeID
        End Get
        Set(ByVal Value As String)
            _TypeID = Value
        End Set
    End Property

    Public Property TypeCode() As String
        Get
            Return _TypeCode
        End Get
        Set(ByVal Value As String)
            _TypeCode = Value
        End Set
    End Property

    Public Property TypeName() As String
        Get
            Return _TypeName
        End Get
        Set(ByVal Value As String)
            _TypeName = Value
        End Set
    End Property

    Public Property TypeNameEng() As String
        Get
            Return _TypeNameEng
        End Get
        Set(ByVal Value As String)
            _TypeNameEng = Value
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

    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal Value As DateTime)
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
        Set(ByVal Value As DateTime)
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

#Region " Public Shared Methods "

    ''' <summary>
    ''' True only when the procedure returns a count above zero. Any failure is logged and
    ''' rethrown, so False means only "absent".
    ''' </summary>
    Public Shared Function Existe(ByVal TypeID As String) As Boolean

        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' ExecuteScalar gives Nothing when the procedure returns no row, and
                    ' Convert.ToInt32(Nothing) is 0, so that case gives False, while a count of 2
                    ' gives True. A DBNull result cannot be converted, so it ends in the Catch and
                    ' is rethrown.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result table with TypeID as its primary key, so callers can look rows up
    ''' with Rows.Find. Any failure, including a procedure that returns no result set, is logged and
    ''' gives Nothing, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllCMBankBookType() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetAllCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    Dim ds As DataSet = New DataSet()
                    Using adapter As New SqlDataAdapter(command)
                        adapter.Fill(ds)
                    End Using
                    Dim data As DataTable = ds.Tables(0)
                    data.PrimaryKey = New DataColumn() {data.Columns("TypeID")}
                    Return data
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMBankBookType", ex)
            Return Nothing
        Finally
        End Try
    End Function

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Fills this object from the first row returned for TypeID. If no row comes back, every
    ''' property keeps its current value and no error is raised, so a miss is silent. IsNew is not
    ''' touched. Errors are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal TypeID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    Using idr As SqlDataReader = command.ExecuteReader()
                        If idr.Read() Then
                            ' Me is needed because the parameter TypeID hides the property. This
                            ' column is read without a DBNull check, so a NULL TypeID makes
                            ' GetString throw, and that error is logged and rethrown.
                            Me.TypeID = idr.GetString(idr.GetOrdinal("TypeID"))
                            TypeCode = If(idr.IsDBNull(idr.GetOrdinal("TypeCode")), String.Empty, idr.GetString(idr.GetOrdinal("TypeCode")))
                            TypeName = If(idr.IsDBNull(idr.GetOrdinal("TypeName")), String.Empty, idr.GetString(idr.GetOrdinal("TypeName")))
                            TypeNameEng = If(idr.IsDBNull(idr.GetOrdinal("TypeNameEng")), String.Empty, idr.GetString(idr.GetOrdinal("TypeNameEng")))
                            Remark = If(idr.IsDBNull(idr.GetOrdinal("Remark")), String.Empty, idr.GetString(idr.GetOrdinal("Remark")))
                            CreateBy = If(idr.IsDBNull(idr.GetOrdinal("CreateBy")), String.Empty, idr.GetString(idr.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1 January 1900, matching the constructor
                            ' default. Together with the String.Empty fallbacks above, no loaded
                            ' string is ever Nothing.
                            CreateDate = If(idr.IsDBNull(idr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), idr.GetDateTime(idr.GetOrdinal("CreateDate")))
                            ModifyBy = If(idr.IsDBNull(idr.GetOrdinal("ModifyBy")), String.Empty, idr.GetString(idr.GetOrdinal("ModifyBy")))
                            ModifyDate = If(idr.IsDBNull(idr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), idr.GetDateTime(idr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' IsNew is cleared after a successful insert, so saving the same object again calls
    ''' Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' When Insert fails, IsNew stays True, so calling Save again retries the insert rather
        ' than switching to Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        End If
        Return Update()
    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Sends every field to the add procedure. True means only that ExecuteNonQuery ran without an
    ''' exception; any error is logged and turned into False rather than thrown.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMAddCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", _TypeID)
                    ' Empty or whitespace-only strings are sent as NULL. For example, a TypeCode
                    ' of "  " is stored as NULL, and Load later reads it back as String.Empty.
                    ' TypeID is sent as it stands.
                    command.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    command.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    command.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' DatabaseUtilities.DateIsNullOrEmpty decides whether a date goes as NULL;
                    ' otherwise the DateTime is sent unchanged.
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
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Uses the same parameter set and NULL rules as Insert, sent to the update procedure. The
    ''' rows-affected count from ExecuteNonQuery is ignored, so True is returned whenever no
    ''' exception is raised, whether or not a row changed.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMUpdateCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", _TypeID)
                    command.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    command.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    command.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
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
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown, so a caller can tell when the delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal TypeID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMDeleteCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' The affected-row count is not checked, so only an exception from the
                    ' procedure reaches the caller.
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the flag is True and the value otherwise. For example,
    ''' SetNullValue(True, "X") gives DBNull.Value and SetNullValue(False, "X") gives "X". It is
    ''' typed as Object so strings and dates share one helper.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If (isNullValue) Then
            Return DBNull.Value
        End If
        Return value
    End Function

#End Region

End Class
