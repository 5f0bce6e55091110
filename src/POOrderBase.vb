' Maps one purchase-order header between an object and a set of stored procedures. Load copies a
' row from POGetPOOrder into the properties, turning database NULLs into placeholder defaults.
' Save sends the properties to POAddPOOrder or POUpdatePOOrder depending on IsNew. Insert and
' Update pass every field through SetNullValue, which turns blank strings, zero numbers and dates
' that DatabaseUtilities.DateIsNullOrEmpty reports as empty back into NULL. Existe, GetAllPOOrder
' and Remove are shared and need only a DocID. IsNew is the only state that steers behaviour, and
' nothing here reads it from the database.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base class for a purchase-order header record. It can't be created directly. Every database call
''' opens its own connection, catches and logs all exceptions, and reports failure through its
''' return value, except Existe, Load and Remove, which rethrow them.
''' </summary>
Public MustInherit Class POOrderBase

	''' <summary>
	''' Shared by every instance and subclass. GetType(POOrderBase) is fixed, so entries from
	''' derived classes are still logged under this base class's name.
	''' </summary>
	Protected Shared ReadOnly log As ILog = log4net.LogManager.GetLogger(GetType(POOrderBase))

#Region " Properties " 
	Private _DocID As [String]

  Private _DocCode As [String]

  Private _DocDate As [DateTime]

  Private _DocIDRef As [String]

  Private _VendorID As [String]

  Private _ContactID As [String]

  Private _ReqID As [String]

  Private _VendorQuote As [String]

  ''' <summary>
  ''' On save, a value of 0 is sent as NULL. Load reads NULL back as 0, so a zero survives a
  ''' save-and-load round trip.
  ''' </summary>
  Private _CreditDay As Int32

  Private _DueDate As [DateTime]

  Private _ShipDate As [DateTime]

  Private _ReqInTime As Int32

  Private _ReqInDate As [DateTime]

  Private _ProductType As [String]

  Private _VatType As [String]

  Private _TransportID As [String]

  Private _DeptID As [String]

  Private _ProjectID As [String]

  ''' <summary>
  ''' Amt, DiscAmt, VatBase, VatRate, VatAmt and GrandTotal are stored independently; no member here
  ''' derives one from another, so the caller must keep them consistent.
  ''' </summary>
  Private _Amt As [Decimal]

  Private _DiscFormula As [String]

  Private _DiscAmt As [Decimal]

  Private _VatBase As [Decimal]

  Private _VatRate As [Decimal]

  Private _VatAmt As [Decimal]

  Private _GrandTotal As [Decimal]

  ''' <summary>
  ''' The constructor sets this to "N". Load, however, maps a NULL column to an empty string, and
  ''' Save sends an empty string as NULL.
  ''' </summary>
  Private _IsCanceled As [String]

  Private _IsClear As [String]

  Private _RemarkClear As [String]

  Private _TotalTextThai As [String]

  Private _TotalTextEng As [String]

  Private _Remark As [String]

  Private _CreateBy As [String]

  Private _CreateDate As [DateTime]

  Private _ModifyBy As [String]

  Private _ModifyDate As [DateTime]

	''' <summary>
	''' Not a column: Load never sets it, and only Save reads it.
	''' </summary>
	Private _IsNew As Boolean

	Public Property DocID As [String]
		Get
			Return _DocID
		End Get
		Set
			_DocID = Value
		End Set
	End Property

	Public Property DocCode As [String]
		Get
			Return _DocCode
		End Get
		Set
			_DocCode = Value
		End Set
	End Property

	Public Property DocDate As [DateTime]
		Get
			Return _DocDate
		End Get
		Set
			_DocDate = Value
		End Set
	End Property

	Public Property DocIDRef As [String]
		Get
			Return _DocIDRef
		End Get
		Set
			_DocIDRef = Value
		End Set
	End Property

	Public Property VendorID As [String]
		Get
			Return _VendorID
		End Get
		Set
			_VendorID = Value
		End Set
	End Property

	Public Property ContactID As [String]
		Get
			Return _ContactID
		End Get
		Set
			_ContactID = Value
		End Set
	End Property

	Public Property ReqID As [String]
		Get
			Return _ReqID
		End Get
		Set
			_ReqID = Value
		End Set
	End Property

	Public Property VendorQuote As [String]
		Get
			Return _VendorQuote
		End Get
		Set
			_VendorQuote = Value
		End Set
	End Property

	Public Property CreditDay As Int32
		Get
			Return _CreditDay
		End Get
		Set
			_CreditDay = Value
		End Set
	End Property

	Public Property DueDate As [DateTime]
		Get
			Return _DueDate
		End Get
		Set
			_DueDate = Value
		End Set
	End Property

	Public Property ShipDate As [DateTime]
		Get
			Return _ShipDate
		End Get
		Set
			_ShipDate = Value
		End Set
	End Property

	Public Property ReqInTime As Int32
		Get
			Return _ReqInTime
		End Get
		Set
			_ReqInTime = Value
		End Set
	End Property

	Public Property ReqInDate As [DateTime]
		Get
			Return _ReqInDate
		End Get
		Set
			_ReqInDate = Value
		End Set
	End Property

	Public Property ProductType As [String]
		Get
			Return _ProductType
		End Get
		Set
			_ProductType = Value
		End Set
	End Property

	Public Property VatType As [String]
		Get
			Return _VatType
		End Get
		Set
			_VatType = Value
		End Set
	End Property

	Public Property TransportID As [String]
		Get
			Return _TransportID
		End Get
		Set
			_TransportID = Value
		End Set
	End Property

	Public Property DeptID As [String]
		Get
			Return _DeptID
		End Get
		Set
			_DeptID = Value
		End Set
	End Property

	Public Property ProjectID As [String]
		Get
			Return _ProjectID
		End Get
		Set
			_ProjectID = Value
		End Set
	End Property

	Public Property Amt As [Decimal]
		Get
			Return _Amt
		End Get
		Set
			_Amt = Value
		End Set
	End Property

	Public Property DiscFormula As [String]
		Get
			Return _DiscFormula
		End Get
		Set
			_DiscFormula = Value
		End Set
	End Property

	Public Property DiscAmt As [Decimal]
		Get
			Return _DiscAmt
		End Get
		Set
			_DiscAmt = Value
		End Set
	End Property

	Public Property VatBase As [Decimal]
		Get
			Return _VatBase
		End Get
		Set
			_VatBase = Value
		End Set
	End Property

	Public Property VatRate As [Decimal]
		Get
			Return _VatRate
		End Get
		Set
			_VatRate = Value
		End Set
	End Property

	Public Property VatAmt As [Decimal]
		Get
			Return _VatAmt
		End Get
		Set
			_VatAmt = Value
		End Set
	End Property

	Public Property GrandTotal As [Decimal]
		Get
			Return _GrandTotal
		End Get
		Set
			_GrandTotal = Value
		End Set
	End Property

	Public Property IsCanceled As [String]
		Get
			Return _IsCanceled
		End Get
		Set
			_IsCanceled = Value
		End Set
	End Property

	Public Property IsClear As [String]
		Get
			Return _IsClear
		End Get
		Set
			_IsClear = Value
		End Set
	End Property

	Public Property RemarkClear As [String]
		Get
			Return _RemarkClear
		End Get
		Set
			_RemarkClear = Value
		End Set
	End Property

	Public Property TotalTextThai As [String]
		Get
			Return _TotalTextThai
		End Get
		Set
			_TotalTextThai = Value
		End Set
	End Property

	Public Property TotalTextEng As [String]
		Get
			Return _TotalTextEng
		End Get
		Set
			_TotalTextEng = Value
		End Set
	End Property

	Public Property Remark As [String]
		Get
			Return _Remark
		End Get
		Set
			_Remark = Value
		End Set
	End Property

	Public Property CreateBy As [String]
		Get
			Return _CreateBy
		End Get
		Set
			_CreateBy = Value
		End Set
	End Property

	Public Property CreateDate As [DateTime]
		Get
			Return _CreateDate
		End Get
		Set
			_CreateDate = Value
		End Set
	End Property

	Public Property ModifyBy As [String]
		Get
			Return _ModifyBy
		End Get
		Set
			_ModifyBy = Value
		End Set
	End Property

	Public Property ModifyDate As [DateTime]
		Get
			Return _ModifyDate
		End Get
		Set
			_ModifyDate = Value
		End Set
	End Property

	Public Property IsNew As Boolean
		Get
			Return _IsNew
		End Get
		Set
			_IsNew = Value
		End Set
	End Property
