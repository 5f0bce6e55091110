' Maps one purchase-order deposit row between SQL Server stored procedures and a set of typed
' properties on a MustInherit base. Load fills the properties from the row for a DocID, and Save
' writes them back through the private Insert or the public Update, chosen by the IsNew flag. The
' shared Existe, GetAllPODeposit and Remove act on a DocID alone, without an instance. Both write
' paths turn blank strings, zero numbers and dates accepted by DatabaseUtilities.DateIsNullOrEmpty
' into DBNull through SetNullValue, and Load turns NULL columns back into blanks, zeros and a
' parsed 1900 date. Each database call opens and disposes its own connection, so no connection or
' transaction spans two calls.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for purchase-order deposit records. Each public method opens its own connection and
''' calls one stored procedure. Failures are logged, then reported as False or Nothing, except
''' in Existe, Load and Remove, which rethrow them after logging.
''' </summary>
Public MustInherit Class PODepositBase

#Region " Properties "
#Region " Non-Control "
    ''' <summary>
    ''' String and number properties start at the values that Insert and Update send as NULL (blank
    ''' text, zero), so a property that is never assigned is stored as NULL rather than as an empty
    ''' string or 0.
    ''' </summary>
    Public Property DocID As [String] = String.Empty
    Public Property DocCode As [String] = String.Empty
    ''' <summary>
    ''' Dates start at 1 January 1900; whether that value is written as NULL is decided by
    ''' DatabaseUtilities.DateIsNullOrEmpty in Insert and Update.
    ''' </summary>
    Public Property DocDate As DateTime = New DateTime(1900, 1, 1)
    Public Property TaxCode As [String] = String.Empty
    Public Property TaxDate As DateTime = New DateTime(1900, 1, 1)
    Public Property DocIDRef As [String] = String.Empty
    Public Property VendorID As [String] = String.Empty
    Public Property ContactID As [String] = String.Empty
    ''' <summary>
    ''' A ValidDay of 0 is sent as NULL, and Load reads a NULL column back as 0, so 0 survives a
    ''' save and reload.
    ''' </summary>
    Public Property ValidDay As [Int32] = 0
    Public Property ExpireDate As DateTime = New DateTime(1900, 1, 1)
    Public Property ProductType As [String] = String.Empty
    Public Property VatType As [String] = String.Empty
    Public Property DeptID As [String] = String.Empty
    Public Property ProjectID As [String] = String.Empty
    ''' <summary>
    ''' Every Decimal amount follows the same rule: 0D is written as NULL and read back as 0D. For
    ''' example, Cash = 0D and an unset Cash are stored the same way.
    ''' </summary>
    Public Property Amt As Decimal = 0D
    Public Property VatBase As Decimal = 0D
    Public Property VatRate As Decimal = 0D
    Public Property VatAmt As Decimal = 0D
    Public Property GrandTotal As Decimal = 0D
    Public Property Cash As Decimal = 0D
    Public Property Cheque As Decimal = 0D
    Public Property TransferPayment As Decimal = 0D
    Public Property BankFee As Decimal = 0D
    Public Property Expense As Decimal = 0D
    Public Property Income As Decimal = 0D
    Public Property WithholdingTax As Decimal = 0D
    ''' <summary>
    ''' AutoVat and IsCanceled default to N, which is not blank and so is written as N. Load maps a
    ''' NULL column to String.Empty rather than N, so a reloaded object can differ from a fresh one.
    ''' </summary>
    Public Property AutoVat As [String] = "N"
    Public Property IsCanceled As [String] = "N"
    Public Property TotalTextThai As [String] = String.Empty
    Public Property TotalTextEng As [String] = String.Empty
    Public Property Remark As [String] = String.Empty
    Public Property CreateBy As [String] = String.Empty
    Public Property CreateDate As DateTime = New DateTime(1900, 1, 1)
    Public Property ModifyBy As [String] = String.Empty
    Public Property ModifyDate As DateTime = New DateTime(1900, 1, 1)
    ''' <summary>
    ''' IsNew is not sent to any procedure; it only steers Save. It is False on construction and
    ''' Load never sets it, so a new record needs IsNew set to True before Save, or Save will run
    ''' Update.
    ''' </summary>
    Public Property IsNew As Boolean = False
#End Region


#End Region

#Region " Variables "

    ''' <summary>
    ''' Shared and Protected: one logger named after PODepositBase serves this class and every
    ''' subclass, and each method passes its own name as the log message.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(PODepositBase))
