' Loads, lists, saves and deletes purchase credit note headers, each through its own stored
' procedure and a fresh SqlConnection built from DatabaseUtilities.ConnectionString. An instance
' holds one header in private fields behind plain properties, and the constructor gives every
' field a default. Load fills those fields from a reader, and Save sends them back through Insert
' or Update depending on IsNew. On the way out, SetNullValue turns blank strings, zero numbers and
' dates that DatabaseUtilities.DateIsNullOrEmpty flags into DBNull. On the way in, Load turns
' DBNull back into empty strings, zeros and 1 January 1900. Existe, GetAllPOCredit and Remove are
' Shared and work only from their DocID argument or the database, never from instance fields.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for purchase credit note records. Each instance carries one document's header fields and
''' reads or writes them through stored procedures keyed by DocID. Every data method catches its own
''' exceptions and logs them. Existe, Load and Remove then rethrow them; the other methods return
''' False or Nothing.
''' </summary>
Public MustInherit Class POCreditBase

	''' <summary>
	''' One logger for the whole hierarchy, named after POCreditBase, so entries written from
	''' subclasses appear under this class's name.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POCreditBase))

#Region "Properties"

	Private _DocID As String
	Public Property DocID() As String
		Get
			Return _DocID
		End Get
		Set(ByVal value As String)
			_DocID = value
		End Set
	End Property
	Private _DocCode As String
	Public Property DocCode() As String
		Get
			Return _DocCode
		End Get
		Set(ByVal value As String)
			_DocCode = value
		End Set
	End Property
	Private _DocDate As Date
	Public Property DocDate() As Date
		Get
			Return _DocDate
		End Get
		Set(ByVal value As Date)
			_DocDate = value
		End Set
	End Property
	Private _InvCode As String
	Public Property InvCode() As String
		Get
			Return _InvCode
		End Get
		Set(ByVal value As String)
			_InvCode = value
		End Set
	End Property
	Private _InvDate As Date
	Public Property InvDate() As Date
		Get
			Return _InvDate
		End Get
		Set(ByVal value As Date)
			_InvDate = value
		End Set
	End Property
	Private _TaxCode As String
	Public Property TaxCode() As String
		Get
			Return _TaxCode
		End Get
		Set(ByVal value As String)
			_TaxCode = value
		End Set
	End Property
	Private _TaxDate As Date
	Public Property TaxDate() As Date
		Get
			Return _TaxDate
		End Get
		Set(ByVal value As Date)
			_TaxDate = value
		End Set
	End Property
	Private _DocIDRef As String
	Public Property DocIDRef() As String
		Get
			Return _DocIDRef
		End Get
		Set(ByVal value As String)
			_DocIDRef = value
		End Set
	End Property
	Private _VendorID As String
	Public Property VendorID() As String
		Get
			Return _VendorID
		End Get
		Set(ByVal value As String)
			_VendorID = value
		End Set
	End Property
	Private _ContactID As String
	Public Property ContactID() As String
		Get
			Return _ContactID
		End Get
		Set(ByVal value As String)
			_ContactID = value
		End Set
	End Property
	Private _EmpID As String
	Public Property EmpID() As String
		Get
			Return _EmpID
		End Get
		Set(ByVal value As String)
			_EmpID = value
		End Set
	End Property
	''' <summary>
	''' Integer day count. Zero is written as NULL and NULL reads back as zero, so the database
	''' never holds an explicit 0 from this class.
	''' </summary>
	Private _CreditDay As Integer
	Public Property CreditDay() As Integer
		Get
			Return _CreditDay
		End Get
		Set(ByVal value As Integer)
			_CreditDay = value
		End Set
	End Property
	Private _DueDate As Date
	Public Property DueDate() As Date
		Get
			Return _DueDate
		End Get
		Set(ByVal value As Date)
			_DueDate = value
		End Set
	End Property
	Private _ShipDate As Date
	Public Property ShipDate() As Date
		Get
			Return _ShipDate
		End Get
		Set(ByVal value As Date)
			_ShipDate = value
		End Set
	End Property
	Private _ProductType As String
	Public Property ProductType() As String
		Get
			Return _ProductType
		End Get
		Set(ByVal value As String)
			_ProductType = value
		End Set
	End Property
	Private _VatType As String
	Public Property VatType() As String
		Get
			Return _VatType
		End Get
		Set(ByVal value As String)
			_VatType = value
		End Set
	End Property
	Private _TransportID As String
	Public Property TransportID() As String
		Get
			Return _TransportID
		End Get
		Set(ByVal value As String)
			_TransportID = value
		End Set
	End Property
	Private _DeptID As String
	Public Property DeptID() As String
		Get
			Return _DeptID
		End Get
		Set(ByVal value As String)
			_DeptID = value
		End Set
	End Property
	Private _ProjectID As String
	Public Property ProjectID() As String
		Get
			Return _ProjectID
		End Get
		Set(ByVal value As String)
			_ProjectID = value
		End Set
	End Property
	Private _StockEffect As String
	Public Property StockEffect() As String
		Get
			Return _StockEffect
		End Get
		Set(ByVal value As String)
			_StockEffect = value
		End Set
	End Property
	''' <summary>
	''' Amt and the other Decimal amounts are stored as given. Nothing in this class derives one
	''' amount from another, so GrandTotal is not computed from Amt, DiscAmt or VatAmt here.
	''' </summary>
	Private _Amt As Decimal
	Public Property Amt() As Decimal
		Get
			Return _Amt
		End Get
		Set(ByVal value As Decimal)
			_Amt = value
		End Set
	End Property
	Private _DiscFormula As String
	Public Property DiscFormula() As String
		Get
			Return _DiscFormula
		End Get
		Set(ByVal value As String)
			_DiscFormula = value
		End Set
	End Property
	Private _DiscAmt As Decimal
	Public Property DiscAmt() As Decimal
		Get
			Return _DiscAmt
		End Get
		Set(ByVal value As Decimal)
			_DiscAmt = value
		End Set
	End Property
	Private _DepositAmt As Decimal
	Public Property DepositAmt() As Decimal
		Get
			Return _DepositAmt
		End Get
		Set(ByVal value As Decimal)
			_DepositAmt = value
		End Set
	End Property
	Private _VatBase As Decimal
	Public Property VatBase() As Decimal
		Get
			Return _VatBase
		End Get
		Set(ByVal value As Decimal)
			_VatBase = value
		End Set
	End Property
	Private _VatRate As Decimal
	Public Property VatRate() As Decimal
		Get
			Return _VatRate
		End Get
		Set(ByVal value As Decimal)
			_VatRate = value
		End Set
	End Property
	Private _VatAmt As Decimal
	Public Property VatAmt() As Decimal
		Get
			Return _VatAmt
		End Get
		Set(ByVal value As Decimal)
			_VatAmt = value
		End Set
	End Property
	Private _GrandTotal As Decimal
	Public Property GrandTotal() As Decimal
		Get
			Return _GrandTotal
		End Get
		Set(ByVal value As Decimal)
			_GrandTotal = value
		End Set
	End Property
	''' <summary>
	''' A string flag rather than a Boolean. The constructor sets "N", but a NULL column loads as an
	''' empty string, so code that compares with "N" sees different values for a new and a loaded
	''' record.
	''' </summary>
	Private _AutoVat As String
	Public Property AutoVat() As String
		Get
			Return _AutoVat
		End Get
		Set(ByVal value As String)
			_AutoVat = value
		End Set
	End Property
	''' <summary>
	''' Same flag style as AutoVat: "N" after construction, String.Empty if the column is NULL on
	''' Load.
	''' </summary>
	Private _IsCanceled As String
	Public Property IsCanceled() As String
		Get
			Return _IsCanceled
		End Get
		Set(ByVal value As String)
			_IsCanceled = value
		End Set
	End Property
	Private _TotalTextThai As String
	Public Property TotalTextThai() As String
		Get
			Return _TotalTextThai
		End Get
		Set(ByVal value As String)
			_TotalTextThai = value
		End Set
	End Property
	Private _TotalTextEng As String
	Public Property TotalTextEng() As String
		Get
			Return _TotalTextEng
		End Get
		Set(ByVal value As String)
			_TotalTextEng = value
		End Set
	End Property
	Private _Remark As String
	Public Property Remark() As String
		Get
			Return _Remark
		End Get
		Set(ByVal value As String)
			_Remark = value
		End Set
	End Property
	Private _CreateBy As String
	Public Property CreateBy() As String
		Get
			Return _CreateBy
		End Get
		Set(ByVal value As String)
			_CreateBy = value
		End Set
	End Property
	Private _CreateDate As Date
	Public Property CreateDate() As Date
		Get
			Return _CreateDate
		End Get
		Set(ByVal value As Date)
			_CreateDate = value
		End Set
	End Property
	Private _ModifyBy As String
	Public Property ModifyBy() As String
		Get
			Return _ModifyBy
		End Get
		Set(ByVal value As String)
			_ModifyBy = value
		End Set
	End Property
	Private _ModifyDate As Date
	Public Property ModifyDate() As Date
		Get
			Return _ModifyDate
		End Get
		Set(ByVal value As Date)
			_ModifyDate = value
		End Set
	End Property

	''' <summary>
	''' Decides whether Save inserts or updates. It is not a column: Load never sets it and Insert
	''' and Update never send it.
	''' </summary>
	Private _IsNew As Boolean
	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(ByVal value As Boolean)
			_IsNew = value
		End Set
	End Property
