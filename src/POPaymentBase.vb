' Maps one payment row, keyed by DocID, between SQL Server stored procedures and in-memory
' properties, as a base for derived classes. A new object starts with sentinel values: empty
' strings, zero amounts and 1 January 1900 dates. Load fills the object from POGetPOPayment, and
' Save picks Insert or Update according to IsNew. On the way out, blank strings, zero amounts and
' flagged dates become database NULLs, and Load turns those NULLs back into blanks, zeros and 1900
' dates, so values round-trip in that normalized form. The shared Existe, GetAllPOPayment and
' Remove work by DocID without an instance. Each call opens and disposes its own connection;
' Existe, Load and Remove rethrow errors, while Insert, Update and GetAllPOPayment report failure
' through their return value.
Imports System.Data
Imports System.Data.SqlTypes
Imports Microsoft.Data.SqlClient
Imports log4net


''' <summary>
''' MustInherit, so only derived classes are instantiated, but the shared members can be called on
''' the base class directly.
''' </summary>
Public MustInherit Class POPaymentBase
    ''' <summary>
    ''' One logger is shared by every instance and keyed to POPaymentBase, so entries from derived
    ''' classes appear under the base class name; each catch block passes its method name as the log
    ''' message.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = log4net.LogManager.GetLogger(GetType(POPaymentBase))
    ''' <summary>
    ''' Gives every property a non-Nothing starting value, so a fresh object can be saved without
    ''' null checks. IsNew ends up False, so a caller creating a new record must set IsNew to True
    ''' before Save, or Save takes the update path.
    ''' </summary>
    Public Sub New()
        DocID = String.Empty
        DocCode = String.Empty
        ' 1 January 1900 is the date sentinel, and Load uses the same value for NULL dates. Insert
        ' and Update send a date as NULL only when DatabaseUtilities.DateIsNullOrEmpty flags it.
        DocDate = New Date(1900, 1, 1)
        TaxCode = String.Empty
        TaxDate = New Date(1900, 1, 1)
        DocIDRef = String.Empty
        VendorID = String.Empty
        ContactID = String.Empty
        EmpID = String.Empty
        ProductType = String.Empty
        VatType = String.Empty
        DeptID = String.Empty
        ProjectID = String.Empty
        Total = 0
        DepositAmt = 0
        VatBase = 0
        VatRate = 0
        VatAmt = 0
        GrandTotal = 0
        Cash = 0
        Cheque = 0
        TransferPayment = 0
        BankFee = 0
        Expense = 0
        Income = 0
        WithholdingTax = 0
        AutoVat = String.Empty
        ' "N" is not whitespace, so a fresh object is written with IsCanceled = "N" rather than
        ' NULL.
        IsCanceled = "N"
        TotalTextThai = String.Empty
        TotalTextEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New Date(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New Date(1900, 1, 1)
        IsNew = False
    End Sub

    ''' <summary>
    ''' Each property is a plain pass-through to a private field, with no validation or change
    ''' tracking. Load assigns through these setters, but Insert and Update read the fields
    ''' directly, so logic added to a getter would not affect what is saved.
    ''' </summary>
    Public Property DocID() As String
        Get
            Return _DocID
        End Get

        Set(ByVal Value As String)
            _DocID = Value
        End Set
    End Property
    Public Property DocCode() As String
        Get
            Return _DocCode
        End Get

        Set(ByVal Value As String)
            _DocCode = Value
        End Set
    End Property
    Public Property DocDate() As Date
        Get
            Return _DocDate
        End Get

        Set(ByVal Value As Date)
            _DocDate = Value
        End Set
    End Property
    Public Property TaxCode() As String
        Get
            Return _TaxCode
        End Get

        Set(ByVal Value As String)
            _TaxCode = Value
        End Set
    End Property
    Public Property TaxDate() As Date
        Get
            Return _TaxDate
        End Get

        Set(ByVal Value As Date)
            _TaxDate = Value
        End Set
    End Property
    Public Property DocIDRef() As String
        Get
            Return _DocIDRef
        End Get

        Set(ByVal Value As String)
            _DocIDRef = Value
        End Set
    End Property
    Public Property VendorID() As String
        Get
            Return _VendorID
        End Get

        Set(ByVal Value As String)
            _VendorID = Value
        End Set
    End Property
    Public Property ContactID() As String
        Get
            Return _ContactID
        End Get

        Set(ByVal Value As String)
            _ContactID = Value
        End Set
    End Property
    Public Property EmpID() As String
        Get
            Return _EmpID
        End Get

        Set(ByVal Value As String)
            _EmpID = Value
        End Set
    End Property
    Public Property ProductType() As String
        Get
            Return _ProductType
        End Get

        Set(ByVal Value As String)
            _ProductType = Value
        End Set
    End Property
    Public Property VatType() As String
        Get
            Return _VatType
        End Get

        Set(ByVal Value As String)
            _VatType = Value
        End Set
    End Property
    Public Property DeptID() As String
        Get
            Return _DeptID
        End Get

        Set(ByVal Value As String)
            _DeptID = Value
        End Set
    End Property
    Public Property ProjectID() As String
        Get
            Return _ProjectID
        End Get

        Set(ByVal Value As String)
            _ProjectID = Value
        End Set
    End Property
    ''' <summary>
    ''' For every Decimal amount, a value of zero is stored as NULL by Insert and Update and read
    ''' back as 0 by Load, so this class cannot tell a stored zero from a NULL.
    ''' </summary>
    Public Property Total() As Decimal
        Get
            Return _Total
        End Get

        Set(ByVal Value As Decimal)
            _Total = Value
        End Set
    End Property
    Public Property DepositAmt() As Decimal
        Get
            Return _DepositAmt
        End Get

        Set(ByVal Value As Decimal)
            _DepositAmt = Value
        End Set
    End Property
    Public Property VatBase() As Decimal
        Get
            Return _VatBase
        End Get

        Set(ByVal Value As Decimal)
            _VatBase = Value
        End Set
    End Property
    Public Property VatRate() As Decimal
        Get
            Return _VatRate
        End Get

        Set(ByVal Value As Decimal)
            _VatRate = Value
        End Set
    End Property
    Public Property VatAmt() As Decimal
        Get
            Return _VatAmt
        End Get

        Set(ByVal Value As Decimal)
            _VatAmt = Value
        End Set
    End Property
    Public Property GrandTotal() As Decimal
        Get
            Return _GrandTotal
        End Get

        Set(ByVal Value As Decimal)
            _GrandTotal = Value
        End Set
    End Property
    Public Property Cash() As Decimal
        Get
            Return _Cash
        End Get

        Set(ByVal Value As Decimal)
            _Cash = Value
        End Set
    End Property
    Public Property Cheque() As Decimal
        Get
            Return _Cheque
        End Get

        Set(ByVal Value As Decimal)
            _Cheque = Value
        End Set
    End Property
    Public Property TransferPayment() As Decimal
        Get
            Return _TransferPayment
        End Get

        Set(ByVal Value As Decimal)
            _TransferPayment = Value
        End Set
    End Property
    Public Property BankFee() As Decimal
        Get
            Return _BankFee
        End Get

        Set(ByVal Value As Decimal)
            _BankFee = Value
        End Set
    End Property
    Public Property Expense() As Decimal
        Get
            Return _Expense
        End Get

        Set(ByVal Value As Decimal)
            _Expense = Value
        End Set
    End Property
    Public Property Income() As Decimal
        Get
            Return _Income
        End Get

        Set(ByVal Value As Decimal)
            _Income = Value
        End Set
    End Property
    Public Property WithholdingTax() As Decimal
        Get
            Return _WithholdingTax
        End Get

        Set(ByVal Value As Decimal)
            _WithholdingTax = Value
        End Set
    End Property
    Public Property AutoVat() As String
        Get
            Return _AutoVat
        End Get

        Set(ByVal Value As String)
            _AutoVat = Value
        End Set
    End Property
    Public Property IsCanceled() As String
        Get
            Return _IsCanceled
        End Get

        Set(ByVal Value As String)
            _IsCanceled = Value
        End Set
    End Property
    Public Property TotalTextThai() As String
        Get
            Return _TotalTextThai
        End Get

        Set(ByVal Value As String)
            _TotalTextThai = Value
        End Set
    End Property
    Public Property TotalTextEng() As String
        Get
            Return _TotalTextEng
        End Get

        Set(ByVal Value As String)
            _TotalTextEng = Value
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
    Public Property CreateDate() As Date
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
    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get

        Set(ByVal Value As Date)
            _ModifyDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Decides Save's path: True inserts and False updates. Load never changes it; only a
    ''' successful Insert made through Save sets it back to False.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get

        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

    ''' <summary>
    ''' Expects POExistsPOPayment to return one scalar. Convert.ToInt32 turns Nothing, meaning no
    ''' result row, into 0 and so gives False. A DBNull scalar makes Convert.ToInt32 throw
    ''' InvalidCastException, which the catch logs and rethrows.
    ''' </summary>
    Public Shared Function Existe(ByVal DocID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POExistsPOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    ' Any positive count gives True, so a count of 1 or 2 gives the same answer.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            ' Any connection or procedure error is logged and rethrown, so False means the DocID
            ' is absent.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns every row from POGetAllPOPayment, or Nothing after any error. Callers must test for
    ''' Nothing, unlike Existe, Load and Remove, which rethrow instead.
    ''' </summary>
    Public Shared Function GetAllPOPayment() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POGetAllPOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    ' Only the first result set is used. If the procedure returns no result set,
                    ' Tables(0) throws and the method returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers look rows up with Rows.Find by DocID. It also adds a
                    ' unique constraint, so duplicate or NULL DocID values make this assignment
                    ' throw, which likewise ends in Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOPayment", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overridable, so a derived class can extend loading. All columns named here must be in the
    ''' result of POGetPOPayment, or GetOrdinal throws and the error is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal DocID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POGetPOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The parameter's type is inferred from the String value passed in; the same
                    ' pattern is used in Existe and Remove.
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    Using rdr As SqlDataReader = cmd.ExecuteReader
                        ' Only the first row is read. If no row matches, Read returns False and
                        ' every property keeps its prior value without any error; on a fresh
                        ' object, for example, DocID stays an empty string.
                        If rdr.Read Then
                            ' Me. is required because the parameter DocID shadows the property;
                            ' without it, only the parameter would change. DocID is read with no
                            ' NULL check, so the procedure must return a non-NULL string in this
                            ' column.
                            Me.DocID = rdr.GetString(rdr.GetOrdinal("DocID"))
                            ' Every column is found by name, and NULL maps to an empty string,
                            ' zero or the 1900 date. GetString, GetDateTime and GetDecimal do no
                            ' conversion, so each column's SQL type must already match the
                            ' property's type.
                            DocCode = If(rdr.IsDBNull(rdr.GetOrdinal("DocCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocCode")))
                            ' "01/01/1900" parses to 1 January 1900 whether the culture reads the
                            ' month or the day first, because both parts are 1.
                            DocDate = If(rdr.IsDBNull(rdr.GetOrdinal("DocDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("DocDate")))
                            TaxCode = If(rdr.IsDBNull(rdr.GetOrdinal("TaxCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("TaxCode")))
                            TaxDate = If(rdr.IsDBNull(rdr.GetOrdinal("TaxDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("TaxDate")))
                            DocIDRef = If(rdr.IsDBNull(rdr.GetOrdinal("DocIDRef")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocIDRef")))
                            VendorID = If(rdr.IsDBNull(rdr.GetOrdinal("VendorID")), String.Empty, rdr.GetString(rdr.GetOrdinal("VendorID")))
                            ContactID = If(rdr.IsDBNull(rdr.GetOrdinal("ContactID")), String.Empty, rdr.GetString(rdr.GetOrdinal("ContactID")))
                            EmpID = If(rdr.IsDBNull(rdr.GetOrdinal("EmpID")), String.Empty, rdr.GetString(rdr.GetOrdinal("EmpID")))
                            ProductType = If(rdr.IsDBNull(rdr.GetOrdinal("ProductType")), String.Empty, rdr.GetString(rdr.GetOrdinal("ProductType")))
                            VatType = If(rdr.IsDBNull(rdr.GetOrdinal("VatType")), String.Empty, rdr.GetString(rdr.GetOrdinal("VatType")))
                            DeptID = If(rdr.IsDBNull(rdr.GetOrdinal("DeptID")), String.Empty, rdr.GetString(rdr.GetOrdinal("DeptID")))
                            ProjectID = If(rdr.IsDBNull(rdr.GetOrdinal("ProjectID")), String.Empty, rdr.GetString(rdr.GetOrdinal("ProjectID")))
                            ' If widens the literal 0 to Decimal. A NULL Total therefore loads as
                            ' 0D, and a later Save writes NULL again.
                            Total = If(rdr.IsDBNull(rdr.GetOrdinal("Total")), 0, rdr.GetDecimal(rdr.GetOrdinal("Total")))
                            DepositAmt = If(rdr.IsDBNull(rdr.GetOrdinal("DepositAmt")), 0, rdr.GetDecimal(rdr.GetOrdinal("DepositAmt")))
                            VatBase = If(rdr.IsDBNull(rdr.GetOrdinal("VatBase")), 0, rdr.GetDecimal(rdr.GetOrdinal("VatBase")))
                            VatRate = If(rdr.IsDBNull(rdr.GetOrdinal("VatRate")), 0, rdr.GetDecimal(rdr.GetOrdinal("VatRate")))
                            VatAmt = If(rdr.IsDBNull(rdr.GetOrdinal("VatAmt")), 0, rdr.GetDecimal(rdr.GetOrdinal("VatAmt")))
                            GrandTotal = If(rdr.IsDBNull(rdr.GetOrdinal("GrandTotal")), 0, rdr.GetDecimal(rdr.GetOrdinal("GrandTotal")))
                            Cash = If(rdr.IsDBNull(rdr.GetOrdinal("Cash")), 0, rdr.GetDecimal(rdr.GetOrdinal("Cash")))
                            Cheque = If(rdr.IsDBNull(rdr.GetOrdinal("Cheque")), 0, rdr.GetDecimal(rdr.GetOrdinal("Cheque")))
                            TransferPayment = If(rdr.IsDBNull(rdr.GetOrdinal("TransferPayment")), 0, rdr.GetDecimal(rdr.GetOrdinal("TransferPayment")))
                            BankFee = If(rdr.IsDBNull(rdr.GetOrdinal("BankFee")), 0, rdr.GetDecimal(rdr.GetOrdinal("BankFee")))
                            Expense = If(rdr.IsDBNull(rdr.GetOrdinal("Expense")), 0, rdr.GetDecimal(rdr.GetOrdinal("Expense")))
                            Income = If(rdr.IsDBNull(rdr.GetOrdinal("Income")), 0, rdr.GetDecimal(rdr.GetOrdinal("Income")))
                            WithholdingTax = If(rdr.IsDBNull(rdr.GetOrdinal("WithholdingTax")), 0, rdr.GetDecimal(rdr.GetOrdinal("WithholdingTax")))
                            AutoVat = If(rdr.IsDBNull(rdr.GetOrdinal("AutoVat")), String.Empty, rdr.GetString(rdr.GetOrdinal("AutoVat")))
                            ' A NULL here loads as an empty string, not the constructor's "N", and
                            ' Save then writes it back as NULL.
                            IsCanceled = If(rdr.IsDBNull(rdr.GetOrdinal("IsCanceled")), String.Empty, rdr.GetString(rdr.GetOrdinal("IsCanceled")))
                            TotalTextThai = If(rdr.IsDBNull(rdr.GetOrdinal("TotalTextThai")), String.Empty, rdr.GetString(rdr.GetOrdinal("TotalTextThai")))
                            TotalTextEng = If(rdr.IsDBNull(rdr.GetOrdinal("TotalTextEng")), String.Empty, rdr.GetString(rdr.GetOrdinal("TotalTextEng")))
                            Remark = If(rdr.IsDBNull(rdr.GetOrdinal("Remark")), String.Empty, rdr.GetString(rdr.GetOrdinal("Remark")))
                            CreateBy = If(rdr.IsDBNull(rdr.GetOrdinal("CreateBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("CreateBy")))
                            ' The create and modify audit values are loaded and saved like any
                            ' other field. Nothing in this class stamps them, so the caller must
                            ' set CreateBy, CreateDate, ModifyBy and ModifyDate before Save.
                            CreateDate = If(rdr.IsDBNull(rdr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("CreateDate")))
                            ModifyBy = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModifyBy")))
                            ModifyDate = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are logged and rethrown, so the caller can tell a failed load from a
            ' missing row. An exception partway through leaves the fields read before it already
            ' assigned.
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns True or False without throwing, because Insert and Update catch their own errors.
    ''' IsNew is cleared only when Insert returns True, so after a failed insert a later Save
    ''' retries the insert instead of running Update.
    ''' </summary>
    Public Function Save() As Boolean
        If (IsNew) Then
            Dim inserted As Boolean = Insert()
            ' Without this reset, a second Save on the same object would call POAddPOPayment again
            ' with the same DocID.
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Sends every field to POAddPOPayment. DocID goes as is, and each other value passes through
    ''' SetNullValue, which turns it into DBNull when the paired test holds. The parameter list is
    ''' written out separately here, in Update and in Load, so a new column must be added in all
    ''' three places. Any exception is logged and becomes False.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POAddPOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' DocID skips the NULL conversion, so an empty DocID is sent as an empty
                    ' string, not NULL.
                    cmd.Parameters.AddWithValue("@DocID", _DocID)
                    ' For example, a DocCode of "   " is whitespace, so DBNull is sent; after a
                    ' Load, the property comes back as String.Empty.
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    ' The date test comes from DatabaseUtilities.DateIsNullOrEmpty, so whether the
                    ' 1900 sentinel is written as NULL depends on that method.
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    cmd.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    cmd.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    cmd.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    cmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    ' Total = 0D makes the test True and sends NULL, while Total = 150.25D sends
                    ' 150.25. A negative amount is not zero, so it is sent unchanged.
                    cmd.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
                    cmd.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = Decimal.Zero, _DepositAmt))
                    cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))
                    cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))
                    cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))
                    cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
                    cmd.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = Decimal.Zero, _Cash))
                    cmd.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = Decimal.Zero, _Cheque))
                    cmd.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = Decimal.Zero, _TransferPayment))
                    cmd.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = Decimal.Zero, _BankFee))
                    cmd.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = Decimal.Zero, _Expense))
                    cmd.Parameters.AddWithValue("@Income", SetNullValue(_Income = Decimal.Zero, _Income))
                    cmd.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = Decimal.Zero, _WithholdingTax))
                    cmd.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    cmd.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    cmd.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    cmd.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is ignored. Reaching the Return means only that the
                    ' procedure ran without raising an error.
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
    ''' Uses the same parameters and NULL rules as Insert, sent to POUpdatePOPayment with DocID
    ''' naming the row. It is Public, so it can be called directly whatever IsNew holds. It returns
    ''' True even when no row has this DocID, because the row count is not checked.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POUpdatePOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' DocID is again the only value sent without NULL conversion, so it must hold
                    ' the key of the loaded or intended row before this runs.
                    cmd.Parameters.AddWithValue("@DocID", _DocID)
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    cmd.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    cmd.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    cmd.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    cmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    cmd.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
                    cmd.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = Decimal.Zero, _DepositAmt))
                    cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))
                    cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))
                    cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))
                    cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
                    cmd.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = Decimal.Zero, _Cash))
                    cmd.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = Decimal.Zero, _Cheque))
                    cmd.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = Decimal.Zero, _TransferPayment))
                    cmd.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = Decimal.Zero, _BankFee))
                    cmd.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = Decimal.Zero, _Expense))
                    cmd.Parameters.AddWithValue("@Income", SetNullValue(_Income = Decimal.Zero, _Income))
                    cmd.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = Decimal.Zero, _WithholdingTax))
                    cmd.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    cmd.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    cmd.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    cmd.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' Errors are logged and reduced to False, so the caller gets no exception detail and
            ' must check the log.
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Nothing is returned, and errors are logged and rethrown. A delete of a missing DocID ends
    ''' without error.
    ''' </summary>
    Public Shared Sub Remove(ByVal DocID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                ' Shared, so a record can be deleted by DocID without first loading an instance.
                Using cmd As New SqlCommand("PODeletePOPayment", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    ' The returned row count is discarded. If the caller needs to know that a row
                    ' existed, Existe can be called beforehand.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The caller evaluates the test, so SetNullValue only chooses. True gives DBNull.Value, which
    ''' ADO.NET sends as SQL NULL; False passes the value through, boxed as Object. For example,
    ''' SetNullValue(True, 5D) returns DBNull.Value and SetNullValue(False, 5D) returns 5D.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' These are the backing fields that Insert and Update read. The constructor and Load reach
    ''' them only through the properties.
    ''' </summary>
    Private _DocID As String
    Private _DocCode As String
    Private _DocDate As Date
    Private _TaxCode As String
    Private _TaxDate As Date
    Private _DocIDRef As String
    Private _VendorID As String
    Private _ContactID As String
    Private _EmpID As String
    Private _ProductType As String
    Private _VatType As String
    Private _DeptID As String
    Private _ProjectID As String
    Private _Total As Decimal
    Private _DepositAmt As Decimal
    Private _VatBase As Decimal
    Private _VatRate As Decimal
    Private _VatAmt As Decimal
    Private _GrandTotal As Decimal
    Private _Cash As Decimal
    Private _Cheque As Decimal
    Private _TransferPayment As Decimal
    Private _BankFee As Decimal
    Private _Expense As Decimal
    Private _Income As Decimal
    Private _WithholdingTax As Decimal
    Private _AutoVat As String
    Private _IsCanceled As String
    Private _TotalTextThai As String
    Private _TotalTextEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' This initializer matches the constructor's IsNew = False, so new objects stay on the update
    ''' path until IsNew is set to True.
    ''' </summary>
    Private _IsNew As Boolean = False
End Class
