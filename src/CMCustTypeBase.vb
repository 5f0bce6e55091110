' Holds one customer-type record in memory and moves it to and from the database through stored
' procedures, opening a new connection for each call. Shared members work by TypeID without an
' instance: Existe checks presence, GetAllCMCustType returns the rows as a table keyed on TypeID,
' and Remove deletes. Because the class is MustInherit, it is used through a derived class: Load
' fills an instance, and Save chooses Insert or Update from the IsNew flag. The constructor sets
' IsNew to False, so a caller must set it to True before the first Save of a new record. Existe,
' Load and Remove log errors and rethrow them, while Insert, Update and GetAllCMCustType log
' errors and return False or Nothing.
Imports Microsoft.VisualBasic
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

Public MustInherit Class CMCustTypeBase
#Region "Variables"

    Private _TypeID As String
    Public Property TypeID() As String
        Get
            Return _TypeID
        End Get
        Set(value As String)
            _TypeID = value
        End Set
    End Property
    Private _TypeCode As String
    Public Property TypeCode() As String
        Get
            Return _TypeCode
        End Get
        Set(value As String)
            _TypeCode = value
        End Set
    End Property
    Private _TypeName As String
    Public Property TypeName() As String
        Get
            Return _TypeName
        End Get
        Set(value As String)
            _TypeName = value
        End Set
    End Property
    Private _TypeNameEng As String
    Public Property TypeNameEng() As String
        Get
            Return _TypeNameEng
        End Get
        Set(value As String)
            _TypeNameEng = value
        End Set
    End Property
    Private _Remark As String
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(value As String)
            _Remark = value
        End Set
    End Property
    Private _CreateBy As String
    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(value As String)
            _CreateBy = value
        End Set
    End Property
    Private _CreateDate As DateTime
    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(value As DateTime)
            _CreateDate = value
        End Set
    End Property
    Private _ModifyBy As String
    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(value As String)
            _ModifyBy = value
        End Set
    End Property
    Private _ModifyDate As DateTime
    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(value As DateTime)
            _ModifyDate = value
        End Set
    End Property


    Private _IsNew As Boolean
    Public Property IsNew() As Boolean
        Get
            Return Me._IsNew
        End Get
        Set(ByVal value As Boolean)
            Me._IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' One logger, named after this base type, is shared by every instance and derived class, and
    ''' each method logs under its own name before rethrowing or returning its failure value.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMCustTypeBase))

#End Region


#Region "Constructors"

    ''' <summary>
    ''' No string field starts as Nothing. Because String.Empty counts as whitespace, Insert and
    ''' Update send these defaults as NULL unless a caller sets real values. Both dates start at 1
    ''' January 1900.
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

#End Region


#Region "Shared methods"

    Public Shared Function Existe(TypeID As String) As Boolean
        Try
            ' The Using blocks close the connection when the call ends, so no connection is held
            ' between calls.
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMExistsCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@TypeID", TypeID)

                    ' No row converts to 0 and reads as not found. A failure is rethrown.
                    Return Convert.ToInt32(comm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            ' Throw without an argument keeps the original stack trace, so callers see where the
            ' database call failed.
            Throw
        End Try
    End Function


    Public Shared Function GetAllCMCustType() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMGetAllCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' Fill uses the connection that is already open and leaves it open. Only the
                    ' first result set is used.
                    Dim ds As New DataSet()
                    Using da As New SqlDataAdapter(comm)
                        da.Fill(ds)
                    End Using

                    Dim dt As DataTable = ds.Tables(0)
                    ' The key on TypeID lets callers look up rows with Rows.Find. Duplicate or
                    ' null TypeID values make this assignment throw, and the method then returns
                    ' Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("TypeID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMCustType", ex)
            ' Unlike Existe and Load, this method does not rethrow, so callers must check for
            ' Nothing. Nothing is also returned when the procedure yields no result set, because
            ' Tables(0) then throws.
            Return Nothing
        End Try
    End Function

#End Region

#Region "Public methods"

    ''' <summary>
    ''' Reads only the first matching row. When no row is found, the properties keep whatever
    ''' values they held before. An error is logged and rethrown. IsNew is never changed here.
    ''' </summary>
    Public Overridable Sub Load(TypeID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMGetCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@TypeID", TypeID)

                    Using reader As SqlDataReader = comm.ExecuteReader()
                        If reader.Read() Then
                            ' TypeID is read without a DBNull check, unlike the other columns, so
                            ' a NULL key makes GetString throw and the error is rethrown.
                            Me.TypeID = reader.GetString(reader.GetOrdinal("TypeID"))
                            ' Each nullable text column falls back to an empty string, matching
                            ' the constructor defaults; for example, a NULL Remark becomes
                            ' String.Empty.
                            Me.TypeCode = If(reader.IsDBNull(reader.GetOrdinal("TypeCode")), String.Empty, reader.GetString(reader.GetOrdinal("TypeCode")))
                            Me.TypeName = If(reader.IsDBNull(reader.GetOrdinal("TypeName")), String.Empty, reader.GetString(reader.GetOrdinal("TypeName")))
                            Me.TypeNameEng = If(reader.IsDBNull(reader.GetOrdinal("TypeNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("TypeNameEng")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1 January 1900, the same value the constructor
                            ' sets. In "01/01/1900" the day and month are both 1, so day-first and
                            ' month-first cultures parse it alike.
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
    ''' A successful insert clears IsNew, so saving a new object twice calls Insert, then Update.
    ''' </summary>
    Public Function Save() As Boolean
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            ' A failed Insert leaves IsNew True, so the next Save tries the insert again. An
            ' object that is not new always goes to Update.
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Sends every field as a procedure parameter. TypeID is passed as is, while blank or
    ''' whitespace-only strings, and dates that DatabaseUtilities.DateIsNullOrEmpty flags, go as
    ''' DBNull. For example, a TypeName of "   " is stored as NULL, not as spaces.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMAddCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@TypeID", _TypeID)
                    comm.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    comm.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    comm.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    comm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    comm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    comm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    comm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    comm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    comm.ExecuteNonQuery()

                End Using
            End Using
            ' True only means no exception was raised, because the affected-row count from
            ' ExecuteNonQuery is not checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the same nine parameters as Insert to the update procedure. It is public, so it can be
    ''' called directly without Save or IsNew, and like Insert it returns False on any error.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMUpdateCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@TypeID", _TypeID)
                    comm.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    comm.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    comm.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    comm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    comm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    comm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    comm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    comm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    comm.ExecuteNonQuery()

                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and rethrown; the caller gets no result to check.
    ''' </summary>
    Public Shared Sub Remove(TypeID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMDeleteCMCustType", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    ' The affected-row count from ExecuteNonQuery is ignored, so a TypeID that
                    ' matches no row does not surface as an error.
                    comm.Parameters.AddWithValue("@TypeID", TypeID)
                    comm.ExecuteNonQuery()

                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

#End Region

#Region "Protected methods"

    ' Internal method to assign NULL values.
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        ' DBNull.Value is needed here rather than Nothing, because a parameter whose value is
        ' Nothing counts as not supplied, while DBNull sends SQL NULL.
        If isNullValue = True Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

#End Region
End Class
