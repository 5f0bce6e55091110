' Holds one purchase-order description row in memory and moves it to and from the database through
' stored procedures, one per operation. A caller either loads a row by DTID with Load, or fills
' the properties and sets IsNew, then calls Save, which routes to the private Insert or to Update.
' Both writes send blank strings as NULL, and Load turns NULL back into empty strings or zero, so
' a round trip turns whitespace-only text into empty text. Lookup, listing and deletion by key are
' shared and need no instance.
Imports System
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net
''' <summary>
''' Base for a purchase-order description line. Every database call opens its own connection and
''' catches its own errors and logs them; Existe, Load and Remove then rethrow them.
''' </summary>
Public MustInherit Class PODescriptionBase

#Region "Common Variables"
    ''' <summary>
    ''' Shared by every instance and subclass and keyed to PODescriptionBase, so entries written
    ''' from derived classes appear under this base type's name.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(PODescriptionBase))
#End Region

#Region "Property"
    Public Property DTID As String
    Public Property DocID As String
    Public Property DTIDRef As String
    Public Property Remark As String
    Public Property ListNo As Integer
    Public Property IsNew As Boolean
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Strings start empty rather than Nothing, so an object saved without setting them sends NULL
    ''' for DocID, DTIDRef and Remark. IsNew starts False, so Save on a fresh object runs Update
    ''' unless the caller sets IsNew to True first.
    ''' </summary>
    Public Sub New()
        DTID = String.Empty
        DocID = String.Empty
        DTIDRef = String.Empty
        Remark = String.Empty
        ListNo = 0
        IsNew = False
    End Sub
#End Region

#Region "Static Methods"
    ''' <summary>
    ''' Any positive scalar counts as existing. Errors are logged and rethrown, so False always
    ''' means "not found".
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POExistsPODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DTID", DTID)
                    ' ExecuteScalar gives Nothing when the procedure returns no rows, and
                    ' Convert.ToInt32 turns that into 0, so an empty result reads as not found.
                    Dim IsExists As Integer = Convert.ToInt32(sqlCom.ExecuteScalar())
                    Return IsExists > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function
    Public Shared Function GetAllPODescription() As DataTable
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POGetAllPODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet()
                    Using sqlDap As New SqlDataAdapter(sqlCom)
                        sqlDap.Fill(ds)
                    End Using
                    Dim dt As DataTable = ds.Tables(0)
                    ' Making DTID the key lets callers use Rows.Find by DTID. If the rows hold a
                    ' duplicate DTID, setting the key throws and the method returns Nothing, as it
                    ' does for every error here, unlike Existe.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPODescription", ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Methods"
    ''' <summary>
    ''' If no row matches, nothing is assigned and the object keeps its earlier values, so the
    ''' caller cannot tell this case from a successful load. Errors are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POGetPODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DTID", DTID)
                    Using dr As SqlDataReader = sqlCom.ExecuteReader()
                        ' Only the first row is read; any further rows for the same DTID are
                        ' ignored.
                        If (dr.Read()) Then
                            ' DTID is read without a null check, so a NULL in that column throws
                            ' and is logged and rethrown.
                            Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                            Me.DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                            Me.DTIDRef = If(dr.IsDBNull(dr.GetOrdinal("DTIDRef")), String.Empty, dr.GetString(dr.GetOrdinal("DTIDRef")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            ' A NULL ListNo loads as 0, the same value the constructor gives, so a
                            ' missing number and a stored zero look alike.
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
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
    ''' IsNew alone picks the procedure. A successful insert clears it, so a
    ''' second Save on the same object updates.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            If Insert() Then
                IsNew = False
                Return True
            End If
            ' A failed insert leaves IsNew True, so calling Save again retries the insert rather
            ' than switching to Update.
            Return False
        Else
            Return Update()
        End If
    End Function
    ''' <summary>
    ''' Returns False instead of rethrowing, so the exception is seen only in the log; Save relies
    ''' on this Boolean to decide whether to clear IsNew.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POAddPODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    ' The underscore names are the hidden backing fields of the auto-implemented
                    ' properties, so they hold the same values as the properties. DTID is sent as
                    ' is, with no blank-to-NULL step.
                    sqlCom.Parameters.AddWithValue("@DTID", _DTID)
                    ' Example: a Remark of three spaces is sent as NULL, and a later Load returns
                    ' String.Empty, not the spaces.
                    sqlCom.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    sqlCom.Parameters.AddWithValue("@DTIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DTIDRef), _DTIDRef))
                    sqlCom.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    ' ListNo always goes as a number, so 0 is stored as 0, not as NULL.
                    sqlCom.Parameters.AddWithValue("@ListNo", _ListNo)
                    sqlCom.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Public, so a caller can run it directly, bypassing Save and leaving IsNew untouched.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POUpdatePODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DTID", _DTID)
                    sqlCom.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    sqlCom.Parameters.AddWithValue("@DTIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DTIDRef), _DTIDRef))
                    sqlCom.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    sqlCom.Parameters.AddWithValue("@ListNo", _ListNo)
                    ' The affected-row count is discarded, so True means only that no exception
                    ' was raised, even when no row has this DTID.
                    sqlCom.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shared, so it needs no loaded instance. Failures are logged and rethrown; otherwise the
    ''' caller gets no result.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("PODeletePODescription", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DTID", DTID)
                    sqlCom.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' The blank test is computed by the caller; this helper only maps True to DBNull.Value and
    ''' otherwise returns the value unchanged.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function
#End Region

End Class
