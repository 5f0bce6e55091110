' Maps one cash purchase document to an object and moves it to and from SQL Server through stored
' procedures that all take @DocID as the key. A new object starts with empty strings, zero amounts
' and 1900-01-01 dates. Insert and Update send blank strings, zero amounts and dates flagged by
' DatabaseUtilities.DateIsNullOrEmpty as NULL, and Load turns NULL columns back into empty
' strings, zeros and 1900-01-01, so a saved and reloaded blank field looks the same as a fresh
' one. Save picks Insert or Update from IsNew, while the shared Existe, GetAllPOCash and Remove
' need only a DocID. The class is MustInherit, so callers work through a derived type.
Imports System
Imports Microsoft.Data.SqlClient
Imports System.ComponentModel
Imports System.Data
Imports log4net

''' <summary>
''' Base for cash purchase documents. Every database call opens its own connection, catches all
''' exceptions, logs them and reports failure through its return value (False or Nothing), except
''' Existe, Load and Remove, which rethrow them after logging.
''' </summary>
Public MustInherit Class POCashBase

#Region "Declarations"
    ''' <summary>
    ''' Shared by every instance and every derived class, and it always logs under the POCashBase
    ''' type name, so entries from subclasses appear under the base class too.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(POCashBase))

    ''' <summary>
    ''' The document key used by Load, Update and Remove. Unlike every other field it is passed to
    ''' the procedures as is, never turned into NULL, so an empty DocID reaches the database as an
    ''' empty string.
    ''' </summary>
    Private _DocID As String
    Private _DocCode As String
    ''' <summary>
    ''' Every Date field uses 1900-01-01 as its "no date" value: the constructor sets it, and Load
    ''' returns it for a NULL column.
    ''' </summary>
    Private _DocDate As Date
    Private _InvCode As String
    Private _InvDate As Date
    Private _TaxCode As String
    Private _TaxDate As Date
    Private _DocIDRef As String
    Private _VendorID As String
    Private _ContactID As String
    Private _EmpID As String
    Private _ShipDate As Date
    Private _ProductType As String
    Private _VatType As String
    Private _TransportID As String
    Private _DeptID As String
    Private _ProjectID As String
    Private _StockEffect As String
    ''' <summary>
    ''' Every Decimal field treats zero as "no value": Insert and Update send 0 as NULL, and Load
    ''' reads NULL back as 0, so a real zero and a missing amount cannot be told apart after a round
    ''' trip.
    ''' </summary>
    Private _Amt As Decimal
    Private _DiscFormula As String
    Private _DiscAmt As Decimal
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
    ''' <summary>
    ''' Starts as "N" in the constructor, but Load sets it to an empty string when the column is
    ''' NULL. After a load, code should not assume the value is always "N" or another flag letter.
    ''' IsCanceled follows the same rule.
    ''' </summary>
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
    ''' Decides whether Save inserts or updates. It is set by the constructor (False), by callers
    ''' and by Save, which clears it after a successful Insert; Load never changes it.
    ''' </summary>
    Private _IsNew As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' Every property is a plain pass-through with no validation or change tracking. The
    ''' constructor and Load assign through the properties, while Insert and Update read the backing
    ''' fields directly, so an override of a property setter does not affect what gets saved.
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
    Public Property InvCode() As String
        Get
            Return _InvCode
        End Get
        Set(ByVal Value As String)
            _InvCode = Value
        End Set
    End Property
    Public Property InvDate() As Date
        Get
            Return _InvDate
        End Get
        Set(ByVal Value As Date)
            _InvDate = Value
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
    Public Property ShipDate() As Date
        Get
            Return _ShipDate
        End Get
        Set(ByVal Value As Date)
            _ShipDate = Value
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
    Public Property TransportID() As String
        Get
            Return _TransportID
        End Get
        Set(ByVal Value As String)
            _TransportID = Value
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
    Public Property StockEffect() As String
        Get
            Return _StockEffect
        End Get
        Set(ByVal Value As String)
            _StockEffect = Value
        End Set
    End Property
    Public Property Amt() As Decimal
        Get
            Return _Amt
        End Get
        Set(ByVal Value As Decimal)
            _Amt = Value
        End Set
    End Property
    Public Property DiscFormula() As String
        Get
            Return _DiscFormula
        End Get
        Set(ByVal Value As String)
            _DiscFormula = Value
        End Set
    End Property
    Public Property DiscAmt() As Decimal
        Get
            Return _DiscAmt
        End Get
        Set(ByVal Value As Decimal)
            _DiscAmt = Value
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


    'other properties
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property


