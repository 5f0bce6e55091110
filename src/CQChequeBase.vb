' Maps one cheque row onto the properties below and moves it to and from SQL Server through stored
' procedures, opening a new connection for each call. Load fills the properties from a CQID, and
' Save then routes to Insert or Update by IsNew; both writers send the same sixteen parameters and
' turn blank strings and zero amounts into NULL. Existe, GetAllCQCheque and Remove work on the
' table by key without an instance. The property defaults match what Load writes for NULL columns,
' so a fresh instance and a loaded all-NULL row hold the same values.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base for cheque records kept through stored procedures. Every database failure is logged.
''' Existe, Load and Remove then rethrow it; the others swallow it, so their callers only see False
''' or Nothing.
''' </summary>
Public MustInherit Class CQChequeBase
    ''' <summary>
    ''' Shared by every method of the class; each entry uses the failing method's name as its
    ''' message, with the exception attached.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CQChequeBase))

#Region "Properties"

    ''' <summary>
    ''' The key given to every procedure. Insert and Update send it as it stands, even when empty,
    ''' while the other strings go as NULL when blank.
    ''' </summary>
    Public Property CQID As String = String.Empty
    Public Property DocID As String = String.Empty
    Public Property CustID As String = String.Empty
    Public Property VendorID As String = String.Empty
    Public Property BookID As String = String.Empty
    Public Property BankID As String = String.Empty
    Public Property BranchName As String = String.Empty
    Public Property IsParent As String = String.Empty
    Public Property ChqType As String = String.Empty
    Public Property ChqNo As String = String.Empty
    ''' <summary>
    ''' The same value Load writes for a NULL ChqDate, so an unset date and a loaded NULL date
    ''' compare equal.
    ''' </summary>
    Public Property ChqDate As Date = New Date(1900, 1, 1)
    ''' <summary>
    ''' Insert and Update send zero as NULL, and Load reads NULL back as zero, so a real amount of 0
    ''' round-trips but is stored as NULL.
    ''' </summary>
    Public Property ChqTotal As Decimal = 0D
    Public Property AmtRemain As Decimal = 0D
    Public Property AmtPay As Decimal = 0D
    Public Property Remark As String = String.Empty
    ''' <summary>
    ''' Sent unchanged by Insert and Update, so 0 is stored as 0 rather than NULL, unlike the
    ''' decimal amounts.
    ''' </summary>
    Public Property ListNo As Int16 = 0
    ''' <summary>
    ''' Only Save reads this to pick Insert or Update. Load does not touch it, so the caller sets it
    ''' to True before saving a record that is not yet stored.
    ''' </summary>
    Public Property IsNew As Boolean = False

#End Region