#End Region

	' Constructor
	Sub New()
		' Each default matches what Load assigns for a NULL column, except AutoVat and IsCanceled,
		' so a new instance and a loaded row of NULLs look alike in most fields.
		DocID = String.Empty
		DocCode = String.Empty
		' 1 January 1900 is this class's empty date. Load uses the same value for a NULL date, and
		' the save methods pass each date through DatabaseUtilities.DateIsNullOrEmpty before
		' deciding whether to send DBNull.
		DocDate = New Date(1900, 1, 1)
		InvCode = String.Empty
		InvDate = New Date(1900, 1, 1)
		TaxCode = String.Empty
		TaxDate = New Date(1900, 1, 1)
		DocIDRef = String.Empty
		VendorID = String.Empty
		ContactID = String.Empty
		EmpID = String.Empty
		' Zero here is also the value that Insert and Update turn into DBNull.
		CreditDay = 0
		DueDate = New Date(1900, 1, 1)
		ShipDate = New Date(1900, 1, 1)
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
		' These two flags start at "N" instead of empty, so a fresh instance saved unchanged sends
		' "N" rather than NULL for them.
		AutoVat = "N"
		IsCanceled = "N"
		TotalTextThai = String.Empty
		TotalTextEng = String.Empty
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = New Date(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New Date(1900, 1, 1)
		' False means a plain Save on a new instance calls Update. A caller creating a record must
		' set IsNew to True first.
		IsNew = False
	End Sub

#Region "Loading"

    ''' <summary>
    ''' Reports whether a credit note with this DocID exists. A failed query is logged and rethrown,
    ''' so False always means "not found".
    ''' </summary>
    Public Shared Function Existe(ByVal DocID As String) As Boolean
        Try
            ' Every call opens and disposes its own connection, so separate calls never share a
            ' transaction.
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POExistsPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Uses the argument, not any instance's DocID, because the method is Shared.
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    ' Convert.ToInt32 turns a Nothing scalar into 0, which gives False. A DBNull
                    ' scalar throws instead, and the catch below logs and rethrows it.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set of the listing procedure with DocID as primary key. Any failure
    ''' is logged and Nothing is returned, so callers must check for Nothing.
    ''' </summary>
    Public Shared Function GetAllPOCredit() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POGetAllPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        ' The adapter opens nothing extra here because the connection is already
                        ' open, and it leaves the connection open after Fill.
                        da.Fill(ds)
                    End Using
                    ' If the procedure returns no result set, Tables(0) throws, and the catch
                    ' turns that into Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' A primary key lets callers use Rows.Find(docId). If DocID is repeated in the
                    ' result, setting the key throws, and the method returns Nothing instead of
                    ' the table.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOCredit", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills this instance from the row with the given DocID. If no row matches, the fields keep
    ''' their earlier values. A failed read is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal DocID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The parameter DocID shadows the property here, so this value is the
                    ' argument.
                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first row is read. A missing row leaves every field unchanged,
                        ' including IsNew.
                        If reader.Read() Then
                            ' Me is needed because the bare name DocID means the parameter. This
                            ' column is read without a DBNull check, so a NULL DocID throws and
                            ' the error is logged and rethrown.
                            Me.DocID = reader.GetString(reader.GetOrdinal("DocID"))
							DocCode = If(reader.IsDBNull(reader.GetOrdinal("DocCode")), String.Empty, reader.GetString(reader.GetOrdinal("DocCode")))
							' Both day and month are 01, so the parsed date is the same under
							' either day-month order.
							DocDate = If(reader.IsDBNull(reader.GetOrdinal("DocDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("DocDate")))
							InvCode = If(reader.IsDBNull(reader.GetOrdinal("InvCode")), String.Empty, reader.GetString(reader.GetOrdinal("InvCode")))
							InvDate = If(reader.IsDBNull(reader.GetOrdinal("InvDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("InvDate")))
							TaxCode = If(reader.IsDBNull(reader.GetOrdinal("TaxCode")), String.Empty, reader.GetString(reader.GetOrdinal("TaxCode")))
							TaxDate = If(reader.IsDBNull(reader.GetOrdinal("TaxDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("TaxDate")))
							DocIDRef = If(reader.IsDBNull(reader.GetOrdinal("DocIDRef")), String.Empty, reader.GetString(reader.GetOrdinal("DocIDRef")))
							VendorID = If(reader.IsDBNull(reader.GetOrdinal("VendorID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorID")))
							ContactID = If(reader.IsDBNull(reader.GetOrdinal("ContactID")), String.Empty, reader.GetString(reader.GetOrdinal("ContactID")))
							EmpID = If(reader.IsDBNull(reader.GetOrdinal("EmpID")), String.Empty, reader.GetString(reader.GetOrdinal("EmpID")))
							' GetInt32 needs the column to be a SQL int. A column of another type
							' throws InvalidCastException instead of being converted.
							CreditDay = If(reader.IsDBNull(reader.GetOrdinal("CreditDay")), 0, reader.GetInt32(reader.GetOrdinal("CreditDay")))
							DueDate = If(reader.IsDBNull(reader.GetOrdinal("DueDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("DueDate")))
							ShipDate = If(reader.IsDBNull(reader.GetOrdinal("ShipDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ShipDate")))
							ProductType = If(reader.IsDBNull(reader.GetOrdinal("ProductType")), String.Empty, reader.GetString(reader.GetOrdinal("ProductType")))
							VatType = If(reader.IsDBNull(reader.GetOrdinal("VatType")), String.Empty, reader.GetString(reader.GetOrdinal("VatType")))
							TransportID = If(reader.IsDBNull(reader.GetOrdinal("TransportID")), String.Empty, reader.GetString(reader.GetOrdinal("TransportID")))
							DeptID = If(reader.IsDBNull(reader.GetOrdinal("DeptID")), String.Empty, reader.GetString(reader.GetOrdinal("DeptID")))
							ProjectID = If(reader.IsDBNull(reader.GetOrdinal("ProjectID")), String.Empty, reader.GetString(reader.GetOrdinal("ProjectID")))
							StockEffect = If(reader.IsDBNull(reader.GetOrdinal("StockEffect")), String.Empty, reader.GetString(reader.GetOrdinal("StockEffect")))
							' GetDecimal likewise needs a decimal or numeric column. Worked round
							' trip: Amt 0 is saved as NULL, and that NULL loads back as 0.
							Amt = If(reader.IsDBNull(reader.GetOrdinal("Amt")), 0, reader.GetDecimal(reader.GetOrdinal("Amt")))
							DiscFormula = If(reader.IsDBNull(reader.GetOrdinal("DiscFormula")), String.Empty, reader.GetString(reader.GetOrdinal("DiscFormula")))
							DiscAmt = If(reader.IsDBNull(reader.GetOrdinal("DiscAmt")), 0, reader.GetDecimal(reader.GetOrdinal("DiscAmt")))
							DepositAmt = If(reader.IsDBNull(reader.GetOrdinal("DepositAmt")), 0, reader.GetDecimal(reader.GetOrdinal("DepositAmt")))
							VatBase = If(reader.IsDBNull(reader.GetOrdinal("VatBase")), 0, reader.GetDecimal(reader.GetOrdinal("VatBase")))
							VatRate = If(reader.IsDBNull(reader.GetOrdinal("VatRate")), 0, reader.GetDecimal(reader.GetOrdinal("VatRate")))
							VatAmt = If(reader.IsDBNull(reader.GetOrdinal("VatAmt")), 0, reader.GetDecimal(reader.GetOrdinal("VatAmt")))
							GrandTotal = If(reader.IsDBNull(reader.GetOrdinal("GrandTotal")), 0, reader.GetDecimal(reader.GetOrdinal("GrandTotal")))
							' NULL loads as String.Empty here, not the constructor's "N".
							AutoVat = If(reader.IsDBNull(reader.GetOrdinal("AutoVat")), String.Empty, reader.GetString(reader.GetOrdinal("AutoVat")))
							IsCanceled = If(reader.IsDBNull(reader.GetOrdinal("IsCanceled")), String.Empty, reader.GetString(reader.GetOrdinal("IsCanceled")))
							TotalTextThai = If(reader.IsDBNull(reader.GetOrdinal("TotalTextThai")), String.Empty, reader.GetString(reader.GetOrdinal("TotalTextThai")))
							TotalTextEng = If(reader.IsDBNull(reader.GetOrdinal("TotalTextEng")), String.Empty, reader.GetString(reader.GetOrdinal("TotalTextEng")))
							' A Remark of only spaces was saved as NULL, so it reads back as
							' String.Empty. Whitespace-only text is not preserved.
							Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
							CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
							CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
							ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
							ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            ' Rethrowing leaves fields assigned before the failing column with their new values
            ' and the rest with their old ones.
            Throw
        End Try
    End Sub

#End Region

	''' <summary>
	''' Inserts or updates depending on IsNew. A successful insert clears IsNew, so a second Save
	''' updates.
	''' </summary>
	Public Function Save() As Boolean
		' A failed Insert returns False and leaves IsNew True, so calling Save again retries the
		' insert rather than switching to Update.
		If IsNew Then
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			' Update is also public, so a caller can bypass this choice and update directly.
			Return Update()
		End If
	End Function

    ''' <summary>
    ''' Sends every field to the insert procedure. Any exception, including a duplicate key reported
    ''' by the database, is logged and becomes False.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POAddPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Sent unchanged. An empty DocID goes out as an empty string, not NULL.
                    cmd.Parameters.AddWithValue("@DocID", _DocID)
                    ' Pattern used for each field: the test picks DBNull, otherwise the value is
                    ' sent. Example: DocCode "   " passes String.IsNullOrWhiteSpace and is sent as
                    ' NULL; "  A1 " is sent as is, with its spaces.
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    ' Whether a date becomes NULL depends only on
                    ' DatabaseUtilities.DateIsNullOrEmpty. For the constructor's 1900 default to
                    ' be stored as NULL, that check must treat it as empty.
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    cmd.Parameters.AddWithValue("@InvCode", SetNullValue(String.IsNullOrWhiteSpace(_InvCode), _InvCode))
                    cmd.Parameters.AddWithValue("@InvDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_InvDate), _InvDate))
                    cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    cmd.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    cmd.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    ' Zero becomes NULL. Example: CreditDay 0 sends NULL, CreditDay 30 sends 30.
                    cmd.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                    cmd.Parameters.AddWithValue("@DueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DueDate), _DueDate))
                    cmd.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                    cmd.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    cmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    cmd.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    cmd.Parameters.AddWithValue("@StockEffect", SetNullValue(String.IsNullOrWhiteSpace(_StockEffect), _StockEffect))
                    ' Amounts use the same zero-to-NULL rule, so a real zero amount cannot be told
                    ' apart from a missing one once stored.
                    cmd.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0, _Amt))
                    cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = 0, _DiscAmt))
                    cmd.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = 0, _DepositAmt))
                    cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0, _VatBase))
                    cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0, _VatRate))
                    cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0, _VatAmt))
                    cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0, _GrandTotal))
                    ' With the constructor's "N", this sends "N". After loading a NULL flag it
                    ' sends NULL again, because the empty string counts as blank.
                    cmd.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    cmd.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    cmd.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    cmd.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' CreateDate and the other audit fields are sent as set on the instance. This
                    ' class does not stamp the current user or time.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The returned row count is not read, so success here only means no exception
                    ' was raised.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' Returning False without rethrowing means the caller learns nothing of the cause
            ' except through the log.
            Return False
        End Try
    End Function

    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POUpdatePOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The row to update is chosen by the instance's DocID, so it must be set
                    ' before calling, usually by Load.
                    cmd.Parameters.AddWithValue("@DocID", _DocID)
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    cmd.Parameters.AddWithValue("@InvCode", SetNullValue(String.IsNullOrWhiteSpace(_InvCode), _InvCode))
                    cmd.Parameters.AddWithValue("@InvDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_InvDate), _InvDate))
                    cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
                    cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
                    cmd.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                    cmd.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    cmd.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                    cmd.Parameters.AddWithValue("@DueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DueDate), _DueDate))
                    cmd.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                    cmd.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                    cmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                    cmd.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    cmd.Parameters.AddWithValue("@StockEffect", SetNullValue(String.IsNullOrWhiteSpace(_StockEffect), _StockEffect))
                    cmd.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = 0, _Amt))
                    cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
                    cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = 0, _DiscAmt))
                    cmd.Parameters.AddWithValue("@DepositAmt", SetNullValue(_DepositAmt = 0, _DepositAmt))
                    cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = 0, _VatBase))
                    cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = 0, _VatRate))
                    cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = 0, _VatAmt))
                    cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = 0, _GrandTotal))
                    cmd.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
                    cmd.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                    cmd.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                    cmd.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is ignored, so True only means the procedure ran
                    ' without an exception, whether or not it changed a row.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            ' Errors are logged and reported only as False, unlike Load and Remove, which rethrow.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the credit note with this DocID. The method returns nothing; errors are logged and
    ''' rethrown to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal DocID As String)
        ' Shared, so it deletes by the argument alone and leaves any loaded instance with that
        ' DocID unchanged in memory.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("PODeletePOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    ' No row count is checked, so deleting a DocID that does not exist completes
                    ' without an error from this code.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

	''' <summary>
	''' Both arguments are evaluated before the call, so the value is computed even when DBNull is
	''' returned. Value types such as Decimal and Date arrive boxed as Object, which is what
	''' AddWithValue takes.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		Return If(isNullValue, DBNull.Value, value)
	End Function

End Class