#End Region

#Region " Methods "


    Public Shared Function Existe(ByVal DocID As String) As Boolean
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As SqlCommand = New SqlCommand("POExistsPODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)
                    ' ExecuteScalar returns Nothing when the procedure yields no rows, and
                    ' Convert.ToInt32 turns that into 0, giving False. A DBNull scalar makes
                    ' Convert.ToInt32 throw, and the handler logs and rethrows it. A scalar of 1
                    ' or more gives True.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception

            log.[Error]("Existe", ex)
            ' Errors are rethrown, so False always means the document is absent.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns every deposit row as a DataTable keyed on DocID, or Nothing on any failure, so
    ''' callers must check for Nothing before use.
    ''' </summary>
    Public Shared Function GetAllPODeposit() As DataTable
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                ' The procedure takes no parameters, so every row it returns is loaded into memory
                ' in one call.
                Using command As SqlCommand = New SqlCommand("POGetAllPODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    Dim ds As DataSet = New DataSet()

                    Using da As SqlDataAdapter = New SqlDataAdapter(command)
                        da.Fill(ds)
                    End Using

                    ' Only the first result set is used; if the procedure returns none, Tables(0)
                    ' throws and the method returns Nothing.
                    Dim table As DataTable = ds.Tables(0)
                    ' Setting the key lets callers look rows up with table.Rows.Find(docId). If
                    ' the result holds duplicate or null DocID values, the assignment throws and
                    ' the method returns Nothing instead of a table.
                    table.PrimaryKey = New DataColumn() {table.Columns("DocID")}
                    Return table
                End Using
            End Using
        Catch ex As Exception

            log.[Error]("GetAllPODeposit", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Overridable, so a subclass can read extra columns, typically after calling this base
    ''' version. Columns are looked up by name, so the result set must contain every column read
    ''' below.
    ''' </summary>
    Public Overridable Sub Load(ByVal DocID As String)
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As SqlCommand = New SqlCommand("POGetPODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)

                    Using dr As SqlDataReader = command.ExecuteReader()

                        ' Only the first row is read. When no row matches, nothing is assigned and
                        ' no error is raised, so the object keeps its earlier values; call Existe
                        ' first if absence matters.
                        If dr.Read() Then
                            ' DocID is read without a null check, so a NULL DocID makes GetString
                            ' throw; because this is the first assignment, the object is still
                            ' unchanged when the exception is rethrown. A failure on a later
                            ' column leaves the fields before it already overwritten.
                            Me.DocID = dr.GetString(dr.GetOrdinal("DocID"))
                            Me.DocCode = If(dr.IsDBNull(dr.GetOrdinal("DocCode")), String.Empty, dr.GetString(dr.GetOrdinal("DocCode")))
                            ' A NULL date is replaced by DateTime.Parse("01/01/1900"), parsed
                            ' under the current culture; TaxDate, ExpireDate, CreateDate and
                            ' ModifyDate follow the same pattern.
                            Me.DocDate = If(dr.IsDBNull(dr.GetOrdinal("DocDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("DocDate")))
                            Me.TaxCode = If(dr.IsDBNull(dr.GetOrdinal("TaxCode")), String.Empty, dr.GetString(dr.GetOrdinal("TaxCode")))
                            Me.TaxDate = If(dr.IsDBNull(dr.GetOrdinal("TaxDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("TaxDate")))
                            Me.DocIDRef = If(dr.IsDBNull(dr.GetOrdinal("DocIDRef")), String.Empty, dr.GetString(dr.GetOrdinal("DocIDRef")))
                            Me.VendorID = If(dr.IsDBNull(dr.GetOrdinal("VendorID")), String.Empty, dr.GetString(dr.GetOrdinal("VendorID")))
                            Me.ContactID = If(dr.IsDBNull(dr.GetOrdinal("ContactID")), String.Empty, dr.GetString(dr.GetOrdinal("ContactID")))
                            ' GetInt32 does not convert, so the column must come back as a 32-bit
                            ' integer; any other type makes the read throw and Load rethrow.
                            Me.ValidDay = If(dr.IsDBNull(dr.GetOrdinal("ValidDay")), 0, dr.GetInt32(dr.GetOrdinal("ValidDay")))
                            Me.ExpireDate = If(dr.IsDBNull(dr.GetOrdinal("ExpireDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ExpireDate")))
                            Me.ProductType = If(dr.IsDBNull(dr.GetOrdinal("ProductType")), String.Empty, dr.GetString(dr.GetOrdinal("ProductType")))
                            Me.VatType = If(dr.IsDBNull(dr.GetOrdinal("VatType")), String.Empty, dr.GetString(dr.GetOrdinal("VatType")))
                            Me.DeptID = If(dr.IsDBNull(dr.GetOrdinal("DeptID")), String.Empty, dr.GetString(dr.GetOrdinal("DeptID")))
                            Me.ProjectID = If(dr.IsDBNull(dr.GetOrdinal("ProjectID")), String.Empty, dr.GetString(dr.GetOrdinal("ProjectID")))
                            ' GetDecimal likewise requires a column the reader returns as Decimal;
                            ' every amount below follows the same NULL-to-0D rule.
                            Me.Amt = If(dr.IsDBNull(dr.GetOrdinal("Amt")), 0D, dr.GetDecimal(dr.GetOrdinal("Amt")))
                            Me.VatBase = If(dr.IsDBNull(dr.GetOrdinal("VatBase")), 0D, dr.GetDecimal(dr.GetOrdinal("VatBase")))
                            Me.VatRate = If(dr.IsDBNull(dr.GetOrdinal("VatRate")), 0D, dr.GetDecimal(dr.GetOrdinal("VatRate")))
                            Me.VatAmt = If(dr.IsDBNull(dr.GetOrdinal("VatAmt")), 0D, dr.GetDecimal(dr.GetOrdinal("VatAmt")))
                            Me.GrandTotal = If(dr.IsDBNull(dr.GetOrdinal("GrandTotal")), 0D, dr.GetDecimal(dr.GetOrdinal("GrandTotal")))
                            Me.Cash = If(dr.IsDBNull(dr.GetOrdinal("Cash")), 0D, dr.GetDecimal(dr.GetOrdinal("Cash")))
                            Me.Cheque = If(dr.IsDBNull(dr.GetOrdinal("Cheque")), 0D, dr.GetDecimal(dr.GetOrdinal("Cheque")))
                            Me.TransferPayment = If(dr.IsDBNull(dr.GetOrdinal("TransferPayment")), 0D, dr.GetDecimal(dr.GetOrdinal("TransferPayment")))
                            Me.BankFee = If(dr.IsDBNull(dr.GetOrdinal("BankFee")), 0D, dr.GetDecimal(dr.GetOrdinal("BankFee")))
                            Me.Expense = If(dr.IsDBNull(dr.GetOrdinal("Expense")), 0D, dr.GetDecimal(dr.GetOrdinal("Expense")))
                            Me.Income = If(dr.IsDBNull(dr.GetOrdinal("Income")), 0D, dr.GetDecimal(dr.GetOrdinal("Income")))
                            Me.WithholdingTax = If(dr.IsDBNull(dr.GetOrdinal("WithholdingTax")), 0D, dr.GetDecimal(dr.GetOrdinal("WithholdingTax")))
                            Me.AutoVat = If(dr.IsDBNull(dr.GetOrdinal("AutoVat")), String.Empty, dr.GetString(dr.GetOrdinal("AutoVat")))
                            Me.IsCanceled = If(dr.IsDBNull(dr.GetOrdinal("IsCanceled")), String.Empty, dr.GetString(dr.GetOrdinal("IsCanceled")))
                            Me.TotalTextThai = If(dr.IsDBNull(dr.GetOrdinal("TotalTextThai")), String.Empty, dr.GetString(dr.GetOrdinal("TotalTextThai")))
                            Me.TotalTextEng = If(dr.IsDBNull(dr.GetOrdinal("TotalTextEng")), String.Empty, dr.GetString(dr.GetOrdinal("TotalTextEng")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception

            log.[Error]("Load", ex)
            ' A bare Throw keeps the original stack trace, so callers see the same exception the
            ' logger recorded.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of whichever write ran. A False from Insert leaves IsNew True, so a retry
    ''' attempts the insert again rather than an update.
    ''' </summary>
    Public Function Save() As Boolean
        ' IsNew alone picks insert or update. A successful insert clears it, so calling
        ' Save again runs Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        End If

        ' Update's result passes through unchanged, and IsNew stays False.
        Return Update()
    End Function

    ''' <summary>
    ''' Private, so inserts happen only through Save, which keeps IsNew in step with the outcome.
    ''' Parameters are matched to the procedure by name, so their order here does not matter.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As SqlCommand = New SqlCommand("POAddPODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    ' The underscore names are the backing fields VB generates for each
                    ' auto-property, so they hold the values set through the properties. Only
                    ' DocID is passed as is, never turned into NULL, so an empty DocID is sent as
                    ' an empty string.
                    command.Parameters.AddWithValue("@DocID", _DocID)
                    ' SetNullValue(condition, value) sends DBNull when the condition holds. For
                    ' text the condition is IsNullOrWhiteSpace, so a value of "  " is stored as
                    ' NULL, and Load later returns String.Empty.
                    command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    ' For dates, the decision to send NULL rests entirely on
                    ' DatabaseUtilities.DateIsNullOrEmpty.
                    command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    command.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    command.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    command.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    command.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    command.Parameters.AddWithValue("@ValidDay", SetNullValue(_ValidDay = 0, _ValidDay))
                    command.Parameters.AddWithValue("@ExpireDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
                    command.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    command.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    ' Numbers are compared with zero: Amt = 0D sends NULL, and Amt = 12.50D sends
                    ' 12.50. AddWithValue infers the SQL type from the boxed value, which is
                    ' Decimal here.
                    command.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0D, _Amt))
                    command.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0D, _VatBase))
                    command.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0D, _VatRate))
                    command.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0D, _VatAmt))
                    command.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0D, _GrandTotal))
                    command.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = 0D, _Cash))
                    command.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = 0D, _Cheque))
                    command.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = 0D, _TransferPayment))
                    command.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = 0D, _BankFee))
                    command.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = 0D, _Expense))
                    command.Parameters.AddWithValue("@Income", SetNullValue(_Income = 0D, _Income))
                    command.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = 0D, _WithholdingTax))
                    command.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    command.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    command.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    command.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The row count from ExecuteNonQuery is discarded; success is judged only by
                    ' the absence of an exception.
                    command.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception

            log.[Error]("Insert", ex)
            ' Any exception, from opening the connection to running the procedure, becomes False,
            ' so the caller learns only that the insert failed and must read the log for the
            ' cause.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so it can be called directly, bypassing Save and leaving IsNew untouched. It sends
    ''' the same parameters as Insert under the same NULL rules, with DocID identifying the row.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As SqlCommand = New SqlCommand("POUpdatePODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", _DocID)
                    command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    command.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    command.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    command.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    command.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    command.Parameters.AddWithValue("@ValidDay", SetNullValue(_ValidDay = 0, _ValidDay))
                    command.Parameters.AddWithValue("@ExpireDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
                    command.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    command.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    command.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0D, _Amt))
                    command.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0D, _VatBase))
                    command.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0D, _VatRate))
                    command.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0D, _VatAmt))
                    command.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0D, _GrandTotal))
                    command.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = 0D, _Cash))
                    command.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = 0D, _Cheque))
                    command.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = 0D, _TransferPayment))
                    command.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = 0D, _BankFee))
                    command.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = 0D, _Expense))
                    command.Parameters.AddWithValue("@Income", SetNullValue(_Income = 0D, _Income))
                    command.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = 0D, _WithholdingTax))
                    command.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    command.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    command.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    command.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    command.ExecuteNonQuery()
                End Using
            End Using

            ' True means the procedure ran without an exception. It is returned even when no row
            ' has the given DocID, since the affected-row count is not checked.
            Return True
        Catch ex As Exception

            log.[Error]("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown. No result is returned, so a missing row is not reported.
    ''' </summary>
    Public Shared Sub Remove(ByVal DocID As String)
        ' Shared, so a row can be deleted by DocID without loading an instance; an instance
        ' holding the same DocID is not changed, and its IsNew is not set.
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As SqlCommand = New SqlCommand("PODeletePODeposit", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception

            log.[Error]("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when isNullValue is True, otherwise the value unchanged. Each caller
    ''' computes the flag, so every field applies its own test for empty. A value of Nothing with a
    ''' False flag is passed through as Nothing, not DBNull.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As [Boolean], ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If

        Return value
    End Function

#End Region

End Class