#Region "Public Shared Methods"

    ''' <summary>
    ''' True only when the procedure's scalar converts to a number above zero. No row converts
    ''' to 0 and gives False. A DBNull result throws, is logged and rethrown, so a failed query is
    ''' not taken for a missing cheque.
    ''' </summary>
    Public Shared Function Existe(ByVal CQID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQExistsCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CQID", CQID)

                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads every row returned by the procedure. Any failure, including a missing result set or
    ''' duplicate CQID values, gives Nothing rather than an exception.
    ''' </summary>
    Public Shared Function GetAllCQCheque() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQGetAllCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet

                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    With ds.Tables(0)
                        ' Makes CQID the table key so callers can find a row with Rows.Find.
                        ' Setting the key throws on duplicate CQID values, which leads to the
                        ' Nothing return.
                        .PrimaryKey = {.Columns("CQID")}

                        Return ds.Tables(0)
                    End With
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCQCheque", ex)
            Return Nothing
        End Try
    End Function

#End Region


#Region "Public Methods"

    ''' <summary>
    ''' Overridable so a derived class can read more columns; each GetOrdinal call throws when its
    ''' column is absent from the result, and that failure is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal CQID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQGetCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CQID", CQID)

                    Using reader As SqlDataReader = cmd.ExecuteReader
                        ' Only the first row is read. With no row the properties keep their
                        ' earlier values and no error is raised, so the caller cannot tell a
                        ' missing cheque from this result alone.
                        If reader.Read Then

                            ' CQID is read without a DBNull check, so a NULL CQID throws and
                            ' is logged and rethrown.
                            Me.CQID = reader.GetString(reader.GetOrdinal("CQID"))
                            ' Each string column needs a character type, since GetString throws on
                            ' any other type; NULL becomes an empty string, matching the property
                            ' defaults.
                            DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            CustID = If(reader.IsDBNull(reader.GetOrdinal("CustID")), String.Empty, reader.GetString(reader.GetOrdinal("CustID")))
                            VendorID = If(reader.IsDBNull(reader.GetOrdinal("VendorID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorID")))
                            BookID = If(reader.IsDBNull(reader.GetOrdinal("BookID")), String.Empty, reader.GetString(reader.GetOrdinal("BookID")))
                            BankID = If(reader.IsDBNull(reader.GetOrdinal("BankID")), String.Empty, reader.GetString(reader.GetOrdinal("BankID")))
                            BranchName = If(reader.IsDBNull(reader.GetOrdinal("BranchName")), String.Empty, reader.GetString(reader.GetOrdinal("BranchName")))
                            IsParent = If(reader.IsDBNull(reader.GetOrdinal("IsParent")), String.Empty, reader.GetString(reader.GetOrdinal("IsParent")))
                            ChqType = If(reader.IsDBNull(reader.GetOrdinal("ChqType")), String.Empty, reader.GetString(reader.GetOrdinal("ChqType")))
                            ChqNo = If(reader.IsDBNull(reader.GetOrdinal("ChqNo")), String.Empty, reader.GetString(reader.GetOrdinal("ChqNo")))
                            ' The text "01/01/1900" gives 1900-01-01 under both day-first and
                            ' month-first cultures, the same value as the ChqDate default.
                            ChqDate = If(reader.IsDBNull(reader.GetOrdinal("ChqDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ChqDate")))
                            ChqTotal = If(reader.IsDBNull(reader.GetOrdinal("ChqTotal")), 0D, reader.GetDecimal(reader.GetOrdinal("ChqTotal")))
                            AmtRemain = If(reader.IsDBNull(reader.GetOrdinal("AmtRemain")), 0D, reader.GetDecimal(reader.GetOrdinal("AmtRemain")))
                            AmtPay = If(reader.IsDBNull(reader.GetOrdinal("AmtPay")), 0D, reader.GetDecimal(reader.GetOrdinal("AmtPay")))
                            Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            ' GetInt16 needs a smallint column. Any other column type throws
                            ' an InvalidCastException, which is logged and rethrown.
                            ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0S, reader.GetInt16(reader.GetOrdinal("ListNo")))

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
    ''' A successful Insert clears IsNew, so a later Save calls Update.
    ''' </summary>
    Public Function Save() As Boolean
        Dim result As Boolean

        ' The If operator evaluates only the chosen branch, so exactly one of Insert or Update
        ' runs.
        result = If(IsNew, Insert(), Update())
        ' IsNew is read again after the call; Insert leaves it unchanged, so this still sees the
        ' original value. A failed Insert keeps IsNew True, so the next Save retries the insert.
        If IsNew AndAlso result Then IsNew = False

        Return result
    End Function

    ''' <summary>
    ''' Errors are logged and turned into False, so Save reports failure only through its return
    ''' value.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQAddCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CQID", _CQID)
                    ' Whitespace-only text also goes as NULL, so a Remark of "  " saved here loads
                    ' back as an empty string.
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(_BookID), _BookID))
                    cmd.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    cmd.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    cmd.Parameters.AddWithValue("@IsParent", SetNullValue(String.IsNullOrWhiteSpace(_IsParent), _IsParent))
                    cmd.Parameters.AddWithValue("@ChqType", SetNullValue(String.IsNullOrWhiteSpace(_ChqType), _ChqType))
                    cmd.Parameters.AddWithValue("@ChqNo", SetNullValue(String.IsNullOrWhiteSpace(_ChqNo), _ChqNo))
                    ' NULL is sent whenever DatabaseUtilities.DateIsNullOrEmpty returns True for
                    ' the date.
                    cmd.Parameters.AddWithValue("@ChqDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ChqDate), _ChqDate))
                    ' For example, ChqTotal 0D is sent as DBNull while 0.01D is sent as 0.01.
                    cmd.Parameters.AddWithValue("@ChqTotal", SetNullValue(_ChqTotal = 0, _ChqTotal))
                    cmd.Parameters.AddWithValue("@AmtRemain", SetNullValue(_AmtRemain = 0, _AmtRemain))
                    cmd.Parameters.AddWithValue("@AmtPay", SetNullValue(_AmtPay = 0, _AmtPay))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    ' The affected-row count is not checked, so True means only that no exception
                    ' was raised.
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
    ''' Public, so callers can write an existing record without going through Save; IsNew is neither
    ''' read nor changed here.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQUpdateCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CQID", _CQID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(_BookID), _BookID))
                    cmd.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    cmd.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    cmd.Parameters.AddWithValue("@IsParent", SetNullValue(String.IsNullOrWhiteSpace(_IsParent), _IsParent))
                    cmd.Parameters.AddWithValue("@ChqType", SetNullValue(String.IsNullOrWhiteSpace(_ChqType), _ChqType))
                    cmd.Parameters.AddWithValue("@ChqNo", SetNullValue(String.IsNullOrWhiteSpace(_ChqNo), _ChqNo))
                    cmd.Parameters.AddWithValue("@ChqDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ChqDate), _ChqDate))
                    cmd.Parameters.AddWithValue("@ChqTotal", SetNullValue(_ChqTotal = 0, _ChqTotal))
                    cmd.Parameters.AddWithValue("@AmtRemain", SetNullValue(_AmtRemain = 0, _AmtRemain))
                    cmd.Parameters.AddWithValue("@AmtPay", SetNullValue(_AmtPay = 0, _AmtPay))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    ' As in Insert, the row count is ignored, so an unknown CQID still returns
                    ' True.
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
    ''' Gives no result. A missing CQID is not reported; a failure is logged and rethrown.
    ''' </summary>
    Public Shared Sub Remove(ByVal CQID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CQDeleteCQCheque", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CQID", CQID)
                    cmd.ExecuteNonQuery()

                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Both arguments are evaluated before the call, so the value expression runs even when DBNull
    ''' is returned.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
