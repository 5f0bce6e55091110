' Holds one detail line record, keyed by DTID and grouped by DocID, in typed properties, and moves
' it to and from the database through stored procedures. Each call opens and disposes its own
' SqlConnection from DatabaseUtilities.ConnectionString, so no connection or transaction spans two
' calls. Load turns NULL columns into empty strings or zero, and Insert and Update turn blank
' strings and zero decimals back into NULL, so after a round trip NULL, blank and zero are one
' state. Save chooses Insert or Update from IsNew. Existe, Load and Remove log and rethrow errors,
' while GetAllPODecDT, Insert and Update log them and return Nothing or False.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports System.Data.SqlTypes

Public MustInherit Class PODecDTBase
	''' <summary>
	''' Shared by derived classes such as PODecDT, whose RemoveByDocID logs through it, so their
	''' messages also appear under the PODecDTBase logger name.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(PODecDTBase))

	''' <summary>
	''' Key used by Existe, Load and Remove. Insert and Update send it as it stands, so an empty
	''' DTID is written as an empty string, not NULL.
	''' </summary>
	Private _DTID As String
	Public Property DTID() As String
		Get
			Return _DTID
		End Get
		Set(ByVal Value As String)
			_DTID = Value
		End Set
	End Property


	''' <summary>
	''' Grouping key; PODecDT.RemoveByDocID deletes every line that shares it.
	''' </summary>
	Private _DocID As String
	Public Property DocID() As String
		Get
			Return _DocID
		End Get
		Set(ByVal Value As String)
			_DocID = Value
		End Set
	End Property


	Private _ProductID As String
	Public Property ProductID() As String
		Get
			Return _ProductID
		End Get
		Set(ByVal Value As String)
			_ProductID = Value
		End Set
	End Property


	Private _ProductName As String
	Public Property ProductName() As String
		Get
			Return _ProductName
		End Get
		Set(ByVal Value As String)
			_ProductName = Value
		End Set
	End Property


	Private _UnitID As String
	Public Property UnitID() As String
		Get
			Return _UnitID
		End Get
		Set(ByVal Value As String)
			_UnitID = Value
		End Set
	End Property


	Private _WHID As String
	Public Property WHID() As String
		Get
			Return _WHID
		End Get
		Set(ByVal Value As String)
			_WHID = Value
		End Set
	End Property


	Private _ShelfID As String
	Public Property ShelfID() As String
		Get
			Return _ShelfID
		End Get
		Set(ByVal Value As String)
			_ShelfID = Value
		End Set
	End Property


	''' <summary>
	''' These flags are kept as strings, not Booleans. Load reads them with GetString, which throws
	''' unless the column holds character data.
	''' </summary>
	Private _IsCalStock As String
	Public Property IsCalStock() As String
		Get
			Return _IsCalStock
		End Get
		Set(ByVal Value As String)
			_IsCalStock = Value
		End Set
	End Property


	Private _IsCalVat As String
	Public Property IsCalVat() As String
		Get
			Return _IsCalVat
		End Get
		Set(ByVal Value As String)
			_IsCalVat = Value
		End Set
	End Property


	Private _IsSerialNo As String
	Public Property IsSerialNo() As String
		Get
			Return _IsSerialNo
		End Get
		Set(ByVal Value As String)
			_IsSerialNo = Value
		End Set
	End Property


	''' <summary>
	''' A value of 0D is written as NULL, and a NULL column loads back as 0D, so zero and "not set"
	''' cannot be told apart.
	''' </summary>
	Private _AmtQty As Decimal
	Public Property AmtQty() As Decimal
		Get
			Return _AmtQty
		End Get
		Set(ByVal Value As Decimal)
			_AmtQty = Value
		End Set
	End Property

	Private _AmtPrice As Decimal
	Public Property AmtPrice() As Decimal
		Get
			Return _AmtPrice
		End Get
		Set(ByVal Value As Decimal)
			_AmtPrice = Value
		End Set
	End Property

	Private _DiscAmt As Decimal
	Public Property DiscAmt() As Decimal
		Get
			Return _DiscAmt
		End Get
		Set(ByVal Value As Decimal)
			_DiscAmt = Value
		End Set
	End Property

	Private _DiscFormula As String
	Public Property DiscFormula() As String
		Get
			Return _DiscFormula
		End Get
		Set(ByVal Value As String)
			_DiscFormula = Value
		End Set
	End Property

	''' <summary>
	''' Stored as set. Nothing in this class derives it from AmtQty, AmtPrice or DiscAmt, so the
	''' caller must keep it consistent with them.
	''' </summary>
	Private _AmtTotal As Decimal
	Public Property AmtTotal() As Decimal
		Get
			Return _AmtTotal
		End Get
		Set(ByVal Value As Decimal)
			_AmtTotal = Value
		End Set
	End Property

	''' <summary>
	''' Unlike the decimal fields, ListNo is always sent as its value, including 0, never as NULL.
	''' Load reads it with GetInt16, so the column must be a 16-bit integer.
	''' </summary>
	Private _ListNo As Short
	Public Property ListNo() As Short
		Get
			Return _ListNo
		End Get
		Set(ByVal Value As Short)
			_ListNo = Value
		End Set
	End Property


	''' <summary>
	''' Load never sets this flag, and Save clears it after a successful Insert. Otherwise the
	''' caller owns it, and it alone decides whether Save inserts or updates.
	''' </summary>
	Private _IsNew As Boolean
	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(ByVal Value As Boolean)
			_IsNew = Value
		End Set
	End Property

	''' <summary>
	''' Strings start as empty rather than Nothing, so Insert and Update send any field the caller
	''' never set as NULL. IsNew starts False, so Save on a fresh instance calls Update unless the
	''' caller first sets IsNew to True.
	''' </summary>
	Public Sub New()
		_DTID = String.Empty
		_DocID = String.Empty
		_ProductID = String.Empty
		_ProductName = String.Empty
		_UnitID = String.Empty
		_WHID = String.Empty
		_ShelfID = String.Empty
		_IsCalStock = String.Empty
		_IsCalVat = String.Empty
		_IsSerialNo = String.Empty
		_AmtQty = 0D
		_AmtPrice = 0D
		_DiscAmt = 0D
		_DiscFormula = String.Empty
		_AmtTotal = 0D
		_ListNo = 0
		_IsNew = False
       End Sub

       ''' <summary>
       ''' True only when the procedure returns a count above zero. A Nothing result converts to 0
       ''' and gives False. A connection or SQL error is logged and rethrown, so False always
       ''' means "absent".
       ''' </summary>
       Public Overloads Shared Function Existe(ByVal DTID As String) As Boolean
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POExistsPODecDT", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       cmdMan.Parameters.AddWithValue("@DTID", DTID)
                       ' If the procedure returns a DBNull scalar, Convert.ToInt32 throws, and
                       ' that is logged and rethrown like any other error.
                       Dim i As Int32 = Convert.ToInt32(cmdMan.ExecuteScalar())
					Return (i > 0)
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

	''' <summary>
	''' Returns the first result set with DTID as its primary key, so callers can use Rows.Find. A
	''' failure, including duplicate or NULL DTID values that block the key, is logged and gives
	''' Nothing instead of an exception, so callers must check for Nothing.
	''' </summary>
	Public Shared Function GetAllPODecDT() As DataTable
		Try
			Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conMan.Open()
				Using cmdMan As New SqlCommand("POGetAllPODecDT", conMan)
					cmdMan.CommandType = CommandType.StoredProcedure
                       Dim dataTable As DataTable
                       Dim ds As DataSet = New DataSet()
                       Using sqlDat As SqlDataAdapter = New SqlDataAdapter(cmdMan)
                           sqlDat.Fill(ds)
                       End Using

                       ' Only the first result set is kept. If the procedure returns none,
                       ' Tables(0) throws and the method returns Nothing.
                       dataTable = ds.Tables(0)
                       dataTable.PrimaryKey = New DataColumn() {dataTable.Columns("DTID")}
                       Return dataTable
                   End Using
               End Using
           Catch ex As Exception
               log.Error("GetAllPODecDT", ex)
               Return Nothing
           End Try
       End Function

       ''' <summary>
       ''' Every property is left unchanged when no row matches; the caller cannot tell this case
       ''' from a successful load. A failed read is logged and rethrown.
       ''' </summary>
       Public Overridable Overloads Sub Load(ByVal DTID As String)
		Try
			Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conMan.Open()
				Using cmdMan As New SqlCommand("POGetPODecDT", conMan)
					cmdMan.CommandType = CommandType.StoredProcedure
					cmdMan.Parameters.AddWithValue("@DTID", DTID)
                       ' Only the first row is read. Any further rows for the same DTID are
                       ' ignored.
                       Using dr As SqlDataReader = cmdMan.ExecuteReader()
                           If dr.Read() Then
                               ' Unlike the columns below, DTID is read with no NULL check. A
                               ' NULL here throws, stops the load part way, and is logged and rethrown.
                               Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                               ' Each column falls back to String.Empty or 0D on NULL, which
                               ' mirrors how Insert and Update write blanks and zeros as NULL.
                               Me.DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                               Me.ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                               Me.ProductName = If(dr.IsDBNull(dr.GetOrdinal("ProductName")), String.Empty, dr.GetString(dr.GetOrdinal("ProductName")))
                               Me.UnitID = If(dr.IsDBNull(dr.GetOrdinal("UnitID")), String.Empty, dr.GetString(dr.GetOrdinal("UnitID")))
                               Me.WHID = If(dr.IsDBNull(dr.GetOrdinal("WHID")), String.Empty, dr.GetString(dr.GetOrdinal("WHID")))
                               Me.ShelfID = If(dr.IsDBNull(dr.GetOrdinal("ShelfID")), String.Empty, dr.GetString(dr.GetOrdinal("ShelfID")))
                               Me.IsCalStock = If(dr.IsDBNull(dr.GetOrdinal("IsCalStock")), String.Empty, dr.GetString(dr.GetOrdinal("IsCalStock")))
                               Me.IsCalVat = If(dr.IsDBNull(dr.GetOrdinal("IsCalVat")), String.Empty, dr.GetString(dr.GetOrdinal("IsCalVat")))
                               Me.IsSerialNo = If(dr.IsDBNull(dr.GetOrdinal("IsSerialNo")), String.Empty, dr.GetString(dr.GetOrdinal("IsSerialNo")))
                               Me.AmtQty = If(dr.IsDBNull(dr.GetOrdinal("AmtQty")), 0D, dr.GetDecimal(dr.GetOrdinal("AmtQty")))
                               Me.AmtPrice = If(dr.IsDBNull(dr.GetOrdinal("AmtPrice")), 0D, dr.GetDecimal(dr.GetOrdinal("AmtPrice")))
                               Me.DiscAmt = If(dr.IsDBNull(dr.GetOrdinal("DiscAmt")), 0D, dr.GetDecimal(dr.GetOrdinal("DiscAmt")))
                               Me.DiscFormula = If(dr.IsDBNull(dr.GetOrdinal("DiscFormula")), String.Empty, dr.GetString(dr.GetOrdinal("DiscFormula")))
                               Me.AmtTotal = If(dr.IsDBNull(dr.GetOrdinal("AmtTotal")), 0D, dr.GetDecimal(dr.GetOrdinal("AmtTotal")))
                               ' CShort(0) keeps both branches of If typed as Short, so the result
                               ' assigns to ListNo without a narrowing conversion.
                               Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), CShort(0), dr.GetInt16(dr.GetOrdinal("ListNo")))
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
       ''' Example: a caller sets IsNew True and calls Save. Insert succeeds and IsNew becomes
       ''' False, so the next Save updates the row. If Insert fails, IsNew stays True and a retry
       ''' inserts again. The result of Update is returned as it is.
       ''' </summary>
       Public Overloads Function Save() As Boolean
           If _IsNew Then
               Dim inserted As Boolean = Insert()
               If inserted Then _IsNew = False
               Return inserted
           Else
               Return Update()
           End If
       End Function

       ''' <summary>
       ''' Reached only through Save. Any error, such as a duplicate DTID, is logged and turned into
       ''' False, so no exception reaches the caller.
       ''' </summary>
       Private Overloads Function Insert() As Boolean
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POAddPODecDT", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       cmdMan.Parameters.AddWithValue("@DTID", Me._DTID)
                       ' Blank or whitespace-only strings become DBNull. For example, a
                       ' ProductName of "  " is stored as NULL, not as spaces.
                       cmdMan.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                       cmdMan.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                       cmdMan.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                       cmdMan.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                       cmdMan.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                       cmdMan.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                       cmdMan.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                       cmdMan.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                       cmdMan.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                       ' A zero decimal becomes DBNull. For example, AmtQty 0D sends NULL, while
                       ' 2.5D sends 2.5.
                       cmdMan.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = 0D, Me._AmtQty))
                       cmdMan.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = 0D, Me._AmtPrice))
                       cmdMan.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = 0D, Me._DiscAmt))
                       cmdMan.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                       cmdMan.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = 0D, Me._AmtTotal))
                       cmdMan.Parameters.AddWithValue("@ListNo", Me._ListNo)
                       cmdMan.ExecuteNonQuery()
                   End Using
               End Using
               Return True
           Catch ex As Exception
               log.Error("Insert", ex)
               Return False
           End Try
       End Function

       ''' <summary>
       ''' Public, so it can be called directly, bypassing IsNew. Its parameter list and NULL rules
       ''' match Insert, and the two must be changed together.
       ''' </summary>
       Public Function Update() As Boolean
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POUpdatePODecDT", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       cmdMan.Parameters.AddWithValue("@DTID", Me._DTID)
                       cmdMan.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                       cmdMan.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                       cmdMan.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                       cmdMan.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                       cmdMan.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                       cmdMan.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                       cmdMan.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                       cmdMan.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                       cmdMan.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                       cmdMan.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = 0D, Me._AmtQty))
                       cmdMan.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = 0D, Me._AmtPrice))
                       cmdMan.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = 0D, Me._DiscAmt))
                       cmdMan.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                       cmdMan.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = 0D, Me._AmtTotal))
                       cmdMan.Parameters.AddWithValue("@ListNo", Me._ListNo)
                       cmdMan.ExecuteNonQuery()
                   End Using
               End Using
               ' True means only that no exception occurred. The affected-row count from
               ' ExecuteNonQuery is ignored, so updating a DTID that matches no row still returns
               ' True.
               Return True
           Catch ex As Exception
               log.Error("Update", ex)
               Return False
           End Try
       End Function

       ''' <summary>
       ''' Deletes by DTID. Errors are logged and rethrown, and a missing row is not reported.
       ''' </summary>
       Public Overloads Shared Sub Remove(
		ByVal DTID As String)
		Try
			Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conMan.Open()
				Using cmdMan As New SqlCommand("PODeletePODecDT", conMan)
					cmdMan.CommandType = CommandType.StoredProcedure
					cmdMan.Parameters.AddWithValue("@DTID", DTID)
					cmdMan.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' The caller computes the "treat as NULL" test, blank string or zero, and passes it as
	''' isNullValue. The value goes through as Object, so AddWithValue infers the SQL type from its
	''' runtime type.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		If isNullValue Then
			Return DBNull.Value
		End If
		Return value
	End Function


End Class
