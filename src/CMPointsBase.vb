' Maps one points rule to an object and moves it to and from SQL Server through stored procedures.
' Each call opens its own connection from DatabaseUtilities.ConnectionString. The abstract base
' holds the column fields and an IsNew flag, and the derived class adds id generation and a bulk
' delete. A caller either fills a fresh object and sets IsNew before Save, or calls Load and then
' Save, which picks insert or update from IsNew. Existe, Load, Remove and RemoveAll log and
' rethrow failures, while GetAllCMPoints, Insert and Update log them and report failure through
' their return value.
Imports System
Imports System.Text
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Concrete type for callers, since the base is MustInherit; it adds only shared helpers that need
''' no instance state.
''' </summary>
Public Class CMPoints
	Inherits CMPointsBase

	''' <summary>
	''' Returns a new GUID in its default hyphenated 36-character form. Nothing assigns it to ID, so
	''' a caller creating a rule must set ID from it before Save, or Insert sends the constructor's
	''' empty string.
	''' </summary>
	Public Shared Function NewID() As String
		Return Guid.NewGuid.ToString()
	End Function

	Public Shared Sub RemoveAll()
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMDeleteCMPointsAll", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' Deletes every points rule. Errors are logged and passed on to the
					' caller.
					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("RemoveAll", ex)
			Throw
		End Try
	End Sub

End Class

''' <summary>
''' Holds one row's values in memory; each property is a plain field wrapper with no validation, so
''' ranges and date order are left to the caller and the stored procedures.
''' </summary>
Public MustInherit Class CMPointsBase

	''' <summary>
	''' Shared by both classes and named after the base type, so entries from CMPoints also appear
	''' under CMPointsBase.
	''' </summary>
	Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMPointsBase))

	Private _ID As String
	Private _BeginDate As Date
	Private _EndDate As Date
	Private _DayAvailable As String
	Private _AmountPerPoint As Decimal
	Private _ValuePerPoint As Decimal
	Private _IsMultiplyBirthday As String
	Private _IsMultiplyMonthBirth As String
	Private _MultiplyBirthday As Integer
	Private _MultiplyMonthBirth As Integer
	Private _ListNo As Integer
	Private _Remark As String
	Private _CreateBy As String
	Private _CreateDate As Date
	Private _ModifyBy As String
	Private _ModifyDate As Date
	''' <summary>
	''' Never read from or written to the database; only Save uses it to choose between insert and
	''' update.
	''' </summary>
	Private _IsNew As Boolean

	Public Property [ID]() As String
		Get
			Return _ID
		End Get
		Set(ByVal value As String)
			_ID = value
		End Set
	End Property

	Public Property BeginDate() As Date
		Get
			Return _BeginDate
		End Get
		Set(ByVal value As Date)
			_BeginDate = value
		End Set
	End Property

	Public Property EndDate() As Date
		Get
			Return _EndDate
		End Get
		Set(ByVal value As Date)
			_EndDate = value
		End Set
	End Property

	Public Property DayAvailable() As String
		Get
			Return _DayAvailable
		End Get
		Set(ByVal value As String)
			_DayAvailable = value
		End Set
	End Property

	Public Property AmountPerPoint() As Decimal
		Get
			Return _AmountPerPoint
		End Get
		Set(ByVal value As Decimal)
			_AmountPerPoint = value
		End Set
	End Property

	Public Property ValuePerPoint() As Decimal
		Get
			Return _ValuePerPoint
		End Get
		Set(ByVal value As Decimal)
			_ValuePerPoint = value
		End Set
	End Property

	Public Property IsMultiplyBirthday() As String
		Get
			Return _IsMultiplyBirthday
		End Get
		Set(ByVal value As String)
			_IsMultiplyBirthday = value
		End Set
	End Property

	Public Property IsMultiplyMonthBirth() As String
		Get
			Return _IsMultiplyMonthBirth
		End Get
		Set(ByVal value As String)
			_IsMultiplyMonthBirth = value
		End Set
	End Property

	Public Property MultiplyBirthday() As Integer
		Get
			Return _MultiplyBirthday
		End Get
		Set(ByVal value As Integer)
			_MultiplyBirthday = value
		End Set
	End Property

	Public Property MultiplyMonthBirth() As Integer
		Get
			Return _MultiplyMonthBirth
		End Get
		Set(ByVal value As Integer)
			_MultiplyMonthBirth = value
		End Set
	End Property

	Public Property ListNo() As Integer
		Get
			Return _ListNo
		End Get
		Set(ByVal value As Integer)
			_ListNo = value
		End Set
	End Property

	Public Property Remark() As String
		Get
			Return _Remark
		End Get
		Set(ByVal value As String)
			_Remark = value
		End Set
	End Property

	Public Property CreateBy() As String
		Get
			Return _CreateBy
		End Get
		Set(ByVal value As String)
			_CreateBy = value
		End Set
	End Property

	Public Property CreateDate() As Date
		Get
			Return _CreateDate
		End Get
		Set(ByVal value As Date)
			_CreateDate = value
		End Set
	End Property

	Public Property ModifyBy() As String
		Get
			Return _ModifyBy
		End Get
		Set(ByVal value As String)
			_ModifyBy = value
		End Set
	End Property

	Public Property ModifyDate() As Date
		Get
			Return _ModifyDate
		End Get
		Set(ByVal value As Date)
			_ModifyDate = value
		End Set
	End Property

	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(ByVal value As Boolean)
			_IsNew = value
		End Set
	End Property

	''' <summary>
	''' Gives every field the same value Load uses for a NULL column: empty strings, zeros and 1
	''' January 1900 for dates. An object that is neither loaded nor marked IsNew is therefore
	''' treated as existing by Save.
	''' </summary>
	Public Sub New()
		ID = String.Empty
		BeginDate = New Date(1900, 1, 1)
		EndDate = New Date(1900, 1, 1)
		DayAvailable = String.Empty
		AmountPerPoint = Decimal.Zero
		ValuePerPoint = Decimal.Zero
		IsMultiplyBirthday = String.Empty
		IsMultiplyMonthBirth = String.Empty
		MultiplyBirthday = 0
		MultiplyMonthBirth = 0
		ListNo = 0
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = New Date(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New Date(1900, 1, 1)
		IsNew = False
	End Sub

	''' <summary>
	''' Takes the id as a parameter rather than using the instance's ID, so it can be called before
	''' any object is loaded.
	''' </summary>
	Public Shared Function Existe(ByVal ID As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ID", ID)
					' An empty result makes ExecuteScalar return Nothing, which converts to 0
					' and gives False. A DBNull result throws.
					Dim count = Convert.ToInt32(cmd.ExecuteScalar)
					Return (count > 0)
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			' A failed query is passed on, so False means only "not found".
			Throw
		End Try
	End Function

	''' <summary>
	''' Returns the first result table from the procedure, or Nothing after logging any failure, so
	''' callers must check for Nothing before use.
	''' </summary>
	Public Shared Function GetAllCMPoints() As DataTable
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetAllCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					Dim dt As DataTable = ds.Tables(0)
					' Keying on ID lets callers use Rows.Find(id). Duplicate IDs in the result
					' make this assignment throw, which also ends in the Nothing return.
					dt.PrimaryKey = New DataColumn() {dt.Columns("ID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMPoints", ex)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Reads at most one row and looks up each column by name, so the procedure's result must
	''' contain every name used below or GetOrdinal throws. IsNew is left unchanged.
	''' </summary>
	Public Overridable Sub Load(ByVal ID As String)
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ID", ID)
					Using dr As SqlDataReader = cmd.ExecuteReader
						' If no row matches, nothing is assigned and the object keeps its
						' earlier values. A failed read raises an exception instead.
						If dr.Read Then
							' ID has no DBNull check, so a row with a NULL ID makes GetString
							' throw and the load fails.
							Me.ID = dr.GetString(dr.GetOrdinal("ID"))
							' Each NULL column falls back to the constructor's default for that
							' field, e.g. a NULL EndDate becomes 1 January 1900.
							Me.BeginDate = If(dr.IsDBNull(dr.GetOrdinal("BeginDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("BeginDate")))
							Me.EndDate = If(dr.IsDBNull(dr.GetOrdinal("EndDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("EndDate")))
							Me.DayAvailable = If(dr.IsDBNull(dr.GetOrdinal("DayAvailable")), String.Empty, dr.GetString(dr.GetOrdinal("DayAvailable")))
							Me.AmountPerPoint = If(dr.IsDBNull(dr.GetOrdinal("AmountPerPoint")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmountPerPoint")))
							Me.ValuePerPoint = If(dr.IsDBNull(dr.GetOrdinal("ValuePerPoint")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("ValuePerPoint")))
							Me.IsMultiplyBirthday = If(dr.IsDBNull(dr.GetOrdinal("IsMultiplyBirthday")), String.Empty, dr.GetString(dr.GetOrdinal("IsMultiplyBirthday")))
							Me.IsMultiplyMonthBirth = If(dr.IsDBNull(dr.GetOrdinal("IsMultiplyMonthBirth")), String.Empty, dr.GetString(dr.GetOrdinal("IsMultiplyMonthBirth")))
							Me.MultiplyBirthday = If(dr.IsDBNull(dr.GetOrdinal("MultiplyBirthday")), 0, dr.GetInt32(dr.GetOrdinal("MultiplyBirthday")))
							Me.MultiplyMonthBirth = If(dr.IsDBNull(dr.GetOrdinal("MultiplyMonthBirth")), 0, dr.GetInt32(dr.GetOrdinal("MultiplyMonthBirth")))
							Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
							Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
							Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
							Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
							Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
							Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
						End If
					End Using
				End Using
			End Using
		Catch ex As Exception
			' Errors are logged and rethrown, so the caller sees a failed load.
			log.Error("Load", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' For a new object, the first successful Save inserts and clears IsNew, so a second Save runs
	''' Update instead of inserting a duplicate. A failed insert leaves IsNew set, so retrying Save
	''' tries the insert again.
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
	''' Any exception, from opening the connection to running the procedure, is logged and turned
	''' into False. True only means no exception occurred; the affected row count is not checked.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMAddCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ID", _ID)
					' Blank strings, zero numbers and dates that
					' DatabaseUtilities.DateIsNullOrEmpty flags go to the database as NULL. Load
					' turns NULL back into the same blank value, so e.g. an AmountPerPoint of 0 is
					' stored as NULL and reloads as 0.
					cmd.Parameters.AddWithValue("@BeginDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_BeginDate), _BeginDate))
					cmd.Parameters.AddWithValue("@EndDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_EndDate), _EndDate))
					cmd.Parameters.AddWithValue("@DayAvailable", SetNullValue(String.IsNullOrWhiteSpace(_DayAvailable), _DayAvailable))
					cmd.Parameters.AddWithValue("@AmountPerPoint", SetNullValue(_AmountPerPoint = Decimal.Zero, _AmountPerPoint))
					cmd.Parameters.AddWithValue("@ValuePerPoint", SetNullValue(_ValuePerPoint = Decimal.Zero, _ValuePerPoint))
					cmd.Parameters.AddWithValue("@IsMultiplyBirthday", SetNullValue(String.IsNullOrWhiteSpace(_IsMultiplyBirthday), _IsMultiplyBirthday))
					cmd.Parameters.AddWithValue("@IsMultiplyMonthBirth", SetNullValue(String.IsNullOrWhiteSpace(_IsMultiplyMonthBirth), _IsMultiplyMonthBirth))
					cmd.Parameters.AddWithValue("@MultiplyBirthday", SetNullValue(_MultiplyBirthday = 0, _MultiplyBirthday))
					cmd.Parameters.AddWithValue("@MultiplyMonthBirth", SetNullValue(_MultiplyMonthBirth = 0, _MultiplyMonthBirth))
					' ListNo and ID skip the NULL mapping, so a ListNo of 0 is stored as 0, not
					' NULL.
					cmd.Parameters.AddWithValue("@ListNo", _ListNo)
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
			log.Error("Insert", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Public, so it can be called directly without going through IsNew. Its parameter list mirrors
	''' Insert and both must stay in step with the procedures. It returns True even when no row has
	''' this ID, because the row count is ignored.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMUpdateCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ID", _ID)
					cmd.Parameters.AddWithValue("@BeginDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_BeginDate), _BeginDate))
					cmd.Parameters.AddWithValue("@EndDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_EndDate), _EndDate))
					cmd.Parameters.AddWithValue("@DayAvailable", SetNullValue(String.IsNullOrWhiteSpace(_DayAvailable), _DayAvailable))
					cmd.Parameters.AddWithValue("@AmountPerPoint", SetNullValue(_AmountPerPoint = Decimal.Zero, _AmountPerPoint))
					cmd.Parameters.AddWithValue("@ValuePerPoint", SetNullValue(_ValuePerPoint = Decimal.Zero, _ValuePerPoint))
					cmd.Parameters.AddWithValue("@IsMultiplyBirthday", SetNullValue(String.IsNullOrWhiteSpace(_IsMultiplyBirthday), _IsMultiplyBirthday))
					cmd.Parameters.AddWithValue("@IsMultiplyMonthBirth", SetNullValue(String.IsNullOrWhiteSpace(_IsMultiplyMonthBirth), _IsMultiplyMonthBirth))
					cmd.Parameters.AddWithValue("@MultiplyBirthday", SetNullValue(_MultiplyBirthday = 0, _MultiplyBirthday))
					cmd.Parameters.AddWithValue("@MultiplyMonthBirth", SetNullValue(_MultiplyMonthBirth = 0, _MultiplyMonthBirth))
					cmd.Parameters.AddWithValue("@ListNo", _ListNo)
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
	''' Unlike Insert and Update, a failure here is rethrown after logging, so callers must catch
	''' it.
	''' </summary>
	Public Shared Sub Remove(ByVal ID As String)
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMDeleteCMPoints", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ID", ID)
					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' Returns DBNull.Value when the flag is True and otherwise passes the value through, so
	''' AddWithValue gets either a NULL or the field's own value.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		Return If(isNullValue, DBNull.Value, value)
	End Function

End Class
