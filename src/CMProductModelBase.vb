' Maps one product model record to SQL Server stored procedures and back. The constructor sets
' every string property to empty and both dates to 1 January 1900. Load overwrites the properties
' from a row, and Save sends them through Insert or Update depending on IsNew. On the way out,
' SetNullValue turns whitespace-only strings, and dates that DatabaseUtilities.DateIsNullOrEmpty
' reports as empty, into DBNull. On the way in, Load turns NULL strings into empty strings and
' NULL dates into 1 January 1900. Each call opens and disposes its own connection, so an instance
' holds no database state between calls, and the shared members work by ModelID alone.
Imports Microsoft.Data.SqlClient
Imports System.Text
Imports log4net

''' <summary>
''' Base for a product model record. Insert, Update and GetAllCMProductModel catch their own
''' exceptions, log them and return a fallback value; Existe, Load and Remove log and rethrow.
''' </summary>
Public MustInherit Class CMProductModelBase

    ''' <summary>
    ''' The field is Shared and Protected, so every derived class writes under the
    ''' CMProductModelBase logger name. Visual Basic ignores case, so the Log.Error calls below
    ''' resolve to this field.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMProductModelBase))

#Region "Constructor"
    ''' <summary>
    ''' IsNew starts as False, so a freshly built object goes to Update on Save unless the caller
    ''' sets IsNew to True first.
    ''' </summary>
    Public Sub New()
        Me.ModelID = String.Empty
        Me.ModelCode = String.Empty
        Me.ModelName = String.Empty
        Me.ModelNameEng = String.Empty
        Me.Remark = String.Empty
        Me.CreateBy = String.Empty
        ' The same 1900 date is what Load assigns for a NULL column, so a default object and a
        ' loaded NULL date compare equal.
        Me.CreateDate = New DateTime(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New DateTime(1900, 1, 1)
        Me.IsNew = False
    End Sub
#End Region

#Region "Properties"
    Private _ModelID As String
    Public Property ModelID() As String
        Get
            Return _ModelID
        End Get
        Set(ByVal Value As String)
            _ModelID = Value
        End Set
    End Property

    Private _ModelCode As String
    Public Property ModelCode() As String
        Get
            Return _ModelCode
        End Get
        Set(ByVal Value As String)
            _ModelCode = Value
        End Set
    End Property

    Private _ModelName As String
    Public Property ModelName() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal Value As String)
            _ModelName = Value
        End Set
    End Property

    Private _ModelNameEng As String
    Public Property ModelNameEng() As String
        Get
            Return _ModelNameEng
        End Get
        Set(ByVal Value As String)
            _ModelNameEng = Value
        End Set
    End Property

    Private _Remark As String
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Private _CreateBy As String
    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal Value As String)
            _CreateBy = Value
        End Set
    End Property

    Private _CreateDate As Date
    Public Property CreateDate() As Date
        Get
            Return _CreateDate
        End Get
        Set(ByVal Value As Date)
            _CreateDate = Value
        End Set
    End Property

    Private _ModifyBy As String
    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal Value As String)
            _ModifyBy = Value
        End Set
    End Property

    Private _ModifyDate As Date
    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal Value As Date)
            _ModifyDate = Value
        End Set
    End Property

    Private _IsNew As Boolean
    ''' <summary>
    ''' Save reads this flag to choose between insert and update. Nothing in this class sets it to
    ''' True, so code creating a new record must do so before calling Save.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property
#End Region

#Region "Shared Methods"
    ''' <summary>
    ''' Returns True only when the procedure's scalar is greater than zero. A Nothing result
    ''' converts to 0 and gives False. A DBNull result or any database error is logged and
    ''' rethrown to the caller.
    ''' </summary>
    Public Shared Function Existe(ByVal ModelID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMExistsCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' AddWithValue takes the parameter type from the .NET value, so the ModelID
                    ' goes as a string with no explicit size.
                    command.Parameters.AddWithValue("@ModelID", ModelID)

                    Dim count As Integer = Convert.ToInt32(command.ExecuteScalar())
                    Return (count > 0)

                End Using
            End Using
        Catch ex As Exception
            Log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set with ModelID as its primary key, so callers can use Rows.Find
    ''' on an ID. Any failure yields Nothing instead of an exception, so callers must check for
    ''' Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllCMProductModel() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMGetAllCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure

                    Dim dSet As New DataSet
                    Using adapter As New SqlDataAdapter(command)
                        adapter.Fill(dSet)
                    End Using

                    ' If the procedure returns no result set, Tables(0) throws, and the Catch
                    ' turns that into Nothing.
                    Dim tbl As DataTable = dSet.Tables(0)
                    ' Setting the key enforces uniqueness. A duplicate or NULL ModelID in the data
                    ' makes this assignment throw, and the method then returns Nothing.
                    tbl.PrimaryKey = New DataColumn() {tbl.Columns("ModelID")}

                    Return tbl

                End Using
            End Using
        Catch ex As Exception
            Log.Error("GetAllCMProductModel", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fills the properties only when a row comes back. If there is no row, the object keeps
    ''' its previous values and the caller gets no signal; an error is logged and rethrown. IsNew is never
    ''' changed here.
    ''' </summary>
    Public Overridable Sub Load(ByVal ModelID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMGetCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@ModelID", ModelID)

                    ' Only the first row is read, and any further rows are ignored.
                    Using reader As SqlDataReader = command.ExecuteReader

                        If reader.Read Then
                            ' DirectCast requires a non-null string here, so a NULL ModelID throws
                            ' InvalidCastException, which is logged and rethrown.
                            Me.ModelID = DirectCast(reader("ModelID"), String)
                            ' Each optional string follows the same pattern: NULL becomes empty.
                            ' For example, a NULL Remark loads as an empty string, and on the next
                            ' Update IsNullOrWhiteSpace is True, so it goes back as NULL.
                            Me.ModelCode = If(reader.IsDBNull(reader.GetOrdinal("ModelCode")) = True, String.Empty, reader.GetString(reader.GetOrdinal("ModelCode")))
                            Me.ModelName = If(reader.IsDBNull(reader.GetOrdinal("ModelName")) = True, String.Empty, reader.GetString(reader.GetOrdinal("ModelName")))
                            Me.ModelNameEng = If(reader.IsDBNull(reader.GetOrdinal("ModelNameEng")) = True, String.Empty, reader.GetString(reader.GetOrdinal("ModelNameEng")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")) = True, String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")) = True, String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1 January 1900, matching the constructor
                            ' default.
                            Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")) = True, Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")) = True, String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")) = True, Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If
                    End Using

                End Using
            End Using
        Catch ex As Exception
            Log.Error("Load", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Chooses insert or update only from IsNew. IsNew is cleared after a successful insert, so
    ''' calling Save again on the same object runs Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' If Insert fails, IsNew stays True, so the next Save tries the insert again instead of
        ' switching to Update.
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function
    ''' <summary>
    ''' Insert and Update send the same nine parameters to different procedures. Each logs any error
    ''' and returns False, so the caller sees only the Boolean and never the exception.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMAddCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' ModelID is sent as it is, unlike the other strings, so an empty ModelID
                    ' reaches the procedure as an empty string rather than NULL.
                    command.Parameters.AddWithValue("@ModelID", _ModelID)
                    ' Strings are not trimmed. For example, "   " goes as DBNull, while "X1 " goes
                    ' unchanged with its trailing space.
                    command.Parameters.AddWithValue("@ModelCode", SetNullValue(String.IsNullOrWhiteSpace(_ModelCode), _ModelCode))
                    command.Parameters.AddWithValue("@ModelName", SetNullValue(String.IsNullOrWhiteSpace(_ModelName), _ModelName))
                    command.Parameters.AddWithValue("@ModelNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ModelNameEng), _ModelNameEng))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Whether a date goes as NULL is decided entirely by
                    ' DatabaseUtilities.DateIsNullOrEmpty, not in this class.
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    command.ExecuteNonQuery()
                End Using
            End Using

            ' True means only that no exception was raised, because the affected-row count from
            ' ExecuteNonQuery is not examined.
            Return True
        Catch ex As Exception
            Log.Error("Insert", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Being Public, Update can be called directly, and it runs the update statement whatever IsNew
    ''' holds.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMUpdateCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@ModelID", _ModelID)
                    command.Parameters.AddWithValue("@ModelCode", SetNullValue(String.IsNullOrWhiteSpace(_ModelCode), _ModelCode))
                    command.Parameters.AddWithValue("@ModelName", SetNullValue(String.IsNullOrWhiteSpace(_ModelName), _ModelName))
                    command.Parameters.AddWithValue("@ModelNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ModelNameEng), _ModelNameEng))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    command.ExecuteNonQuery()
                End Using
            End Using

            ' As with Insert, True is returned even when no row has this ModelID, because the row
            ' count is discarded.
            Return True
        Catch ex As Exception
            Log.Error("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Errors are logged and rethrown to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal ModelID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMDeleteCMProductModel", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@ModelID", ModelID)
                    ' The affected-row count is ignored, so removing a ModelID that is not stored
                    ' raises no error from this code.
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            Log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The caller makes the empty-or-not decision and this function only maps it: True gives
    ''' DBNull.Value, so AddWithValue sends SQL NULL, and False passes the value through unchanged.
    ''' It reads no instance state.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

#End Region

End Class
