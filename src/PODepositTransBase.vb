' Maps one transaction row, keyed by the string DTID and carrying DocID, DocIDDT, two amounts, a
' remark and a list number, onto stored procedures. Each method opens and disposes its own
' connection, so a Save followed by a Remove runs in separate transactions. Save uses IsNew to
' pick the add or update procedure, and the constructor leaves IsNew False, so a caller must set
' it to True before a new row's first Save. Empty text and zero amounts are stored as NULL and
' read back as empty strings and zero, so such values survive a round trip unchanged.
Imports Microsoft.Data.SqlClient

Public MustInherit Class PODepositTransBase
    ''' <summary>
    ''' One logger for this class and all its subclasses, named after this base type, so
    ''' PODepositTrans entries share it.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(PODepositTransBase))

#Region " Public Properties "

    'Primary Key
    Public Property DTID() As String

    'Fields
    Public Property DocID() As String
    Public Property DocIDDT() As String
    Public Property AmtRemain() As Decimal
    Public Property AmtDeduct() As Decimal
    Public Property Remark() As String
    Public Property ListNo() As Int16

#End Region

#Region " Internal Properties "

    ''' <summary>
    ''' Save reads this flag and resets it only when Insert reports success, so after a failed
    ''' insert the next Save again tries the add procedure.
    ''' </summary>
    Public Property IsNew() As Boolean

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Starting values match the values Insert and Update turn into NULL, so saving an untouched
    ''' object sends NULL for DocID, DocIDDT, both amounts and Remark, an empty string for DTID, and
    ''' 0 for ListNo.
    ''' </summary>
    Public Sub New()
        DTID = String.Empty
        DocID = String.Empty
        DocIDDT = String.Empty
        AmtRemain = Decimal.Zero
        AmtDeduct = Decimal.Zero
        Remark = String.Empty
        ListNo = 0
        IsNew = False
    End Sub

#End Region

#Region " Public Shared Methods "

    ''' <summary>
    ''' Returns False when no row matches; a failed query is logged and rethrown. With no result
    ''' row, ExecuteScalar gives Nothing, which converts to 0.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POExistsPODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    Return System.Convert.ToInt32(cmd.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Errors, including the procedure returning no result set, are logged and produce Nothing
    ''' rather than an exception, so callers must check for Nothing.
    ''' </summary>
    Public Shared Function GetAllPODepositTrans() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetAllPODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable = ds.Tables(0)
                    ' Keying the table on DTID allows Rows.Find lookups; duplicate DTID values in
                    ' the returned rows make this assignment throw, which is caught and yields
                    ' Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPODepositTrans", ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' When no row matches, the object keeps its previous values. A failure partway leaves it
    ''' partly loaded and is logged and rethrown. IsNew is not changed.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetPODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    Using rdr As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first returned row is used. DTID is read with no DBNull check,
                        ' so a NULL there throws, and the decimal and Int16 getters throw if the
                        ' column types differ.
                        If rdr.Read Then
                            Me.DTID = rdr.GetString(rdr.GetOrdinal("DTID"))
                            Me.DocID = If(rdr.IsDBNull(rdr.GetOrdinal("DocID")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocID")))
                            Me.DocIDDT = If(rdr.IsDBNull(rdr.GetOrdinal("DocIDDT")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocIDDT")))
                            Me.AmtRemain = If(rdr.IsDBNull(rdr.GetOrdinal("AmtRemain")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("AmtRemain")))
                            Me.AmtDeduct = If(rdr.IsDBNull(rdr.GetOrdinal("AmtDeduct")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("AmtDeduct")))
                            Me.Remark = If(rdr.IsDBNull(rdr.GetOrdinal("Remark")), String.Empty, rdr.GetString(rdr.GetOrdinal("Remark")))
                            Me.ListNo = If(rdr.IsDBNull(rdr.GetOrdinal("ListNo")), 0S, rdr.GetInt16(rdr.GetOrdinal("ListNo")))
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
    ''' Because Insert and Update catch and log their own exceptions, a False here is the caller's
    ''' only failure signal, whereas Load, Existe and Remove rethrow.
    ''' </summary>
    Public Function Save() As Boolean
        If Me.IsNew Then
            Dim ok As Boolean = Insert()
            If ok Then Me.IsNew = False
            Return ok
        Else
            Return Update()
        End If
    End Function

#End Region

#Region " Private Methods "

    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POAddPODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", _DTID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    ' Nothing, empty or whitespace-only DocID, DocIDDT and Remark values are all
                    ' sent as NULL.
                    cmd.Parameters.AddWithValue("@DocIDDT", SetNullValue(String.IsNullOrWhiteSpace(_DocIDDT), _DocIDDT))
                    ' Each amount is tested on its own: AmtRemain 0 with AmtDeduct 40 sends NULL
                    ' and 40, and Load turns that NULL back into 0. ListNo is always sent as it
                    ' is, even when 0.
                    cmd.Parameters.AddWithValue("@AmtRemain", SetNullValue(_AmtRemain = Decimal.Zero, _AmtRemain))
                    cmd.Parameters.AddWithValue("@AmtDeduct", SetNullValue(_AmtDeduct = Decimal.Zero, _AmtDeduct))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the same parameters as Insert through the update procedure. The affected-row count is
    ''' ignored, so a DTID with no row still returns True unless the procedure raises an error.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POUpdatePODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", _DTID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@DocIDDT", SetNullValue(String.IsNullOrWhiteSpace(_DocIDDT), _DocIDDT))
                    cmd.Parameters.AddWithValue("@AmtRemain", SetNullValue(_AmtRemain = Decimal.Zero, _AmtRemain))
                    cmd.Parameters.AddWithValue("@AmtDeduct", SetNullValue(_AmtDeduct = Decimal.Zero, _AmtDeduct))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A DTID with no row ends without any signal to the caller. Errors are logged and
    ''' rethrown.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("PODeletePODepositTrans", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when flagged, because a parameter whose value is Nothing does not send
    ''' SQL NULL.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

#End Region

End Class
