' Maps one customer row to an object and moves it to and from SQL Server through stored
' procedures, and each call opens and closes its own connection from
' DatabaseUtilities.ConnectionString. The shared methods Existe, GetAllCMCustomer and Remove work
' from a customer ID alone or from no input. Load fills the instance fields from one row, and Save
' writes them back through Insert or Update, choosing by IsNew. Reading and writing share one
' rule: on Load, NULL columns become empty strings, zeros or 1 January 1900, and on Insert and
' Update, blank strings and zero numbers are sent back as NULL. The class is MustInherit, so
' instances come from a derived type.
Imports Microsoft.Data.SqlClient

''' <summary>
''' The CMCustomerBase class holds a customer record and its data access methods.
''' </summary>
Public MustInherit Class CMCustomerBase

	''' <summary>
	''' One logger named after the base class is shared by all derived classes, so their entries
	''' appear under this name. Every data method below logs its exception here; Existe, Load and
	''' Remove then rethrow it, and the others swallow it.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMCustomerBase))

#Region "Member Property"

	''' <summary>
	''' CustID is the key passed to Existe, Load and Remove, and GetAllCMCustomer makes it the
	''' primary key of the table it returns. Insert and Update send it as it is, without the NULL
	''' mapping the other fields get, so an empty CustID goes to the database as an empty string.
	''' </summary>
	Private _CustID As String
	Public Property CustID As String
		Get
			Return _CustID
		End Get
		Set
			_CustID = Value
		End Set
	End Property

	Private _CustCode As String
	Public Property CustCode As String
		Get
			Return _CustCode
		End Get
		Set
			_CustCode = Value
		End Set
	End Property

	Private _CustType As String
	Public Property CustType As String
		Get
			Return _CustType
		End Get
		Set
			_CustType = Value
		End Set
	End Property

	Private _CustName As String
	Public Property CustName As String
		Get
			Return _CustName
		End Get
		Set
			_CustName = Value
		End Set
	End Property

	Private _CustNameEng As String
	Public Property CustNameEng As String
		Get
			Return _CustNameEng
		End Get
		Set
			_CustNameEng = Value
		End Set
	End Property

	Private _CustShortName As String
	Public Property CustShortName As String
		Get
			Return _CustShortName
		End Get
		Set
			_CustShortName = Value
		End Set
	End Property

	Private _CustAddr1 As String
	Public Property CustAddr1 As String
		Get
			Return _CustAddr1
		End Get
		Set
			_CustAddr1 = Value
		End Set
	End Property

	Private _CustAddr2 As String
	Public Property CustAddr2 As String
		Get
			Return _CustAddr2
		End Get
		Set
			_CustAddr2 = Value
		End Set
	End Property

	Private _CustAddr3 As String
	Public Property CustAddr3 As String
		Get
			Return _CustAddr3
		End Get
		Set
			_CustAddr3 = Value
		End Set
	End Property

	Private _CustAddr4 As String
	Public Property CustAddr4 As String
		Get
			Return _CustAddr4
		End Get
		Set
			_CustAddr4 = Value
		End Set
	End Property

	Private _CustTel As String
	Public Property CustTel As String
		Get
			Return _CustTel
		End Get
		Set
			_CustTel = Value
		End Set
	End Property

	Private _CustFax As String
	Public Property CustFax As String
		Get
			Return _CustFax
		End Get
		Set
			_CustFax = Value
		End Set
	End Property

	Private _CustWebSite As String
	Public Property CustWebSite As String
		Get
			Return _CustWebSite
		End Get
		Set
			_CustWebSite = Value
		End Set
	End Property

	Private _CustEmail As String
	Public Property CustEmail As String
		Get
			Return _CustEmail
		End Get
		Set
			_CustEmail = Value
		End Set
	End Property

	Private _CustTaxID As String
	Public Property CustTaxID As String
		Get
			Return _CustTaxID
		End Get
		Set
			_CustTaxID = Value
		End Set
	End Property

	Private _CustCardID As String
	Public Property CustCardID As String
		Get
			Return _CustCardID
		End Get
		Set
			_CustCardID = Value
		End Set
	End Property

	Private _ZoneID As String
	Public Property ZoneID As String
		Get
			Return _ZoneID
		End Get
		Set
			_ZoneID = Value
		End Set
	End Property

	Private _TypeID As String
	Public Property TypeID As String
		Get
			Return _TypeID
		End Get
		Set
			_TypeID = Value
		End Set
	End Property

	''' <summary>
	''' Zero and NULL are not told apart here. Insert and Update send 0 as NULL, and Load turns NULL
	''' back into 0, so an amount of exactly zero is stored as NULL.
	''' </summary>
	Private _CreditAmt As Decimal
	Public Property CreditAmt As Decimal
		Get
			Return _CreditAmt
		End Get
		Set
			_CreditAmt = Value
		End Set
	End Property

	''' <summary>
	''' This field follows the same zero-as-NULL rule as CreditAmt. For example, 30 is sent as 30,
	''' but 0 is sent as DBNull and comes back from Load as 0.
	''' </summary>
	Private _CreditDay As Integer
	Public Property CreditDay As Integer
		Get
			Return _CreditDay
		End Get
		Set
			_CreditDay = Value
		End Set
	End Property

	''' <summary>
	''' Like CreditDay, a level of 0 is stored as NULL, so 0 cannot be kept as a distinct value.
	''' </summary>
	Private _PriceLevel As Integer
	Public Property PriceLevel As Integer
		Get
			Return _PriceLevel
		End Get
		Set
			_PriceLevel = Value
		End Set
	End Property

	Private _DiscountEnd As String
	Public Property DiscountEnd As String
		Get
			Return _DiscountEnd
		End Get
		Set
			_DiscountEnd = Value
		End Set
	End Property

	Private _Establishment As String
	Public Property Establishment As String
		Get
			Return _Establishment
		End Get
		Set
			_Establishment = Value
		End Set
	End Property

	Private _BranchNo As String
	Public Property BranchNo As String
		Get
			Return _BranchNo
		End Get
		Set
			_BranchNo = Value
		End Set
	End Property

	Private _Remark As String
	Public Property Remark As String
		Get
			Return _Remark
		End Get
		Set
			_Remark = Value
		End Set
	End Property

	Private _CreateBy As String
	Public Property CreateBy As String
		Get
			Return _CreateBy
		End Get
		Set
			_CreateBy = Value
		End Set
	End Property

	''' <summary>
	''' 1 January 1900 is the "no date" value. The constructor sets it, and Load sets it for a NULL
	''' column. Whether Insert and Update send it as NULL depends on
	''' DatabaseUtilities.DateIsNullOrEmpty.
	''' </summary>
	Private _CreateDate As DateTime
	Public Property CreateDate As DateTime
		Get
			Return _CreateDate
		End Get
		Set
			_CreateDate = Value
		End Set
	End Property

	Private _ModifyBy As String
	Public Property ModifyBy As String
		Get
			Return _ModifyBy
		End Get
		Set
			_ModifyBy = Value
		End Set
	End Property

	''' <summary>
	''' This field uses the same 1 January 1900 default and the same date test as CreateDate.
	''' </summary>
	Private _ModifyDate As DateTime
	Public Property ModifyDate As DateTime
		Get
			Return _ModifyDate
		End Get
		Set
			_ModifyDate = Value
		End Set
	End Property

#End Region

	''' <summary>
	''' Save relies on this flag to choose between insert and update. It starts False and Save only
	''' clears it after a successful insert, so callers must set it to True before saving a record
	''' that is not yet in the database.
	''' </summary>
	Private _IsNew As Boolean
	Public Property IsNew As Boolean
		Get
			Return _IsNew
		End Get
		Set(value As Boolean)
			_IsNew = value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the CMCustomerBase class. Can be called from
	''' inherited classes.
	''' </summary>
	Public Sub New()
		' Strings start as empty rather than Nothing, so the fields match what Load produces for
		' NULL columns. On Insert, String.IsNullOrWhiteSpace is True for each of them, which sends
		' NULL.
		CustID = String.Empty
		CustCode = String.Empty
		CustType = String.Empty
		CustName = String.Empty
		CustNameEng = String.Empty
		CustShortName = String.Empty
		CustAddr1 = String.Empty
		CustAddr2 = String.Empty
		CustAddr3 = String.Empty
		CustAddr4 = String.Empty
		CustTel = String.Empty
		CustFax = String.Empty
		CustWebSite = String.Empty
		CustEmail = String.Empty
		CustTaxID = String.Empty
		CustCardID = String.Empty
		ZoneID = String.Empty
		TypeID = String.Empty
		CreditAmt = Decimal.Zero
		' Nothing assigned to an Integer is 0, which is the value Insert and Update map to NULL.
		' PriceLevel on the next line works the same way.
		CreditDay = Nothing
		PriceLevel = Nothing
		DiscountEnd = String.Empty
		Establishment = String.Empty
		BranchNo = String.Empty
		Remark = String.Empty
		CreateBy = String.Empty
		' This date matches the one Load uses for a NULL CreateDate or ModifyDate, so a new object
		' and a loaded row with NULL dates look the same.
		CreateDate = New DateTime(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New DateTime(1900, 1, 1)
		' Because of this default, a freshly constructed object saves through Update, not Insert,
		' unless the caller sets IsNew.
		IsNew = False
	End Sub


	''' <summary>
	''' Checks LorbeDorDB database to determine if given CMCustomer exists.
	''' </summary>
	''' <param name="CustID"></param>
	''' <returns>If CMCustomer exists, return true; otherwise, return false.</returns>
	Public Shared Function Existe(CustID As String) As Boolean
		' Errors are logged and rethrown, so a failed query is not reported as a missing customer.
		Try
			' Returning from inside the Using blocks still disposes the command and the connection
			' before the Boolean reaches the caller.
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMExistsCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@CustID", CustID)
					' ExecuteScalar gives the first column of the first row. No rows gives
					' Nothing, which Convert.ToInt32 turns into 0 and so False. A count of 2 gives
					' True. A DBNull result cannot be converted, and the catch below rethrows that
					' error.
					Dim result As Integer = Convert.ToInt32(cmd.ExecuteScalar())
					Return (result > 0)
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

	''' <summary>
	''' Retrieves all CMCustomer
	''' </summary>
	''' <returns></returns>
	Public Shared Function GetAllCMCustomer() As DataTable
		Try
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMGetAllCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure
					' The adapter fills the DataSet over the connection already opened above. Only
					' the first result set is used afterwards.
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					' If the procedure returns no result set, Tables(0) throws, and the method
					' returns Nothing through the catch.
					Dim dt As DataTable = ds.Tables(0)
					' The key lets callers look rows up with Rows.Find by customer ID. If CustID
					' holds duplicate or NULL values, setting the key throws, and the caller gets
					' Nothing instead of a table.
					dt.PrimaryKey = New DataColumn() {dt.Columns("CustID")}
					Return dt

				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMCustomer", ex)
			' A successful call returns a table even when it has no rows, so Nothing means only
			' that an error was logged. Callers must check for it before use.
			Return Nothing
		End Try
	End Function


	''' <summary>
	''' Loads a CMCustomer from the LorbeDorDB database
	''' </summary>
	''' <param name="CustID"></param>
	Public Overridable Sub Load(CustID As String)
		' Failures are logged and rethrown. When no row matches, the fields keep their previous
		' values, so the caller cannot tell a miss from a successful load. IsNew is
		' not changed here.
		Try
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMGetCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@CustID", CustID)
					' Only the first row is read. Any further rows from the procedure are ignored.
					Using reader As SqlDataReader = cmd.ExecuteReader()
						If reader.Read Then
							' CustID is the one column read without an IsDBNull check, so the row
							' must carry a non-NULL CustID. A NULL here throws, and the catch logs
							' and rethrows it.
							_CustID = reader.GetString(reader.GetOrdinal("CustID"))
							' Each column is found by name through GetOrdinal. If a column is
							' missing or has an unexpected type, the read throws partway through
							' the row. The fields assigned before that point keep their new
							' values, and the rest keep their old ones.
							_CustCode = If(reader.IsDBNull(reader.GetOrdinal("CustCode")), String.Empty, reader.GetString(reader.GetOrdinal("CustCode")))
							_CustType = If(reader.IsDBNull(reader.GetOrdinal("CustType")), String.Empty, reader.GetString(reader.GetOrdinal("CustType")))
							_CustName = If(reader.IsDBNull(reader.GetOrdinal("CustName")), String.Empty, reader.GetString(reader.GetOrdinal("CustName")))
							_CustNameEng = If(reader.IsDBNull(reader.GetOrdinal("CustNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("CustNameEng")))
							_CustShortName = If(reader.IsDBNull(reader.GetOrdinal("CustShortName")), String.Empty, reader.GetString(reader.GetOrdinal("CustShortName")))
							_CustAddr1 = If(reader.IsDBNull(reader.GetOrdinal("CustAddr1")), String.Empty, reader.GetString(reader.GetOrdinal("CustAddr1")))
							_CustAddr2 = If(reader.IsDBNull(reader.GetOrdinal("CustAddr2")), String.Empty, reader.GetString(reader.GetOrdinal("CustAddr2")))
							_CustAddr3 = If(reader.IsDBNull(reader.GetOrdinal("CustAddr3")), String.Empty, reader.GetString(reader.GetOrdinal("CustAddr3")))
							_CustAddr4 = If(reader.IsDBNull(reader.GetOrdinal("CustAddr4")), String.Empty, reader.GetString(reader.GetOrdinal("CustAddr4")))
							_CustTel = If(reader.IsDBNull(reader.GetOrdinal("CustTel")), String.Empty, reader.GetString(reader.GetOrdinal("CustTel")))
							_CustFax = If(reader.IsDBNull(reader.GetOrdinal("CustFax")), String.Empty, reader.GetString(reader.GetOrdinal("CustFax")))
							_CustWebSite = If(reader.IsDBNull(reader.GetOrdinal("CustWebSite")), String.Empty, reader.GetString(reader.GetOrdinal("CustWebSite")))
							_CustEmail = If(reader.IsDBNull(reader.GetOrdinal("CustEmail")), String.Empty, reader.GetString(reader.GetOrdinal("CustEmail")))
							_CustTaxID = If(reader.IsDBNull(reader.GetOrdinal("CustTaxID")), String.Empty, reader.GetString(reader.GetOrdinal("CustTaxID")))
							_CustCardID = If(reader.IsDBNull(reader.GetOrdinal("CustCardID")), String.Empty, reader.GetString(reader.GetOrdinal("CustCardID")))
							_ZoneID = If(reader.IsDBNull(reader.GetOrdinal("ZoneID")), String.Empty, reader.GetString(reader.GetOrdinal("ZoneID")))
							_TypeID = If(reader.IsDBNull(reader.GetOrdinal("TypeID")), String.Empty, reader.GetString(reader.GetOrdinal("TypeID")))
							' NULL numbers become Decimal.Zero or 0, the same values Insert and
							' Update turn back into NULL, so a load-then-save leaves those columns
							' NULL.
							_CreditAmt = If(reader.IsDBNull(reader.GetOrdinal("CreditAmt")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("CreditAmt")))
							_CreditDay = If(reader.IsDBNull(reader.GetOrdinal("CreditDay")), 0, reader.GetInt32(reader.GetOrdinal("CreditDay")))
							_PriceLevel = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel")), 0, reader.GetInt32(reader.GetOrdinal("PriceLevel")))
							_DiscountEnd = If(reader.IsDBNull(reader.GetOrdinal("DiscountEnd")), String.Empty, reader.GetString(reader.GetOrdinal("DiscountEnd")))
							_Establishment = If(reader.IsDBNull(reader.GetOrdinal("Establishment")), String.Empty, reader.GetString(reader.GetOrdinal("Establishment")))
							_BranchNo = If(reader.IsDBNull(reader.GetOrdinal("BranchNo")), String.Empty, reader.GetString(reader.GetOrdinal("BranchNo")))
							_Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
							_CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
							' The string has day 1 and month 1, so it reads the same whether the
							' current culture puts the month or the day first. The result equals
							' the constructor's New DateTime(1900, 1, 1).
							_CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
							_ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
							_ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))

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
	''' Chooses only by IsNew. The flag is cleared after a successful insert, so saving the same
	''' object again calls Update.
	''' </summary>
	Public Function Save() As Boolean
		If IsNew Then
			Dim inserted As Boolean = Insert()
			' IsNew is cleared only when the insert succeeds. After a failure it stays True, and
			' the next Save tries Insert again.
			If inserted Then IsNew = False
			Return inserted
		Else
			Return Update()
		End If
	End Function

	''' <summary>
	''' The method returns True whenever ExecuteNonQuery completes, and False after logging any
	''' exception. The caller learns nothing about the cause except through the log.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMAddCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure

					cmd.Parameters.AddWithValue("@CustID", _CustID)
					' SetNullValue receives the decision and the value separately. For example, a
					' CustCode of "   " is sent as DBNull, and after a later Load it reads back as
					' an empty string, not the spaces.
					cmd.Parameters.AddWithValue("@CustCode", SetNullValue(String.IsNullOrWhiteSpace(_CustCode), _CustCode))
					cmd.Parameters.AddWithValue("@CustType", SetNullValue(String.IsNullOrWhiteSpace(_CustType), _CustType))
					cmd.Parameters.AddWithValue("@CustName", SetNullValue(String.IsNullOrWhiteSpace(_CustName), _CustName))
					cmd.Parameters.AddWithValue("@CustNameEng", SetNullValue(String.IsNullOrWhiteSpace(_CustNameEng), _CustNameEng))
					cmd.Parameters.AddWithValue("@CustShortName", SetNullValue(String.IsNullOrWhiteSpace(_CustShortName), _CustShortName))
					cmd.Parameters.AddWithValue("@CustAddr1", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr1), _CustAddr1))
					cmd.Parameters.AddWithValue("@CustAddr2", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr2), _CustAddr2))
					cmd.Parameters.AddWithValue("@CustAddr3", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr3), _CustAddr3))
					cmd.Parameters.AddWithValue("@CustAddr4", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr4), _CustAddr4))
					cmd.Parameters.AddWithValue("@CustTel", SetNullValue(String.IsNullOrWhiteSpace(_CustTel), _CustTel))
					cmd.Parameters.AddWithValue("@CustFax", SetNullValue(String.IsNullOrWhiteSpace(_CustFax), _CustFax))
					cmd.Parameters.AddWithValue("@CustWebSite", SetNullValue(String.IsNullOrWhiteSpace(_CustWebSite), _CustWebSite))
					cmd.Parameters.AddWithValue("@CustEmail", SetNullValue(String.IsNullOrWhiteSpace(_CustEmail), _CustEmail))
					cmd.Parameters.AddWithValue("@CustTaxID", SetNullValue(String.IsNullOrWhiteSpace(_CustTaxID), _CustTaxID))
					cmd.Parameters.AddWithValue("@CustCardID", SetNullValue(String.IsNullOrWhiteSpace(_CustCardID), _CustCardID))
					cmd.Parameters.AddWithValue("@ZoneID", SetNullValue(String.IsNullOrWhiteSpace(_ZoneID), _ZoneID))
					cmd.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
					' Numeric fields are tested against zero rather than whitespace. For example,
					' CreditAmt 1500.00 is sent as 1500.00, and 0 is sent as DBNull.
					cmd.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = Decimal.Zero, _CreditAmt))
					cmd.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
					cmd.Parameters.AddWithValue("@PriceLevel", SetNullValue(_PriceLevel = 0, _PriceLevel))
					cmd.Parameters.AddWithValue("@DiscountEnd", SetNullValue(String.IsNullOrWhiteSpace(_DiscountEnd), _DiscountEnd))
					cmd.Parameters.AddWithValue("@Establishment", SetNullValue(String.IsNullOrWhiteSpace(_Establishment), _Establishment))
					cmd.Parameters.AddWithValue("@BranchNo", SetNullValue(String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
					cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					' The date is sent as NULL only when DatabaseUtilities.DateIsNullOrEmpty says
					' so. Otherwise the DateTime is passed as it is.
					cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					' The count of affected rows is not checked. Success here means only that the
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
	''' Update is public, so callers can call it directly and bypass Save. It never changes IsNew.
	''' Like Insert, it returns False after logging an exception instead of throwing.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMUpdateCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure

					cmd.Parameters.AddWithValue("@CustID", _CustID)
					cmd.Parameters.AddWithValue("@CustCode", SetNullValue(String.IsNullOrWhiteSpace(_CustCode), _CustCode))
					cmd.Parameters.AddWithValue("@CustType", SetNullValue(String.IsNullOrWhiteSpace(_CustType), _CustType))
					cmd.Parameters.AddWithValue("@CustName", SetNullValue(String.IsNullOrWhiteSpace(_CustName), _CustName))
					cmd.Parameters.AddWithValue("@CustNameEng", SetNullValue(String.IsNullOrWhiteSpace(_CustNameEng), _CustNameEng))
					cmd.Parameters.AddWithValue("@CustShortName", SetNullValue(String.IsNullOrWhiteSpace(_CustShortName), _CustShortName))
					cmd.Parameters.AddWithValue("@CustAddr1", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr1), _CustAddr1))
					cmd.Parameters.AddWithValue("@CustAddr2", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr2), _CustAddr2))
					cmd.Parameters.AddWithValue("@CustAddr3", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr3), _CustAddr3))
					cmd.Parameters.AddWithValue("@CustAddr4", SetNullValue(String.IsNullOrWhiteSpace(_CustAddr4), _CustAddr4))
					cmd.Parameters.AddWithValue("@CustTel", SetNullValue(String.IsNullOrWhiteSpace(_CustTel), _CustTel))
					cmd.Parameters.AddWithValue("@CustFax", SetNullValue(String.IsNullOrWhiteSpace(_CustFax), _CustFax))
					cmd.Parameters.AddWithValue("@CustWebSite", SetNullValue(String.IsNullOrWhiteSpace(_CustWebSite), _CustWebSite))
					cmd.Parameters.AddWithValue("@CustEmail", SetNullValue(String.IsNullOrWhiteSpace(_CustEmail), _CustEmail))
					cmd.Parameters.AddWithValue("@CustTaxID", SetNullValue(String.IsNullOrWhiteSpace(_CustTaxID), _CustTaxID))
					cmd.Parameters.AddWithValue("@CustCardID", SetNullValue(String.IsNullOrWhiteSpace(_CustCardID), _CustCardID))
					cmd.Parameters.AddWithValue("@ZoneID", SetNullValue(String.IsNullOrWhiteSpace(_ZoneID), _ZoneID))
					cmd.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
					' The parameter mapping repeats Insert's field by field, so a column added to
					' one method must be added to the other with the same NULL rule.
					cmd.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = Decimal.Zero, _CreditAmt))
					cmd.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
					cmd.Parameters.AddWithValue("@PriceLevel", SetNullValue(_PriceLevel = 0, _PriceLevel))
					cmd.Parameters.AddWithValue("@DiscountEnd", SetNullValue(String.IsNullOrWhiteSpace(_DiscountEnd), _DiscountEnd))
					cmd.Parameters.AddWithValue("@Establishment", SetNullValue(String.IsNullOrWhiteSpace(_Establishment), _Establishment))
					cmd.Parameters.AddWithValue("@BranchNo", SetNullValue(String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
					cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					' The row count is ignored, so Update returns True even when no row has the
					' given CustID.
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
	''' Deletes a CMCustomer object from the database
	''' </summary>
	''' <param name="CustID"></param>
	Public Shared Sub Remove(CustID As String)
		' Errors are logged and rethrown. Nothing is returned, so callers cannot tell whether a
		' row was deleted.
		Try
			Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
				con.Open()
				Using cmd As New SqlCommand("CMDeleteCMCustomer", con)
					cmd.CommandType = CommandType.StoredProcedure

					' The method is Shared and works from the ID alone, so no loaded instance is
					' touched and none is marked new afterwards.
					cmd.Parameters.AddWithValue("@CustID", CustID)

					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' The method is used only by Insert and Update. The caller computes the emptiness test, so
	''' each field type keeps its own rule: whitespace for strings, zero for numbers, and
	''' DatabaseUtilities.DateIsNullOrEmpty for dates. When the test is False, the value is returned
	''' boxed as Object, unchanged.
	''' </summary>
	Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
		If (isNullValue) Then
			Return DBNull.Value
		Else
			Return value
		End If
	End Function

End Class
