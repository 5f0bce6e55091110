' Maps one product barcode row to an object and moves it to and from SQL Server through stored
' procedures, opening a new connection for each call. The shared members work from a BCID alone
' and need no loaded instance. An instance is filled by Load and written back by Save, which uses
' the IsNew flag to choose between Insert and Update and clears it after a successful insert.
' Except for BCID and ListNo, empty or whitespace strings and zero numbers are sent to the
' database as NULL, and NULLs come back as empty strings and zeros, so the two directions mirror
' each other.
Imports log4net
Imports Microsoft.Data.SqlClient

Public MustInherit Class CMProductBarcodeBase
	''' <summary>
	''' Shared by every instance and all shared methods. Each method logs under its own name and
	''' then either rethrows or returns a failure value.
	''' </summary>
	Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMProductBarcodeBase))

	''' <summary>
	''' This is the row key. Insert and Update send it as is, without the empty-to-NULL mapping the
	''' other strings get.
	''' </summary>
	Public Property BCID As String = String.Empty
	Public Property ProductID As String = String.Empty
	Public Property BarCode As String = String.Empty
	Public Property UnitID As String = String.Empty
	''' <summary>
	''' Zero means unset. Load turns a NULL into 0, and Insert and Update send 0 as NULL, so a real
	''' ratio of 0 cannot be stored. The same holds for BeginRange, EndRange and all ten price
	''' levels.
	''' </summary>
	Public Property UnitRatio As Decimal = 0
	Public Property Buy As String = String.Empty
	Public Property Sell As String = String.Empty
	Public Property Discount As String = String.Empty
	Public Property InputPrice As String = String.Empty
	Public Property CollectPoint As String = String.Empty
	Public Property BeginRange As Decimal = 0
	Public Property EndRange As Decimal = 0
	Public Property PriceLevel1 As Decimal = 0
	Public Property PriceLevel2 As Decimal = 0
	Public Property PriceLevel3 As Decimal = 0
	Public Property PriceLevel4 As Decimal = 0
	Public Property PriceLevel5 As Decimal = 0
	Public Property PriceLevel6 As Decimal = 0
	Public Property PriceLevel7 As Decimal = 0
	Public Property PriceLevel8 As Decimal = 0
	Public Property PriceLevel9 As Decimal = 0
	Public Property PriceLevel10 As Decimal = 0
	''' <summary>
	''' Unlike the decimals, ListNo is sent as is. A NULL loaded as 0 is therefore written back as
	''' 0, not NULL.
	''' </summary>
	Public Property ListNo As Integer = 0

	''' <summary>
	''' Only Save reads this flag, and it starts False. A caller building a new row must set it to
	''' True before Save, or the row goes to Update instead of Insert. Load does not change it.
	''' </summary>
	Public Property IsNew As Boolean = False

	Public Shared Function Existe(BCID As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMExistsCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					comm.Parameters.AddWithValue("@BCID", BCID)
					' With no row, ExecuteScalar gives Nothing, which Convert.ToInt32 turns into
					' 0, so the result is False. A count of 1 gives True.
					Return Convert.ToInt32(comm.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			' A database error is rethrown, so False means only "not found".
			Throw
		End Try
	End Function

	Public Shared Function GetAllCMProductBarcode() As DataTable
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMGetAllCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(comm)
						da.Fill(ds)
					End Using
					Dim dt As DataTable = ds.Tables(0)
					' Making BCID the primary key lets callers look rows up with Rows.Find by
					' BCID. Duplicate BCIDs in the result would make this assignment throw, and
					' the method would then return Nothing.
					dt.PrimaryKey = New DataColumn() {dt.Columns("BCID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMProductBarcode", ex)
			' Unlike Existe and Load, a failure here is logged and swallowed, so callers must
			' check for Nothing.
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Errors are logged and rethrown, so the caller can tell a failed load from a
	''' successful one.
	''' </summary>
	Public Overridable Sub Load(BCID As String)
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMGetCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					comm.Parameters.AddWithValue("@BCID", BCID)
					Using dr As SqlDataReader = comm.ExecuteReader()
						' With no matching row, nothing is assigned and no error is raised, so the
						' object keeps its earlier values. Callers cannot tell a missing row from
						' a found one by the outcome of Load alone.
						If dr.Read() Then
							' BCID is read without a null check. A NULL BCID throws, the
							' exception is logged and rethrown, and the fields assigned before
							' it keep their new values.
							Me.BCID = dr.GetString(dr.GetOrdinal("BCID"))
							ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
							BarCode = If(dr.IsDBNull(dr.GetOrdinal("BarCode")), String.Empty, dr.GetString(dr.GetOrdinal("BarCode")))
							UnitID = If(dr.IsDBNull(dr.GetOrdinal("UnitID")), String.Empty, dr.GetString(dr.GetOrdinal("UnitID")))
							' Nothing for a Decimal is 0, which matches the zero that Insert and
							' Update turn back into NULL.
							UnitRatio = If(dr.IsDBNull(dr.GetOrdinal("UnitRatio")), Nothing, dr.GetDecimal(dr.GetOrdinal("UnitRatio")))
							Buy = If(dr.IsDBNull(dr.GetOrdinal("Buy")), String.Empty, dr.GetString(dr.GetOrdinal("Buy")))
							Sell = If(dr.IsDBNull(dr.GetOrdinal("Sell")), String.Empty, dr.GetString(dr.GetOrdinal("Sell")))
							Discount = If(dr.IsDBNull(dr.GetOrdinal("Discount")), String.Empty, dr.GetString(dr.GetOrdinal("Discount")))
							InputPrice = If(dr.IsDBNull(dr.GetOrdinal("InputPrice")), String.Empty, dr.GetString(dr.GetOrdinal("InputPrice")))
							CollectPoint = If(dr.IsDBNull(dr.GetOrdinal("CollectPoint")), String.Empty, dr.GetString(dr.GetOrdinal("CollectPoint")))
							BeginRange = If(dr.IsDBNull(dr.GetOrdinal("BeginRange")), Nothing, dr.GetDecimal(dr.GetOrdinal("BeginRange")))
							EndRange = If(dr.IsDBNull(dr.GetOrdinal("EndRange")), Nothing, dr.GetDecimal(dr.GetOrdinal("EndRange")))
							PriceLevel1 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel1")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel1")))
							PriceLevel2 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel2")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel2")))
							PriceLevel3 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel3")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel3")))
							PriceLevel4 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel4")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel4")))
							PriceLevel5 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel5")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel5")))
							PriceLevel6 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel6")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel6")))
							PriceLevel7 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel7")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel7")))
							PriceLevel8 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel8")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel8")))
							PriceLevel9 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel9")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel9")))
							PriceLevel10 = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel10")), Nothing, dr.GetDecimal(dr.GetOrdinal("PriceLevel10")))
							' GetOrdinal throws if any of these columns is missing from the
							' procedure's result, and that fails the whole load.
							ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), Nothing, dr.GetInt32(dr.GetOrdinal("ListNo")))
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
	''' Routes by IsNew. IsNew is cleared only after a successful Insert, so a failed insert can be
	''' retried by calling Save again, while a successful one makes later calls update.
	''' </summary>
	Public Function Save() As Boolean
		If Me.IsNew Then
			Dim inserted As Boolean = Insert()
			If inserted Then Me.IsNew = False
			Return inserted
		Else
			Return Update()
		End If
	End Function

	''' <summary>
	''' Parameters are read from the properties' backing fields, one per column, and their names
	''' must match the stored procedure's. Errors are logged and turned into False rather than
	''' rethrown.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMAddCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					comm.Parameters.AddWithValue("@BCID", _BCID)
					' Whitespace-only strings count as empty here, so "  " is stored as NULL and
					' loads back as an empty string.
					comm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
					comm.Parameters.AddWithValue("@BarCode", SetNullValue(String.IsNullOrWhiteSpace(_BarCode), _BarCode))
					comm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
					comm.Parameters.AddWithValue("@UnitRatio", SetNullValue(_UnitRatio = 0, _UnitRatio))
					comm.Parameters.AddWithValue("@Buy", SetNullValue(String.IsNullOrWhiteSpace(_Buy), _Buy))
					comm.Parameters.AddWithValue("@Sell", SetNullValue(String.IsNullOrWhiteSpace(_Sell), _Sell))
					comm.Parameters.AddWithValue("@Discount", SetNullValue(String.IsNullOrWhiteSpace(_Discount), _Discount))
					comm.Parameters.AddWithValue("@InputPrice", SetNullValue(String.IsNullOrWhiteSpace(_InputPrice), _InputPrice))
					comm.Parameters.AddWithValue("@CollectPoint", SetNullValue(String.IsNullOrWhiteSpace(_CollectPoint), _CollectPoint))
					comm.Parameters.AddWithValue("@BeginRange", SetNullValue(_BeginRange = 0, _BeginRange))
					comm.Parameters.AddWithValue("@EndRange", SetNullValue(_EndRange = 0, _EndRange))
					comm.Parameters.AddWithValue("@PriceLevel1", SetNullValue(_PriceLevel1 = 0, _PriceLevel1))
					comm.Parameters.AddWithValue("@PriceLevel2", SetNullValue(_PriceLevel2 = 0, _PriceLevel2))
					comm.Parameters.AddWithValue("@PriceLevel3", SetNullValue(_PriceLevel3 = 0, _PriceLevel3))
					comm.Parameters.AddWithValue("@PriceLevel4", SetNullValue(_PriceLevel4 = 0, _PriceLevel4))
					comm.Parameters.AddWithValue("@PriceLevel5", SetNullValue(_PriceLevel5 = 0, _PriceLevel5))
					comm.Parameters.AddWithValue("@PriceLevel6", SetNullValue(_PriceLevel6 = 0, _PriceLevel6))
					comm.Parameters.AddWithValue("@PriceLevel7", SetNullValue(_PriceLevel7 = 0, _PriceLevel7))
					comm.Parameters.AddWithValue("@PriceLevel8", SetNullValue(_PriceLevel8 = 0, _PriceLevel8))
					comm.Parameters.AddWithValue("@PriceLevel9", SetNullValue(_PriceLevel9 = 0, _PriceLevel9))
					comm.Parameters.AddWithValue("@PriceLevel10", SetNullValue(_PriceLevel10 = 0, _PriceLevel10))
					comm.Parameters.AddWithValue("@ListNo", _ListNo)

					comm.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Being public, it can be called without Save and without regard to IsNew. It builds the same
	''' parameter list as Insert, so a column added to one must also be added to the other. A BCID
	''' that matches no row still returns True as long as no exception is raised.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMUpdateCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					comm.Parameters.AddWithValue("@BCID", _BCID)
					comm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
					comm.Parameters.AddWithValue("@BarCode", SetNullValue(String.IsNullOrWhiteSpace(_BarCode), _BarCode))
					comm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
					comm.Parameters.AddWithValue("@UnitRatio", SetNullValue(_UnitRatio = 0, _UnitRatio))
					comm.Parameters.AddWithValue("@Buy", SetNullValue(String.IsNullOrWhiteSpace(_Buy), _Buy))
					comm.Parameters.AddWithValue("@Sell", SetNullValue(String.IsNullOrWhiteSpace(_Sell), _Sell))
					comm.Parameters.AddWithValue("@Discount", SetNullValue(String.IsNullOrWhiteSpace(_Discount), _Discount))
					comm.Parameters.AddWithValue("@InputPrice", SetNullValue(String.IsNullOrWhiteSpace(_InputPrice), _InputPrice))
					comm.Parameters.AddWithValue("@CollectPoint", SetNullValue(String.IsNullOrWhiteSpace(_CollectPoint), _CollectPoint))
					comm.Parameters.AddWithValue("@BeginRange", SetNullValue(_BeginRange = 0, _BeginRange))
					comm.Parameters.AddWithValue("@EndRange", SetNullValue(_EndRange = 0, _EndRange))
					comm.Parameters.AddWithValue("@PriceLevel1", SetNullValue(_PriceLevel1 = 0, _PriceLevel1))
					comm.Parameters.AddWithValue("@PriceLevel2", SetNullValue(_PriceLevel2 = 0, _PriceLevel2))
					comm.Parameters.AddWithValue("@PriceLevel3", SetNullValue(_PriceLevel3 = 0, _PriceLevel3))
					comm.Parameters.AddWithValue("@PriceLevel4", SetNullValue(_PriceLevel4 = 0, _PriceLevel4))
					comm.Parameters.AddWithValue("@PriceLevel5", SetNullValue(_PriceLevel5 = 0, _PriceLevel5))
					comm.Parameters.AddWithValue("@PriceLevel6", SetNullValue(_PriceLevel6 = 0, _PriceLevel6))
					comm.Parameters.AddWithValue("@PriceLevel7", SetNullValue(_PriceLevel7 = 0, _PriceLevel7))
					comm.Parameters.AddWithValue("@PriceLevel8", SetNullValue(_PriceLevel8 = 0, _PriceLevel8))
					comm.Parameters.AddWithValue("@PriceLevel9", SetNullValue(_PriceLevel9 = 0, _PriceLevel9))
					comm.Parameters.AddWithValue("@PriceLevel10", SetNullValue(_PriceLevel10 = 0, _PriceLevel10))
					comm.Parameters.AddWithValue("@ListNo", _ListNo)

					comm.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Update", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Errors are logged and rethrown, so callers can tell when the delete failed.
	''' </summary>
	Public Shared Sub Remove(BCID As String)
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using comm As New SqlCommand("CMDeleteCMProductBarcode", conn)
					comm.CommandType = CommandType.StoredProcedure
					comm.Parameters.AddWithValue("@BCID", BCID)
					' The affected row count is ignored, so deleting an unknown BCID completes
					' without error.
					comm.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' Returns DBNull.Value when the caller's test is true and the value otherwise. For example,
	''' SetNullValue(0D = 0, 0D) gives DBNull.Value, and SetNullValue(False, "A1") gives "A1".
	''' </summary>
	Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
		If isNullValue Then
			Return DBNull.Value
		End If
		Return value
	End Function
End Class