#End Region

#Region "Constructors"

    ''' <summary>
    ''' Sets each field to the same blank value that Load produces for a NULL column, so an unloaded
    ''' object and a loaded row full of NULLs hold the same values. The only differences are AutoVat
    ''' and IsCanceled, which start as "N" here.
    ''' </summary>
    Public Sub New()
        DocID = String.Empty
        DocCode = String.Empty
        ' The DateTime constructor builds the sentinel without any culture parsing. Load produces
        ' the same value through DateTime.Parse.
        DocDate = New DateTime(1900, 1, 1)
        InvCode = String.Empty
        InvDate = New DateTime(1900, 1, 1)
        TaxCode = String.Empty
        TaxDate = New DateTime(1900, 1, 1)
        DocIDRef = String.Empty
        VendorID = String.Empty
        ContactID = String.Empty
        EmpID = String.Empty
        ShipDate = New DateTime(1900, 1, 1)
        ProductType = String.Empty
        VatType = String.Empty
        TransportID = String.Empty
        DeptID = String.Empty
        ProjectID = String.Empty
        StockEffect = String.Empty
        Amt = 0
        DiscFormula = String.Empty
        DiscAmt = 0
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
        ' The only non-blank string defaults. Because they are not whitespace, Insert and Update
        ' send "N" rather than NULL for a new object that never set these flags.
        AutoVat = "N"
        IsCanceled = "N"
        TotalTextThai = String.Empty
        TotalTextEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        ' Callers that want Save to insert must set IsNew to True after construction.
        IsNew = False
    End Sub

#End Region


#Region "Methods"
    ''' <summary>
    ''' Returns True only when the procedure's scalar is a number greater than zero. No row gives
    ''' Nothing, which Convert.ToInt32 turns into 0, so the result is False. A DBNull scalar or any
    ''' database error is logged and rethrown, so False always means "not found".
    ''' </summary>
    Public Shared Function Existe(DocID As String) As Boolean

        ' The connection and command are disposed by the Using blocks even when the exception is
        ' rethrown.
        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("POExistsPOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    oCommand.Parameters.AddWithValue("@DocID", DocID)
                    ' ExecuteScalar returns the first column of the first row. For example, a
                    ' scalar of 3 becomes 3 and gives True. A scalar of 0 gives False. A procedure
                    ' that returns no row gives Nothing, which converts to 0 and gives False. A
                    ' DBNull scalar makes Convert.ToInt32 throw InvalidCastException, which
                    ' reaches the caller.
                    Dim result As Integer = Convert.ToInt32(oCommand.ExecuteScalar())
                    Return result > 0
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("Existe", ex)
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Returns every row the procedure yields, keyed by DocID. Nothing means an error was logged,
    ''' while an empty DataTable means the query ran and found no documents, so callers should test
    ''' for Nothing before using Rows.
    ''' </summary>
    Public Shared Function GetAllPOCash() As DataTable

        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("POGetAllPOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    ' A DataSet is filled rather than a DataTable so that the first result set can
                    ' be taken by index.
                    Dim ds As New DataSet()

                    ' Fill opens and closes the connection only when it is not already open. Here
                    ' it is already open, so the outer Using closes it.
                    Using da As New SqlDataAdapter(oCommand)
                        da.Fill(ds)
                    End Using
                    ' If the procedure returns no result set, Tables(0) throws
                    ' IndexOutOfRangeException. The Catch block turns that into a Nothing result.
                    Dim table As DataTable = ds.Tables(0)
                    ' Setting the primary key lets callers use table.Rows.Find(docId). It also
                    ' enforces uniqueness, so a result with duplicate or NULL DocID values makes
                    ' this assignment throw, and the method then returns Nothing instead of a
                    ' table.
                    table.PrimaryKey = New DataColumn() {table.Columns("DocID")}
                    Return table
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("GetAllPOCash", ex)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Fills this object from the first row only. If no row matches, every property keeps its
    ''' earlier value and nothing signals the miss. If an error occurs partway through, the
    ''' properties already assigned keep their new values and the rest keep their old ones, and the
    ''' error is logged and rethrown. IsNew is not touched.
    ''' </summary>
    Public Overridable Sub Load(DocID As String)

        ' Load is Overridable, so a derived class can call this base version and then read extra
        ' columns or child rows.
        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("POGetPOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    ' AddWithValue infers the SQL type from the .NET value, so a String DocID is
                    ' sent as nvarchar, and a Nothing DocID leaves the parameter value null.
                    oCommand.Parameters.AddWithValue("@DocID", DocID)

                    Using oReader As SqlDataReader = oCommand.ExecuteReader()

                        ' Only one Read is made. Any further rows from the procedure are ignored,
                        ' and no error is raised for them.
                        If oReader.Read Then
                            ' Me is required because the DocID parameter hides the DocID property
                            ' inside this method. This column has no IsDBNull check, so a NULL
                            ' DocID throws here before any property is assigned, and the error is
                            ' logged and rethrown.
                            Me.DocID = oReader.GetString(oReader.GetOrdinal("DocID"))
                            ' Each column is looked up by name through GetOrdinal, so the
                            ' procedure's column order does not matter. A missing column throws
                            ' IndexOutOfRangeException, and a non-character column makes GetString
                            ' throw InvalidCastException.
                            DocCode = If(oReader.IsDBNull(oReader.GetOrdinal("DocCode")), String.Empty, oReader.GetString(oReader.GetOrdinal("DocCode")))
                            ' "01/01/1900" gives January 1, 1900 whether the current culture reads
                            ' day or month first, so it equals the constructor's sentinel date.
                            DocDate = If(oReader.IsDBNull(oReader.GetOrdinal("DocDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("DocDate")))
                            InvCode = If(oReader.IsDBNull(oReader.GetOrdinal("InvCode")), String.Empty, oReader.GetString(oReader.GetOrdinal("InvCode")))
                            InvDate = If(oReader.IsDBNull(oReader.GetOrdinal("InvDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("InvDate")))
                            TaxCode = If(oReader.IsDBNull(oReader.GetOrdinal("TaxCode")), String.Empty, oReader.GetString(oReader.GetOrdinal("TaxCode")))
                            TaxDate = If(oReader.IsDBNull(oReader.GetOrdinal("TaxDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("TaxDate")))
                            DocIDRef = If(oReader.IsDBNull(oReader.GetOrdinal("DocIDRef")), String.Empty, oReader.GetString(oReader.GetOrdinal("DocIDRef")))
                            VendorID = If(oReader.IsDBNull(oReader.GetOrdinal("VendorID")), String.Empty, oReader.GetString(oReader.GetOrdinal("VendorID")))
                            ContactID = If(oReader.IsDBNull(oReader.GetOrdinal("ContactID")), String.Empty, oReader.GetString(oReader.GetOrdinal("ContactID")))
                            EmpID = If(oReader.IsDBNull(oReader.GetOrdinal("EmpID")), String.Empty, oReader.GetString(oReader.GetOrdinal("EmpID")))
                            ShipDate = If(oReader.IsDBNull(oReader.GetOrdinal("ShipDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("ShipDate")))
                            ProductType = If(oReader.IsDBNull(oReader.GetOrdinal("ProductType")), String.Empty, oReader.GetString(oReader.GetOrdinal("ProductType")))
                            VatType = If(oReader.IsDBNull(oReader.GetOrdinal("VatType")), String.Empty, oReader.GetString(oReader.GetOrdinal("VatType")))
                            TransportID = If(oReader.IsDBNull(oReader.GetOrdinal("TransportID")), String.Empty, oReader.GetString(oReader.GetOrdinal("TransportID")))
                            DeptID = If(oReader.IsDBNull(oReader.GetOrdinal("DeptID")), String.Empty, oReader.GetString(oReader.GetOrdinal("DeptID")))
                            ProjectID = If(oReader.IsDBNull(oReader.GetOrdinal("ProjectID")), String.Empty, oReader.GetString(oReader.GetOrdinal("ProjectID")))
                            StockEffect = If(oReader.IsDBNull(oReader.GetOrdinal("StockEffect")), String.Empty, oReader.GetString(oReader.GetOrdinal("StockEffect")))
                            ' If() mixes the Integer literal 0 with a Decimal, and the result
                            ' widens to Decimal. GetDecimal needs the column to be a decimal,
                            ' numeric or money type; a float column would throw
                            ' InvalidCastException.
                            Amt = If(oReader.IsDBNull(oReader.GetOrdinal("Amt")), 0, oReader.GetDecimal(oReader.GetOrdinal("Amt")))
                            DiscFormula = If(oReader.IsDBNull(oReader.GetOrdinal("DiscFormula")), String.Empty, oReader.GetString(oReader.GetOrdinal("DiscFormula")))
                            DiscAmt = If(oReader.IsDBNull(oReader.GetOrdinal("DiscAmt")), 0, oReader.GetDecimal(oReader.GetOrdinal("DiscAmt")))
                            DepositAmt = If(oReader.IsDBNull(oReader.GetOrdinal("DepositAmt")), 0, oReader.GetDecimal(oReader.GetOrdinal("DepositAmt")))
                            VatBase = If(oReader.IsDBNull(oReader.GetOrdinal("VatBase")), 0, oReader.GetDecimal(oReader.GetOrdinal("VatBase")))
                            VatRate = If(oReader.IsDBNull(oReader.GetOrdinal("VatRate")), 0, oReader.GetDecimal(oReader.GetOrdinal("VatRate")))
                            VatAmt = If(oReader.IsDBNull(oReader.GetOrdinal("VatAmt")), 0, oReader.GetDecimal(oReader.GetOrdinal("VatAmt")))
                            GrandTotal = If(oReader.IsDBNull(oReader.GetOrdinal("GrandTotal")), 0, oReader.GetDecimal(oReader.GetOrdinal("GrandTotal")))
                            Cash = If(oReader.IsDBNull(oReader.GetOrdinal("Cash")), 0, oReader.GetDecimal(oReader.GetOrdinal("Cash")))
                            Cheque = If(oReader.IsDBNull(oReader.GetOrdinal("Cheque")), 0, oReader.GetDecimal(oReader.GetOrdinal("Cheque")))
                            TransferPayment = If(oReader.IsDBNull(oReader.GetOrdinal("TransferPayment")), 0, oReader.GetDecimal(oReader.GetOrdinal("TransferPayment")))
                            BankFee = If(oReader.IsDBNull(oReader.GetOrdinal("BankFee")), 0, oReader.GetDecimal(oReader.GetOrdinal("BankFee")))
                            Expense = If(oReader.IsDBNull(oReader.GetOrdinal("Expense")), 0, oReader.GetDecimal(oReader.GetOrdinal("Expense")))
                            Income = If(oReader.IsDBNull(oReader.GetOrdinal("Income")), 0, oReader.GetDecimal(oReader.GetOrdinal("Income")))
                            WithholdingTax = If(oReader.IsDBNull(oReader.GetOrdinal("WithholdingTax")), 0, oReader.GetDecimal(oReader.GetOrdinal("WithholdingTax")))
                            ' A NULL column gives an empty string here, not the constructor's "N".
                            ' A later Save sends that empty string back as NULL.
                            AutoVat = If(oReader.IsDBNull(oReader.GetOrdinal("AutoVat")), String.Empty, oReader.GetString(oReader.GetOrdinal("AutoVat")))
                            IsCanceled = If(oReader.IsDBNull(oReader.GetOrdinal("IsCanceled")), String.Empty, oReader.GetString(oReader.GetOrdinal("IsCanceled")))
                            TotalTextThai = If(oReader.IsDBNull(oReader.GetOrdinal("TotalTextThai")), String.Empty, oReader.GetString(oReader.GetOrdinal("TotalTextThai")))
                            TotalTextEng = If(oReader.IsDBNull(oReader.GetOrdinal("TotalTextEng")), String.Empty, oReader.GetString(oReader.GetOrdinal("TotalTextEng")))
                            Remark = If(oReader.IsDBNull(oReader.GetOrdinal("Remark")), String.Empty, oReader.GetString(oReader.GetOrdinal("Remark")))
                            CreateBy = If(oReader.IsDBNull(oReader.GetOrdinal("CreateBy")), String.Empty, oReader.GetString(oReader.GetOrdinal("CreateBy")))
                            CreateDate = If(oReader.IsDBNull(oReader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("CreateDate")))
                            ModifyBy = If(oReader.IsDBNull(oReader.GetOrdinal("ModifyBy")), String.Empty, oReader.GetString(oReader.GetOrdinal("ModifyBy")))
                            ModifyDate = If(oReader.IsDBNull(oReader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), oReader.GetDateTime(oReader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("Load", ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Chooses Insert when IsNew is True, otherwise Update. Because IsNew defaults to False, a new
    ''' object goes to Update unless the caller sets IsNew first. A successful Insert clears IsNew,
    ''' so calling Save again on the same object runs Update.
    ''' </summary>
    Public Function Save() As Boolean

        ' IsNew is read through the property each time, so a derived class or caller can set it
        ' just before calling Save.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            ' IsNew is cleared only when Insert returns True. A failed insert leaves it True, so a
            ' retry through Save tries another insert instead of an update.
            If inserted Then IsNew = False
            Return inserted
        Else
            ' Update reports failure only through its return value, and IsNew is unchanged either
            ' way.
            Return Update()
        End If

    End Function

    ''' <summary>
    ''' Private, so the only way to insert is Save with IsNew set to True, which keeps the flag in
    ''' step with the database.
    ''' </summary>
    Private Function Insert() As Boolean

        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("POAddPOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    ' DocID bypasses SetNullValue, so the procedure always receives the key string
                    ' itself, even when it is empty.
                    oCommand.Parameters.AddWithValue("@DocID", _DocID)
                    ' String.IsNullOrWhiteSpace makes Nothing, "" and whitespace-only values such
                    ' as "   " all go to the database as NULL. A later Load returns each of them
                    ' as String.Empty.
                    oCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    ' The date goes as NULL only when DatabaseUtilities.DateIsNullOrEmpty returns
                    ' True for it; otherwise the value is sent unchanged.
                    oCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    oCommand.Parameters.AddWithValue("@InvCode", SetNullValue(String.IsNullOrWhiteSpace(_InvCode), _InvCode))
                    oCommand.Parameters.AddWithValue("@InvDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_InvDate), _InvDate))
                    oCommand.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    oCommand.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    oCommand.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    oCommand.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    oCommand.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    oCommand.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    oCommand.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                    oCommand.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    oCommand.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    oCommand.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                    oCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    oCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    oCommand.Parameters.AddWithValue("@StockEffect", SetNullValue(String.IsNullOrWhiteSpace(_StockEffect), _StockEffect))
                    ' The condition is worked out before SetNullValue is called. For example, _Amt
                    ' = 0 sends NULL, which Load reads back as 0, while _Amt = 150.75 sends
                    ' 150.75. Every amount below follows the same rule.
                    oCommand.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0, _Amt))
                    oCommand.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    oCommand.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = 0, _DiscAmt))
                    oCommand.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = 0, _DepositAmt))
                    oCommand.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0, _VatBase))
                    oCommand.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0, _VatRate))
                    oCommand.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0, _VatAmt))
                    oCommand.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0, _GrandTotal))
                    oCommand.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = 0, _Cash))
                    oCommand.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = 0, _Cheque))
                    oCommand.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = 0, _TransferPayment))
                    oCommand.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = 0, _BankFee))
                    oCommand.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = 0, _Expense))
                    oCommand.Parameters.AddWithValue("@Income", SetNullValue(_Income = 0, _Income))
                    oCommand.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = 0, _WithholdingTax))
                    oCommand.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    oCommand.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    oCommand.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    oCommand.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    oCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    oCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    oCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    oCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    oCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The rows-affected count is ignored. True at the end means only that no
                    ' exception was raised, not that a row was written.
                    oCommand.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.[Error]("Insert", ex)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Public, so it can be called directly, bypassing Save and IsNew. It sends the same parameter
    ''' names and null rules as Insert, so both procedures must accept the same parameter set.
    ''' </summary>
    Public Function Update() As Boolean

        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("POUpdatePOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    ' @DocID selects the row to change. A DocID that matches nothing still returns
                    ' True unless the procedure itself raises an error, because the affected-row
                    ' count is not checked.
                    oCommand.Parameters.AddWithValue("@DocID", _DocID)
                    oCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    oCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    oCommand.Parameters.AddWithValue("@InvCode", SetNullValue(String.IsNullOrWhiteSpace(_InvCode), _InvCode))
                    oCommand.Parameters.AddWithValue("@InvDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_InvDate), _InvDate))
                    oCommand.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    oCommand.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    oCommand.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    oCommand.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    oCommand.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    oCommand.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    oCommand.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                    oCommand.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    oCommand.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    oCommand.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                    oCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    oCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    oCommand.Parameters.AddWithValue("@StockEffect", SetNullValue(String.IsNullOrWhiteSpace(_StockEffect), _StockEffect))
                    oCommand.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0, _Amt))
                    oCommand.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    oCommand.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = 0, _DiscAmt))
                    oCommand.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = 0, _DepositAmt))
                    oCommand.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0, _VatBase))
                    oCommand.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0, _VatRate))
                    oCommand.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0, _VatAmt))
                    oCommand.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0, _GrandTotal))
                    oCommand.Parameters.AddWithValue("@Cash", SetNullValue(_Cash = 0, _Cash))
                    oCommand.Parameters.AddWithValue("@Cheque", SetNullValue(_Cheque = 0, _Cheque))
                    oCommand.Parameters.AddWithValue("@TransferPayment", SetNullValue(_TransferPayment = 0, _TransferPayment))
                    oCommand.Parameters.AddWithValue("@BankFee", SetNullValue(_BankFee = 0, _BankFee))
                    oCommand.Parameters.AddWithValue("@Expense", SetNullValue(_Expense = 0, _Expense))
                    oCommand.Parameters.AddWithValue("@Income", SetNullValue(_Income = 0, _Income))
                    oCommand.Parameters.AddWithValue("@WithholdingTax", SetNullValue(_WithholdingTax = 0, _WithholdingTax))
                    oCommand.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    oCommand.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    oCommand.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    oCommand.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    oCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    oCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    oCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    oCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    oCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' As in Insert, the affected-row count is discarded, and success is judged
                    ' only by the absence of an exception.
                    oCommand.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.[Error]("Update", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Errors are logged and rethrown. Callers cannot tell whether a row was deleted or none
    ''' matched; Existe can check afterwards.
    ''' </summary>
    Public Shared Sub Remove(DocID As String)

        ' Shared, so a document can be deleted by key without loading it first. Instances already
        ' loaded with that DocID keep their values and are not notified.
        Try

            Using oConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                oConnection.Open()
                Using oCommand As New SqlCommand("PODeletePOCash", oConnection)
                    oCommand.CommandType = CommandType.StoredProcedure
                    ' The key is passed as given, with no blank-to-NULL conversion, matching how
                    ' Existe and Load pass it.
                    oCommand.Parameters.AddWithValue("@DocID", DocID)
                    oCommand.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("Remove", ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the caller's test is True and the boxed value otherwise. For
    ''' example, SetNullValue(True, "x") gives DBNull.Value, and SetNullValue(False, 5D) gives 5D.
    ''' The caller decides what counts as empty, which lets strings, decimals and dates share one
    ''' helper.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object

        ' DBNull.Value is needed instead of Nothing, because a SqlParameter whose value is Nothing
        ' is treated as unsupplied rather than as SQL NULL.
        If Not isNullValue Then
            Return value
        Else
            Return DBNull.Value
        End If

    End Function

#End Region

End Class
