' Holds one document header in private fields behind properties and moves it to and from the
' database through stored procedures, opening a new connection for each call. Load copies the
' first row returned into the properties, turning NULL into an empty string, zero or 1 January
' 1900. Save sends every field to an insert or an update procedure, turning blank text and zero
' numbers into NULL, along with any date for which DatabaseUtilities.DateIsNullOrEmpty is True.
' IsNew is set by the caller and cleared after a successful insert, and it decides which procedure
' Save runs. Shared methods check, list and delete documents by DocID without needing an instance.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base record for purchase price-reduction documents, mapped column by column to stored
''' procedures. Every database method catches its own exceptions and logs them. Existe, Load and
''' Remove then rethrow them; the others show failures only as return values.
''' </summary>
Public MustInherit Class PODecBase


  ''' <summary>
  ''' Insert and Update read these backing fields directly, not the properties, so logic added to a
  ''' setter would not change what gets saved.
  ''' </summary>
  Private _DocID As String
  ''' <summary>
  ''' The key for Existe, Load and Remove and the primary key of the list tables; Insert and Update
  ''' send it unchanged, never as NULL.
  ''' </summary>
  Public Property DocID() As String
    Get
      Return _DocID
    End Get
    Set(ByVal value As String)
      _DocID = value
    End Set
  End Property

  ''' <summary>
  ''' The code that PODec's ExisteByDocCode and ExisteByDocCodeOnly look up; a blank value is saved
  ''' as NULL.
  ''' </summary>
  Private _DocCode As String
  Public Property DocCode() As String
    Get
      Return _DocCode
    End Get
    Set(ByVal value As String)
      _DocCode = value
    End Set
  End Property

  ''' <summary>
  ''' DateTime is a value type, so a date field cannot be Nothing; the constructor sets it to 1
  ''' January 1900, the same day Load assigns for a NULL column.
  ''' </summary>
  Private _DocDate As DateTime
  Public Property DocDate() As DateTime
    Get
      Return _DocDate
    End Get
    Set(ByVal value As DateTime)
      _DocDate = value
    End Set
  End Property

  ''' <summary>
  ''' Each text field follows the same rule: blank or whitespace becomes NULL on save, and NULL
  ''' becomes String.Empty on load.
  ''' </summary>
  Private _InvCode As String
  Public Property InvCode() As String
    Get
      Return _InvCode
    End Get
    Set(ByVal value As String)
      _InvCode = value
    End Set
  End Property

  Private _InvDate As DateTime
  Public Property InvDate() As DateTime
    Get
      Return _InvDate
    End Get
    Set(ByVal value As DateTime)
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

  Private _TaxDate As DateTime
  Public Property TaxDate() As DateTime
    Get
      Return _TaxDate
    End Get
    Set(ByVal value As DateTime)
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

  ''' <summary>
  ''' VendorID, ContactID and EmpID are stored as plain text; nothing in this class checks them
  ''' against other records.
  ''' </summary>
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
  ''' The only Integer field: 0 is saved as NULL and a NULL column loads as 0, so a document with no
  ''' credit days comes back as 0.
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

  Private _DueDate As DateTime
  Public Property DueDate() As DateTime
    Get
      Return _DueDate
    End Get
    Set(ByVal value As DateTime)
      _DueDate = value
    End Set
  End Property

  Private _ShipDate As DateTime
  Public Property ShipDate() As DateTime
    Get
      Return _ShipDate
    End Get
    Set(ByVal value As DateTime)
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

  ''' <summary>
  ''' VatType defaults to String.Empty, so a new document saves it as NULL until a caller sets it.
  ''' </summary>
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

  ''' <summary>
  ''' StockEffect is a text flag with no default beyond String.Empty, so it is saved as NULL unless
  ''' a caller assigns it.
  ''' </summary>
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
  ''' Money fields are Decimal; a value of exactly 0 is saved as NULL and loads back as
  ''' Decimal.Zero.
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

  ''' <summary>
  ''' Kept alongside DiscAmt; this class stores the formula text as set and never evaluates it.
  ''' </summary>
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

  ''' <summary>
  ''' VatBase, VatRate and VatAmt are each stored exactly as set; the class never works out VatAmt
  ''' from the other two.
  ''' </summary>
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

  ''' <summary>
  ''' Stored as set; Save does not recompute it from Amt, DiscAmt or VatAmt.
  ''' </summary>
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
  ''' OriginalValue and CorrectValue follow the money rule, so either one at 0 becomes NULL in the
  ''' database.
  ''' </summary>
  Private _OriginalValue As Decimal
  Public Property OriginalValue() As Decimal
    Get
      Return _OriginalValue
    End Get
    Set(ByVal value As Decimal)
      _OriginalValue = value
    End Set
  End Property

  Private _CorrectValue As Decimal
  Public Property CorrectValue() As Decimal
    Get
      Return _CorrectValue
    End Get
    Set(ByVal value As Decimal)
      _CorrectValue = value
    End Set
  End Property

  ''' <summary>
  ''' The constructor sets AutoVat and IsCanceled to "N", but Load gives String.Empty for a NULL
  ''' column, so a loaded object can hold "" where a new one holds "N"; saving "" sends NULL again.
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

  Private _IsCanceled As String
  Public Property IsCanceled() As String
    Get
      Return _IsCanceled
    End Get
    Set(ByVal value As String)
      _IsCanceled = value
    End Set
  End Property

  ''' <summary>
  ''' Both total texts are stored as given; the class never derives them from GrandTotal.
  ''' </summary>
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

  ''' <summary>
  ''' CreateBy and CreateDate go to the update procedure as well as the insert, so the update
  ''' receives whatever the object holds at Save time.
  ''' </summary>
  Private _CreateBy As String
  Public Property CreateBy() As String
    Get
      Return _CreateBy
    End Get
    Set(ByVal value As String)
      _CreateBy = value
    End Set
  End Property

  Private _CreateDate As DateTime
  Public Property CreateDate() As DateTime
    Get
      Return _CreateDate
    End Get
    Set(ByVal value As DateTime)
      _CreateDate = value
    End Set
  End Property

  ''' <summary>
  ''' No method here assigns ModifyBy or ModifyDate; a caller must set them before Save for new
  ''' values to be sent.
  ''' </summary>
  Private _ModifyBy As String
  Public Property ModifyBy() As String
    Get
      Return _ModifyBy
    End Get
    Set(ByVal value As String)
      _ModifyBy = value
    End Set
  End Property

  Private _ModifyDate As DateTime
  Public Property ModifyDate() As DateTime
    Get
      Return _ModifyDate
    End Get
    Set(ByVal value As DateTime)
      _ModifyDate = value
    End Set
  End Property

  ''' <summary>
  ''' Not a column: Load never sets it, and neither Insert nor Update sends it.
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

  ''' <summary>
  ''' Gives every field a known value, so a fresh object passes no Nothing strings to Insert or
  ''' Update. IsNew starts False, so a caller creating a document must set it to True, or Save will
  ''' call Update.
  ''' </summary>
  Public Sub New()
    DocID = String.Empty
    DocCode = String.Empty
    DocDate = New DateTime(1900, 1, 1)
    InvCode = String.Empty
    InvDate = New DateTime(1900, 1, 1)
    TaxCode = String.Empty
    TaxDate = New DateTime(1900, 1, 1)
    DocIDRef = String.Empty
    VendorID = String.Empty
    ContactID = String.Empty
    EmpID = String.Empty
    CreditDay = 0
    DueDate = New DateTime(1900, 1, 1)
    ShipDate = New DateTime(1900, 1, 1)
    ProductType = String.Empty
    VatType = String.Empty
    TransportID = String.Empty
    DeptID = String.Empty
    ProjectID = String.Empty
    StockEffect = String.Empty
    Amt = Decimal.Zero
    DiscFormula = String.Empty
    DiscAmt = Decimal.Zero
    VatBase = Decimal.Zero
    VatRate = Decimal.Zero
    VatAmt = Decimal.Zero
    GrandTotal = Decimal.Zero
    OriginalValue = Decimal.Zero
    CorrectValue = Decimal.Zero
    ' A new document is inserted with "N" in AutoVat and IsCanceled unless a caller changes them.
    AutoVat = "N"
    IsCanceled = "N"
    TotalTextThai = String.Empty
    TotalTextEng = String.Empty
    Remark = String.Empty
    CreateBy = String.Empty
    CreateDate = New DateTime(1900, 1, 1)
    ModifyBy = String.Empty
    ModifyDate = New DateTime(1900, 1, 1)

    IsNew = False
  End Sub

  ''' <summary>
  ''' Returns False when the document is absent. A failed query is logged and rethrown.
  ''' </summary>
  Public Shared Function Existe(ByVal DocID As String) As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("POExistsPODec", connection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@DocID", DocID)

          ' Any count above zero means the document exists. Convert.ToInt32 gives 0 for an empty
          ' result, and a DBNull result throws, which lands in the catch and is rethrown.
          Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
      End Using
    Catch ex As Exception
      log.Error("Existe", ex)
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Returns all documents keyed by DocID, or Nothing after logging; a duplicate or NULL DocID also
  ''' ends in Nothing, because setting the key throws.
  ''' </summary>
  Public Shared Function GetAllPODec() As DataTable
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("POGetAllPODec", connection)
          cmd.CommandType = CommandType.StoredProcedure

          Dim ds As New DataSet()
          Using da As New SqlDataAdapter(cmd)
            da.Fill(ds)
          End Using

          ' Only the first result set is kept; any further tables from the procedure are dropped.
          Dim dt As DataTable = ds.Tables(0)
          dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}

          Return dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllPODec", ex)
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Loads one document by DocID into this object. Errors are logged and rethrown, so the caller
  ''' can tell a failed load from a missing row. Overridable, so a derived record can read extra
  ''' columns after calling this one.
  ''' </summary>
  Public Overridable Sub Load(ByVal DocID As String)
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("POGetPODec", connection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@DocID", DocID)
          Using rdr As SqlDataReader = cmd.ExecuteReader()
            ' If no row matches DocID, every property keeps its previous value and no exception is
            ' raised, so a caller that needs to know must call Existe first.
            If (rdr.Read()) Then
              ' The key has no NULL check, so a NULL DocID throws before any other property
              ' changes, and the exception is logged and rethrown.
              Me.DocID = (rdr.GetString(rdr.GetOrdinal("DocID")))
              Me.DocCode = If(rdr.IsDBNull(rdr.GetOrdinal("DocCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocCode")))
              ' A NULL date becomes Date.Parse of "01/01/1900", where day and month are both 01,
              ' so cultures that read day first and month first give the same day as the
              ' constructor's default.
              Me.DocDate = If(rdr.IsDBNull(rdr.GetOrdinal("DocDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("DocDate")))
              Me.InvCode = If(rdr.IsDBNull(rdr.GetOrdinal("InvCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("InvCode")))
              Me.InvDate = If(rdr.IsDBNull(rdr.GetOrdinal("InvDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("InvDate")))
              Me.TaxCode = If(rdr.IsDBNull(rdr.GetOrdinal("TaxCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("TaxCode")))
              Me.TaxDate = If(rdr.IsDBNull(rdr.GetOrdinal("TaxDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("TaxDate")))
              Me.DocIDRef = If(rdr.IsDBNull(rdr.GetOrdinal("DocIDRef")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocIDRef")))
              Me.VendorID = If(rdr.IsDBNull(rdr.GetOrdinal("VendorID")), String.Empty, rdr.GetString(rdr.GetOrdinal("VendorID")))
              Me.ContactID = If(rdr.IsDBNull(rdr.GetOrdinal("ContactID")), String.Empty, rdr.GetString(rdr.GetOrdinal("ContactID")))
              Me.EmpID = If(rdr.IsDBNull(rdr.GetOrdinal("EmpID")), String.Empty, rdr.GetString(rdr.GetOrdinal("EmpID")))
              ' GetInt32 does not convert, so a CreditDay column of another SQL integer type
              ' throws into the catch below.
              Me.CreditDay = If(rdr.IsDBNull(rdr.GetOrdinal("CreditDay")), 0, rdr.GetInt32(rdr.GetOrdinal("CreditDay")))
              Me.DueDate = If(rdr.IsDBNull(rdr.GetOrdinal("DueDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("DueDate")))
              Me.ShipDate = If(rdr.IsDBNull(rdr.GetOrdinal("ShipDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ShipDate")))
              Me.ProductType = If(rdr.IsDBNull(rdr.GetOrdinal("ProductType")), String.Empty, rdr.GetString(rdr.GetOrdinal("ProductType")))
              Me.VatType = If(rdr.IsDBNull(rdr.GetOrdinal("VatType")), String.Empty, rdr.GetString(rdr.GetOrdinal("VatType")))
              Me.TransportID = If(rdr.IsDBNull(rdr.GetOrdinal("TransportID")), String.Empty, rdr.GetString(rdr.GetOrdinal("TransportID")))
              Me.DeptID = If(rdr.IsDBNull(rdr.GetOrdinal("DeptID")), String.Empty, rdr.GetString(rdr.GetOrdinal("DeptID")))
              Me.ProjectID = If(rdr.IsDBNull(rdr.GetOrdinal("ProjectID")), String.Empty, rdr.GetString(rdr.GetOrdinal("ProjectID")))
              Me.StockEffect = If(rdr.IsDBNull(rdr.GetOrdinal("StockEffect")), String.Empty, rdr.GetString(rdr.GetOrdinal("StockEffect")))
              ' NULL money columns become Decimal.Zero, the reverse of Insert and Update sending
              ' zero as NULL.
              Me.Amt = If(rdr.IsDBNull(rdr.GetOrdinal("Amt")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("Amt")))
              Me.DiscFormula = If(rdr.IsDBNull(rdr.GetOrdinal("DiscFormula")), String.Empty, rdr.GetString(rdr.GetOrdinal("DiscFormula")))
              Me.DiscAmt = If(rdr.IsDBNull(rdr.GetOrdinal("DiscAmt")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("DiscAmt")))
              Me.VatBase = If(rdr.IsDBNull(rdr.GetOrdinal("VatBase")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("VatBase")))
              Me.VatRate = If(rdr.IsDBNull(rdr.GetOrdinal("VatRate")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("VatRate")))
              Me.VatAmt = If(rdr.IsDBNull(rdr.GetOrdinal("VatAmt")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("VatAmt")))
              Me.GrandTotal = If(rdr.IsDBNull(rdr.GetOrdinal("GrandTotal")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("GrandTotal")))
              Me.OriginalValue = If(rdr.IsDBNull(rdr.GetOrdinal("OriginalValue")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("OriginalValue")))
              Me.CorrectValue = If(rdr.IsDBNull(rdr.GetOrdinal("CorrectValue")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("CorrectValue")))
              Me.AutoVat = If(rdr.IsDBNull(rdr.GetOrdinal("AutoVat")), String.Empty, rdr.GetString(rdr.GetOrdinal("AutoVat")))
              Me.IsCanceled = If(rdr.IsDBNull(rdr.GetOrdinal("IsCanceled")), String.Empty, rdr.GetString(rdr.GetOrdinal("IsCanceled")))
              Me.TotalTextThai = If(rdr.IsDBNull(rdr.GetOrdinal("TotalTextThai")), String.Empty, rdr.GetString(rdr.GetOrdinal("TotalTextThai")))
              Me.TotalTextEng = If(rdr.IsDBNull(rdr.GetOrdinal("TotalTextEng")), String.Empty, rdr.GetString(rdr.GetOrdinal("TotalTextEng")))
              Me.Remark = If(rdr.IsDBNull(rdr.GetOrdinal("Remark")), String.Empty, rdr.GetString(rdr.GetOrdinal("Remark")))
              Me.CreateBy = If(rdr.IsDBNull(rdr.GetOrdinal("CreateBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("CreateBy")))
              Me.CreateDate = If(rdr.IsDBNull(rdr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("CreateDate")))
              Me.ModifyBy = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModifyBy")))
              Me.ModifyDate = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ModifyDate")))

            End If
          End Using
        End Using
      End Using
    Catch ex As Exception
      log.Error("Load", ex)
      Throw
    End Try
  End Sub

#Region "Save, Insert and Commit"

  ''' <summary>
  ''' IsNew alone picks Insert or Update. A successful insert clears it, so the next Save
  ''' updates.
  ''' </summary>
  Public Function Save() As Boolean
    ' A failed insert leaves IsNew True, so a second Save tries the insert again rather than
    ' updating.
    If IsNew Then
      Dim inserted As Boolean = Insert()
      If inserted Then IsNew = False
      Return inserted
    Else
      Return Update()
    End If
  End Function

  ''' <summary>
  ''' Private, so only Save calls it and IsNew stays in step; any exception is logged and becomes
  ''' False.
  ''' </summary>
  Private Function Insert() As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("POAddPODec", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' Only the key goes in unchanged; every other field passes through SetNullValue.
          cmd.Parameters.AddWithValue("@DocID", _DocID)
          ' Text is tested with String.IsNullOrWhiteSpace, so "  " is sent as NULL and comes back
          ' from Load as String.Empty.
          cmd.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
          ' Dates are tested by DatabaseUtilities.DateIsNullOrEmpty: when it returns True the
          ' parameter is DBNull, otherwise the DateTime itself is sent.
          cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
          cmd.Parameters.AddWithValue("@InvCode", SetNullValue(String.IsNullOrWhiteSpace(_InvCode), _InvCode))
          cmd.Parameters.AddWithValue("@InvDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_InvDate), _InvDate))
          cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
          cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
          cmd.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
          cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
          cmd.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
          cmd.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
          ' A CreditDay of 0 is sent as NULL; 30 is sent as 30.
          cmd.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
          cmd.Parameters.AddWithValue("@DueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DueDate), _DueDate))
          cmd.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
          cmd.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
          cmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
          cmd.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
          cmd.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
          cmd.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
          cmd.Parameters.AddWithValue("@StockEffect", SetNullValue(String.IsNullOrWhiteSpace(_StockEffect), _StockEffect))
          ' Each Decimal equal to Decimal.Zero becomes NULL, so an Amt of 0.00 is stored the same
          ' way as a missing one.
          cmd.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = Decimal.Zero, _Amt))
          cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
          cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))
          cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))
          cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))
          cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))
          cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
          cmd.Parameters.AddWithValue("@OriginalValue", SetNullValue(_OriginalValue = Decimal.Zero, _OriginalValue))
          cmd.Parameters.AddWithValue("@CorrectValue", SetNullValue(_CorrectValue = Decimal.Zero, _CorrectValue))
          cmd.Parameters.AddWithValue("@AutoVat", SetNullValue(String.IsNullOrWhiteSpace(_AutoVat), _AutoVat))
          cmd.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
          cmd.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
          cmd.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
          cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
          ' Both timestamps are taken from the object as set; nothing here stamps the current
          ' time.
          cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
          cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
          cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
          cmd.ExecuteNonQuery()
        End Using
      End Using
      ' True only means no exception occurred; the row count from ExecuteNonQuery is ignored.
      Return True
    Catch ex As Exception
      log.Error("Insert", ex)
      Return False
    End Try
  End Function


  ''' <summary>
  ''' Public, so it can be called without Save, and it never changes IsNew. It sends the same
  ''' parameters as Insert, keyed by DocID, and returns True even if no row had that DocID, since
  ''' the affected-row count is discarded.
  ''' </summary>
  Public Function Update() As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("POUpdatePODec", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' DocID selects the row to update and is sent unchanged, so changing it on a loaded
          ' object points the update at a different row.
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
          cmd.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = Decimal.Zero, _Amt))
          cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))
          cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))
          cmd.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))
          cmd.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))
          cmd.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))
          cmd.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
          cmd.Parameters.AddWithValue("@OriginalValue", SetNullValue(_OriginalValue = Decimal.Zero, _OriginalValue))
          cmd.Parameters.AddWithValue("@CorrectValue", SetNullValue(_CorrectValue = Decimal.Zero, _CorrectValue))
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
      log.Error("Update", ex)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Errors are logged and rethrown, so the caller sees a failed delete.
  ''' </summary>
  Public Shared Sub Remove(ByVal DocID As String)
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("PODeletePODec", connection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@DocID", DocID)

          cmd.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      log.Error("Remove", ex)
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Both arguments are worked out by the caller before this runs; the If operator then returns
  ''' DBNull.Value when the test is True and the given value otherwise.
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    Return If([isNullValue], DBNull.Value, value)
  End Function

#End Region


#Region "Logging"
  ''' <summary>
  ''' Shared and Protected, so PODec's shared methods log through it too; as a shared field it is
  ''' initialized before first use, even though it is declared at the end of the class.
  ''' </summary>
  Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(PODecBase))
#End Region
End Class