#End Region

#Region " Constructors "
	''' <summary>
	''' Sets every property to the same placeholder that Load uses for a NULL column: empty string,
	''' zero, or 1900-01-01. A fresh object and one loaded from an all-NULL row therefore look
	''' alike, apart from IsCanceled and IsClear.
	''' </summary>
	Public Sub New()
		 DocID = String.Empty
    DocCode = String.Empty
    ' Same date that Load produces with Date.Parse("01/01/1900").
    DocDate = new Date(1900, 1, 1)
    DocIDRef = String.Empty
    VendorID = String.Empty
    ContactID = String.Empty
    ReqID = String.Empty
    VendorQuote = String.Empty
    CreditDay = 0
    DueDate = new Date(1900, 1, 1)
    ShipDate = new Date(1900, 1, 1)
    ReqInTime = 0
    ReqInDate = new Date(1900, 1, 1)
    ProductType = String.Empty
    VatType = String.Empty
    TransportID = String.Empty
    DeptID = String.Empty
    ProjectID = String.Empty
    Amt = Decimal.Zero
    DiscFormula = String.Empty
    DiscAmt = Decimal.Zero
    VatBase = Decimal.Zero
    VatRate = Decimal.Zero
    VatAmt = Decimal.Zero
    GrandTotal = Decimal.Zero
    ' "N" is not blank, so Insert sends it as "N" rather than NULL.
    IsCanceled = "N"
    IsClear = "N"
    RemarkClear = String.Empty
    TotalTextThai = String.Empty
    TotalTextEng = String.Empty
    Remark = String.Empty
    CreateBy = String.Empty
    CreateDate = new Date(1900, 1, 1)
    ModifyBy = String.Empty
    ModifyDate = new Date(1900, 1, 1)
    ' A new instance defaults to IsNew = False, so Save runs Update unless the caller first sets
    ' IsNew to True.
    IsNew = False

	End Sub
#End Region

#Region " Methods "
 

'	<summary>
	' 	Check if exists in database
	' 	</summary>
Public Shared Function Existe(ByVal DocID As [String]) As Boolean
		' Returns True only when the procedure's scalar is greater than zero. A missing order
		' returns False, and a failed query is logged and rethrown.
		Try
				' Each call opens and disposes its own connection, so the shared methods can be
				' called with no instance and no prior setup.
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()
						Using command As New SqlCommand("POExistsPOOrder" , connection)
								command.CommandType = Data.CommandType.StoredProcedure
        
								command.Parameters.AddWithValue("@DocID", DocID)

								' If the procedure returns no rows, ExecuteScalar yields Nothing,
								' which Convert.ToInt32 turns into 0, giving False. A scalar of 1
								' gives True, and 0 gives False.
								Return Convert.ToInt32(command.ExecuteScalar()) > 0 					
						End Using
				End Using
		Catch ex As Exception
				log.Error("Existe", ex)
				Throw
		End Try
	End Function 

'	<summary>
	' 	Return a datatable with all the records
	' 	</summary>
Public Shared Function GetAllPOOrder() As DataTable
		' Unlike Existe, this method swallows the exception after logging it, so a failure reaches
		' the caller only as a Nothing result.
		Try
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()

						Using command As New SqlCommand("POGetAllPOOrder" , connection)
								command.CommandType = Data.CommandType.StoredProcedure						

						 
										' The adapter fills a DataSet rather than a lone table,
										' and only its first result set is used. Any further
										' result sets the procedure returns are ignored.
										Dim dataSet As New DataSet()
										Using dataAdapter As New SqlDataAdapter(command)
												dataAdapter.Fill(dataSet)
										End Using

										' If the procedure returns no result set, Tables(0)
										' throws. The Catch then logs the error and the method
										' returns Nothing.
										Dim table As DataTable = dataSet.Tables(0)
										' Keying on DocID lets callers use Rows.Find(docID). If
										' two rows share a DocID, setting the key throws and the
										' method returns Nothing instead of a table.
										table.PrimaryKey = New DataColumn(){ table.Columns("DocID") }

										' A query that returns zero rows still gives an empty
										' table here, which is distinct from the Nothing returned
										' after a failure.
										return table
							
						End Using
				End Using
		Catch ex As Exception
				log.Error("GetAllPOOrder", ex)
		End Try

		' Reached only when the Try block threw, so callers must check for Nothing before using
		' the table.
		return Nothing
	End Function

'	<summary>
	' 	Loads the record into this instance
	' 	</summary>
Public Overridable Sub Load(ByVal DocID As [String])
			' Overridable, so a subclass can extend loading, for example by calling this base
			' method and then reading more data.
			Try
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()
						Using command As New SqlCommand("POGetPOOrder", connection)
								command.CommandType = Data.CommandType.StoredProcedure

								command.Parameters.AddWithValue("@DocID", DocID)

								Using reader As SqlDataReader = command.ExecuteReader()
										' Only the first row is read. If no row comes back, no
										' property is changed and no error is raised, so the
										' instance keeps whatever it held before. IsNew is never
										' touched here.
										If reader.Read() Then
												' Me is required because the DocID parameter hides
												' the property. This column has no NULL check, so a
												' NULL DocID makes GetString throw, and the error is
												' logged and rethrown.
												Me.DocID = reader.GetString(reader.GetOrdinal("DocID"))
                    ' Properties are assigned one at a time, so if a later column is missing or
                    ' has an unexpected type, the earlier properties have already been overwritten
                    ' when the exception is rethrown.
                    DocCode = If( reader.IsDBNull(reader.GetOrdinal("DocCode")) , String.Empty, reader.GetString(reader.GetOrdinal("DocCode")) )
                    ' Day and month are both 1, so "01/01/1900" parses to 1 January 1900 whether
                    ' the current culture reads day first or month first.
                    DocDate = If( reader.IsDBNull(reader.GetOrdinal("DocDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("DocDate")) )
                    DocIDRef = If( reader.IsDBNull(reader.GetOrdinal("DocIDRef")) , String.Empty, reader.GetString(reader.GetOrdinal("DocIDRef")) )
                    VendorID = If( reader.IsDBNull(reader.GetOrdinal("VendorID")) , String.Empty, reader.GetString(reader.GetOrdinal("VendorID")) )
                    ContactID = If( reader.IsDBNull(reader.GetOrdinal("ContactID")) , String.Empty, reader.GetString(reader.GetOrdinal("ContactID")) )
                    ReqID = If( reader.IsDBNull(reader.GetOrdinal("ReqID")) , String.Empty, reader.GetString(reader.GetOrdinal("ReqID")) )
                    VendorQuote = If( reader.IsDBNull(reader.GetOrdinal("VendorQuote")) , String.Empty, reader.GetString(reader.GetOrdinal("VendorQuote")) )
                    ' The Int32 and Decimal columns map NULL to zero, which is the value Insert
                    ' and Update turn back into NULL.
                    CreditDay = If( reader.IsDBNull(reader.GetOrdinal("CreditDay")) , 0, reader.GetInt32(reader.GetOrdinal("CreditDay")) )
                    DueDate = If( reader.IsDBNull(reader.GetOrdinal("DueDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("DueDate")) )
                    ShipDate = If( reader.IsDBNull(reader.GetOrdinal("ShipDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ShipDate")) )
                    ReqInTime = If( reader.IsDBNull(reader.GetOrdinal("ReqInTime")) , 0, reader.GetInt32(reader.GetOrdinal("ReqInTime")) )
                    ReqInDate = If( reader.IsDBNull(reader.GetOrdinal("ReqInDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ReqInDate")) )
                    ProductType = If( reader.IsDBNull(reader.GetOrdinal("ProductType")) , String.Empty, reader.GetString(reader.GetOrdinal("ProductType")) )
                    VatType = If( reader.IsDBNull(reader.GetOrdinal("VatType")) , String.Empty, reader.GetString(reader.GetOrdinal("VatType")) )
                    TransportID = If( reader.IsDBNull(reader.GetOrdinal("TransportID")) , String.Empty, reader.GetString(reader.GetOrdinal("TransportID")) )
                    DeptID = If( reader.IsDBNull(reader.GetOrdinal("DeptID")) , String.Empty, reader.GetString(reader.GetOrdinal("DeptID")) )
                    ProjectID = If( reader.IsDBNull(reader.GetOrdinal("ProjectID")) , String.Empty, reader.GetString(reader.GetOrdinal("ProjectID")) )
                    Amt = If( reader.IsDBNull(reader.GetOrdinal("Amt")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("Amt")) )
                    DiscFormula = If( reader.IsDBNull(reader.GetOrdinal("DiscFormula")) , String.Empty, reader.GetString(reader.GetOrdinal("DiscFormula")) )
                    DiscAmt = If( reader.IsDBNull(reader.GetOrdinal("DiscAmt")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("DiscAmt")) )
                    VatBase = If( reader.IsDBNull(reader.GetOrdinal("VatBase")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("VatBase")) )
                    VatRate = If( reader.IsDBNull(reader.GetOrdinal("VatRate")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("VatRate")) )
                    VatAmt = If( reader.IsDBNull(reader.GetOrdinal("VatAmt")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("VatAmt")) )
                    GrandTotal = If( reader.IsDBNull(reader.GetOrdinal("GrandTotal")) , Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("GrandTotal")) )
                    ' A NULL IsCanceled or IsClear becomes an empty string, not the "N" that the
                    ' constructor uses.
                    IsCanceled = If( reader.IsDBNull(reader.GetOrdinal("IsCanceled")) , String.Empty, reader.GetString(reader.GetOrdinal("IsCanceled")) )
                    IsClear = If( reader.IsDBNull(reader.GetOrdinal("IsClear")) , String.Empty, reader.GetString(reader.GetOrdinal("IsClear")) )
                    RemarkClear = If( reader.IsDBNull(reader.GetOrdinal("RemarkClear")) , String.Empty, reader.GetString(reader.GetOrdinal("RemarkClear")) )
                    TotalTextThai = If( reader.IsDBNull(reader.GetOrdinal("TotalTextThai")) , String.Empty, reader.GetString(reader.GetOrdinal("TotalTextThai")) )
                    TotalTextEng = If( reader.IsDBNull(reader.GetOrdinal("TotalTextEng")) , String.Empty, reader.GetString(reader.GetOrdinal("TotalTextEng")) )
                    Remark = If( reader.IsDBNull(reader.GetOrdinal("Remark")) , String.Empty, reader.GetString(reader.GetOrdinal("Remark")) )
                    CreateBy = If( reader.IsDBNull(reader.GetOrdinal("CreateBy")) , String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")) )
                    ' CreateDate and ModifyDate come back exactly as stored. The audit fields are
                    ' only ever set by the caller or by Load.
                    CreateDate = If( reader.IsDBNull(reader.GetOrdinal("CreateDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")) )
                    ModifyBy = If( reader.IsDBNull(reader.GetOrdinal("ModifyBy")) , String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")) )
                    ModifyDate = If( reader.IsDBNull(reader.GetOrdinal("ModifyDate")) , Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")) )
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
	''' IsNew alone chooses between Insert and Update. A successful Insert clears IsNew, so calling
	''' Save again after an insert runs Update.
	''' </summary>
	Public Function Save() as Boolean
		If IsNew Then
				Dim inserted As Boolean = Insert()
				' If the insert fails, IsNew stays True, so calling Save again retries the insert
				' rather than running an update.
				If inserted Then IsNew = False
				Return inserted
		Else
				' Update's result is returned unchanged, and IsNew is not modified on this path.
				Return Update()
		End If		
	End Function 

 
	''' <summary>
	''' Inserts a record into the database. 
	''' </summary>
	Private Function Insert() as Boolean
		Try
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()
						Using command As New SqlCommand("POAddPOOrder", connection)
								command.CommandType = Data.CommandType.StoredProcedure

                ' DocID is the only value passed through without SetNullValue, so a blank DocID is
                ' sent as it is rather than as NULL.
                command.Parameters.AddWithValue("@DocID", _DocID)
                ' IsNullOrWhiteSpace also catches whitespace-only text. For example, a DocCode of
                ' "  " is sent as DBNull.Value, while "PO1" is sent as "PO1".
                command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                command.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                command.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                command.Parameters.AddWithValue("@ReqID", SetNullValue(String.IsNullOrWhiteSpace(_ReqID), _ReqID))
                command.Parameters.AddWithValue("@VendorQuote", SetNullValue(String.IsNullOrWhiteSpace(_VendorQuote), _VendorQuote))
                ' Both integer fields use a test for zero as their NULL test. For example,
                ' CreditDay = 30 is sent as 30, and CreditDay = 0 is sent as NULL.
                command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                ' Whether a date counts as empty is decided entirely by
                ' DatabaseUtilities.DateIsNullOrEmpty. A date it accepts is sent as it is.
                command.Parameters.AddWithValue("@DueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DueDate), _DueDate))
                command.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                command.Parameters.AddWithValue("@ReqInTime", SetNullValue(_ReqInTime = 0, _ReqInTime))
                command.Parameters.AddWithValue("@ReqInDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ReqInDate), _ReqInDate))
                command.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                command.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                command.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))

                ' Every money field follows the same rule. For example, Amt = 0 and GrandTotal =
                ' 107 send NULL and 107, and Load later reads the NULL back as Decimal.Zero.
                command.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = Decimal.Zero, _Amt))

                command.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))

                command.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))

                command.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))

                command.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))

                command.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))

                command.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
                ' With the constructor default, "N" is sent. After Load has read a NULL, the empty
                ' string is sent as NULL.
                command.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                command.Parameters.AddWithValue("@IsClear", SetNullValue(String.IsNullOrWhiteSpace(_IsClear), _IsClear))
                command.Parameters.AddWithValue("@RemarkClear", SetNullValue(String.IsNullOrWhiteSpace(_RemarkClear), _RemarkClear))
                command.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                command.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                ' The audit fields are sent from whatever the instance holds. This class never
                ' stamps CreateDate, ModifyDate or the user fields itself.
                command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

								' The affected-row count is discarded, so a True result means only
								' that no exception was raised.
								command.ExecuteNonQuery()
						End Using
				End Using
				Return True
		Catch ex As Exception
				log.Error("Insert", ex)
				' The exception is logged and swallowed, and Save sees it only as False.
				Return False
		End Try
	End Function

	' <summary>
	' Updates a record in the database. 
	' </summary>
	Public Function Update() As Boolean
		' Public, so it can be called directly without going through Save. It ignores IsNew and
		' leaves it unchanged.
		Try
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()
						Using command As New SqlCommand("POUpdatePOOrder", connection)
								command.CommandType = Data.CommandType.StoredProcedure

                ' DocID selects the row to change. The parameter list matches Insert's one for
                ' one, so a new column must be added to both methods.
                command.Parameters.AddWithValue("@DocID", _DocID)
                command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                command.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
                command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                command.Parameters.AddWithValue("@ContactID", SetNullValue(String.IsNullOrWhiteSpace(_ContactID), _ContactID))
                command.Parameters.AddWithValue("@ReqID", SetNullValue(String.IsNullOrWhiteSpace(_ReqID), _ReqID))
                command.Parameters.AddWithValue("@VendorQuote", SetNullValue(String.IsNullOrWhiteSpace(_VendorQuote), _VendorQuote))
                command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
                command.Parameters.AddWithValue("@DueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DueDate), _DueDate))
                command.Parameters.AddWithValue("@ShipDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ShipDate), _ShipDate))
                command.Parameters.AddWithValue("@ReqInTime", SetNullValue(_ReqInTime = 0, _ReqInTime))
                command.Parameters.AddWithValue("@ReqInDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ReqInDate), _ReqInDate))
                command.Parameters.AddWithValue("@ProductType", SetNullValue(String.IsNullOrWhiteSpace(_ProductType), _ProductType))
                command.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(_VatType), _VatType))
                command.Parameters.AddWithValue("@TransportID", SetNullValue(String.IsNullOrWhiteSpace(_TransportID), _TransportID))
                command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))

                command.Parameters.AddWithValue("@Amt", SetNullValue(_Amt = Decimal.Zero, _Amt))

                command.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(_DiscFormula), _DiscFormula))

                command.Parameters.AddWithValue("@DiscAmt", SetNullValue(_DiscAmt = Decimal.Zero, _DiscAmt))

                command.Parameters.AddWithValue("@VatBase", SetNullValue(_VatBase = Decimal.Zero, _VatBase))

                command.Parameters.AddWithValue("@VatRate", SetNullValue(_VatRate = Decimal.Zero, _VatRate))

                command.Parameters.AddWithValue("@VatAmt", SetNullValue(_VatAmt = Decimal.Zero, _VatAmt))

                command.Parameters.AddWithValue("@GrandTotal", SetNullValue(_GrandTotal = Decimal.Zero, _GrandTotal))
                command.Parameters.AddWithValue("@IsCanceled", SetNullValue(String.IsNullOrWhiteSpace(_IsCanceled), _IsCanceled))
                command.Parameters.AddWithValue("@IsClear", SetNullValue(String.IsNullOrWhiteSpace(_IsClear), _IsClear))
                command.Parameters.AddWithValue("@RemarkClear", SetNullValue(String.IsNullOrWhiteSpace(_RemarkClear), _RemarkClear))
                command.Parameters.AddWithValue("@TotalTextThai", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextThai), _TotalTextThai))
                command.Parameters.AddWithValue("@TotalTextEng", SetNullValue(String.IsNullOrWhiteSpace(_TotalTextEng), _TotalTextEng))
                command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                ' CreateBy and CreateDate are sent on update as well, so an instance whose values
                ' were never loaded sends its placeholders, which become NULL or whatever value
                ' the instance holds.
                command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

								' As in Insert, the row count is ignored. Updating a DocID with no
								' matching row still returns True unless the procedure itself
								' raises an error.
								command.ExecuteNonQuery()
						End Using
				End Using
				Return True
		Catch ex As Exception
				log.Error("Update", ex)
				Return False
		End Try
	End Function
 
	'	<summary>
	'Deletes a record from the database by its primary key.
	'	</summary>
Public Shared Sub Remove(ByVal DocID As [String])
	' Nothing is returned; a failed delete is logged and rethrown.
	Try  
				' Works from the key alone, so no instance needs to be loaded first, and an
				' instance holding this DocID is left unchanged.
				Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
						connection.Open()
						Using command As New SqlCommand("PODeletePOOrder" , connection)
								command.CommandType = Data.CommandType.StoredProcedure
        
								command.Parameters.AddWithValue("@DocID", DocID)

								' No affected-row check: deleting a DocID that does not exist
								' finishes silently unless the procedure raises an error.
								command.ExecuteNonQuery()
						End Using
				End Using
		Catch ex As Exception
				log.Error("Remove", ex)
				Throw
		End Try
	End Sub
''' <summary>
''' Called by Insert and Update. The caller evaluates both arguments before the call, so the value
''' is always computed even when it is then replaced. For example, SetNullValue(True, 5) returns
''' DBNull.Value, and SetNullValue(False, 5) returns 5. Returning Object lets AddWithValue infer the
''' parameter type from whichever value comes back.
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
