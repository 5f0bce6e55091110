Imports Microsoft.Data.SqlClient
Imports System
Imports System.Data

''' <summary>
''' Base for one product-description row keyed by DTID. Every call opens its own connection and
''' closes it before returning. Exceptions are logged. Existe, Load and Remove then rethrow them;
''' the other methods turn them into a default result.
''' </summary>
Public MustInherit Class CMProductDescriptionBase

    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductDescriptionBase))

#Region " Public Properties "
    Private _DTID As String
    Public Property DTID() As String
        Get
            Return _DTID
        End Get
        Set(ByVal Value As String)
            _DTID = Value
        End Set
    End Property

    Private _ProductID As String
    Public Property ProductID() As String
        Get
            Return _ProductID
        End Get
        Set(ByVal Value As String)
            _ProductID = Value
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

    Private _ListNo As Integer
    Public Property ListNo() As Integer
        Get
            Return _ListNo
        End Get
        Set(ByVal Value As Integer)
            _ListNo = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' IsNew decides which procedure Save runs: True inserts and False updates. The constructor
    ''' leaves it False, so a caller creating a new row must set it.
    ''' </summary>
    Private _IsNew As Boolean
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

    ''' <summary>
    ''' These defaults keep the strings non-null. Save on a fresh object therefore sends NULL for
    ''' ProductID and Remark and 0 for ListNo.
    ''' </summary>
    Public Sub New()
        DTID = String.Empty
        ProductID = String.Empty
        Remark = String.Empty
        ListNo = 0
        IsNew = False
    End Sub

#Region " Public Methods "

    ''' <summary>
    ''' Returns True only when the scalar is above zero. A null scalar converts to 0 and gives
    ''' False. A failure is logged and rethrown, so "absent" and "could not check" do not look the
    ''' same to the caller.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMExistsCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@DTID", DTID)
                    Return Convert.ToInt32(sqlCmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing on failure, so callers must check the result before using it. The DTID key
    ''' enables Rows.Find. If DTID values repeat, setting the key throws, which also ends in
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetAllCMProductDescription() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMGetAllCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(sqlCmd)
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable
                    ' Only the first result set is kept.
                    dt = ds.Tables(0)
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")} 'แสดงให้เห็นว่า dt มีการใช้ PK
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductDescription", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first row. If no row matches, or the call fails, the properties keep their
    ''' earlier values. A failed Load is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMGetCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@DTID", DTID)
                    Using reader As SqlDataReader = sqlCmd.ExecuteReader()
                        If reader.Read() Then
                            ' DTID is read without a null check, so a DBNull here throws and is
                            ' logged and rethrown.
                            Me.DTID = reader.GetString(reader.GetOrdinal("DTID"))
                            ' NULL columns map to the constructor defaults. Save turns the empty
                            ' strings back into NULL, but ListNo 0 is written as 0.
                            ProductID = If(reader.IsDBNull(reader.GetOrdinal("ProductID")), String.Empty, reader.GetString(reader.GetOrdinal("ProductID")))
                            Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0, reader.GetInt32(reader.GetOrdinal("ListNo")))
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
    ''' Returns False when the write fails. IsNew is cleared after a successful insert, so a
    ''' second Save on the same object updates.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

#End Region

#Region " Private Methods "

    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMAddCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@DTID", _DTID)
                    ' Blank or whitespace-only text is stored as NULL; for example, "  " becomes
                    ' NULL while "a " is sent unchanged.
                    sqlCmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    sqlCmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    ' ListNo is always sent as a number, including 0; it is never turned into
                    ' NULL.
                    sqlCmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    sqlCmd.ExecuteNonQuery()
                End Using
            End Using
            ' True means the procedure ran without error, not that a row was written. The
            ' affected-row count is ignored.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMUpdateCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@DTID", _DTID)
                    sqlCmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    sqlCmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    sqlCmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    sqlCmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and rethrown, so the caller can tell when the delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMDeleteCMProductDescription", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@DTID", DTID)
                    sqlCmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' When the flag is set, SQL NULL is sent instead of the value.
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
