' Keeps one employee record in memory and moves it to and from the database through stored
' procedures, opening a new connection from DatabaseUtilities.ConnectionString on every call. New
' fills every field with a placeholder: empty strings, empty byte arrays and 1 January 1900. Load
' turns database nulls into those same placeholders. Save picks Insert or Update from IsNew, and
' both send blank strings, empty arrays and empty dates as DBNull through SetNullValue. The shared
' static methods work by EmpID alone and never touch an instance.
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports System.Text
Imports System.Data.Common
Imports log4net


''' <summary>
''' Base for employee records persisted through stored procedures. Most database methods catch
''' their own exceptions, log them and return a neutral result, so callers see False or
''' Nothing; Existe, Load and Remove log the exception and then rethrow it.
''' </summary>
Public MustInherit Class CMEmployeeBase
       ''' <summary>
       ''' One logger is shared by every instance and subclass. Each catch block logs under its own
       ''' method name, which is how failures are told apart in the log.
       ''' </summary>
       Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMEmployeeBase))
	Private _EmpID As String
	Private _EmpCode As String
	Private _EmpName As String
	Private _EmpNameEng As String
	Private _EmpShortName As String
	Private _EmpAddr1 As String
	Private _EmpAddr2 As String
	Private _EmpAddr3 As String
	Private _EmpAddr4 As String
	Private _EmpTel As String
	Private _EmpFax As String
	Private _EmpEmail As String
	''' <summary>
	''' An empty array means "no image". Insert and Update send DBNull for both Nothing and zero
	''' length, so the two states look the same once stored.
	''' </summary>
	Private _EmpImage() As Byte
	Private _EmpSignature() As Byte
	Private _EmpCardID As String
	''' <summary>
	''' Dates use 1 January 1900 as the unset placeholder. Whether a date goes out as NULL is
	''' decided by DatabaseUtilities.DateIsNullOrEmpty, not in this class.
	''' </summary>
	Private _StartDate As Date
	Private _EndDate As Date
	Private _DeptID As String
	Private _PostID As String
	Private _ComID As String
	Private _Remark As String
	Private _CreateBy As String
	Private _CreateDate As Date
	Private _ModifyBy As String
	Private _ModifyDate As Date
	Private _IsNew As Boolean

	Public Property EmpID() As String
		Get
			Return Me._EmpID
		End Get
		Set
			Me._EmpID = Value
		End Set
	End Property

	Public Property EmpCode() As String
		Get
			Return Me._EmpCode
		End Get
		Set
			Me._EmpCode = Value
		End Set
	End Property

	Public Property EmpName() As String
		Get
			Return Me._EmpName
		End Get
		Set
			Me._EmpName = Value
		End Set
	End Property

	Public Property EmpNameEng() As String
		Get
			Return Me._EmpNameEng
		End Get
		Set
			Me._EmpNameEng = Value
		End Set
	End Property

	Public Property EmpShortName() As String
		Get
			Return Me._EmpShortName
		End Get
		Set
			Me._EmpShortName = Value
		End Set
	End Property

	Public Property EmpAddr1() As String
		Get
			Return Me._EmpAddr1
		End Get
		Set
			Me._EmpAddr1 = Value
		End Set
	End Property

	Public Property EmpAddr2() As String
		Get
			Return Me._EmpAddr2
		End Get
		Set
			Me._EmpAddr2 = Value
		End Set
	End Property

	Public Property EmpAddr3() As String
		Get
			Return Me._EmpAddr3
		End Get
		Set
			Me._EmpAddr3 = Value
		End Set
	End Property

	Public Property EmpAddr4() As String
		Get
			Return Me._EmpAddr4
		End Get
		Set
			Me._EmpAddr4 = Value
		End Set
	End Property

	Public Property EmpTel() As String
		Get
			Return Me._EmpTel
		End Get
		Set
			Me._EmpTel = Value
		End Set
	End Property

	Public Property EmpFax() As String
		Get
			Return Me._EmpFax
		End Get
		Set
			Me._EmpFax = Value
		End Set
	End Property

	Public Property EmpEmail() As String
		Get
			Return Me._EmpEmail
		End Get
		Set
			Me._EmpEmail = Value
		End Set
	End Property

	''' <summary>
	''' The getter returns the stored array itself, not a copy. A caller that changes its bytes
	''' changes this record, and the change is saved on the next Save.
	''' </summary>
	Public Property EmpImage() As Byte()
		Get
			Return Me._EmpImage
		End Get
		Set
			Me._EmpImage = Value
		End Set
	End Property

	Public Property EmpSignature() As Byte()
		Get
			Return Me._EmpSignature
		End Get
		Set
			Me._EmpSignature = Value
		End Set
	End Property

	Public Property EmpCardID() As String
		Get
			Return Me._EmpCardID
		End Get
		Set
			Me._EmpCardID = Value
		End Set
	End Property

	Public Property StartDate() As Date
		Get
			Return Me._StartDate
		End Get
		Set
			Me._StartDate = Value
		End Set
	End Property

	Public Property EndDate() As Date
		Get
			Return Me._EndDate
		End Get
		Set
			Me._EndDate = Value
		End Set
	End Property

	Public Property DeptID() As String
		Get
			Return Me._DeptID
		End Get
		Set
			Me._DeptID = Value
		End Set
	End Property

	Public Property PostID() As String
		Get
			Return Me._PostID
		End Get
		Set
			Me._PostID = Value
		End Set
	End Property

	Public Property ComID() As String
		Get
			Return Me._ComID
		End Get
		Set
			Me._ComID = Value
		End Set
	End Property

	Public Property Remark() As String
		Get
			Return Me._Remark
		End Get
		Set
			Me._Remark = Value
		End Set
	End Property

	Public Property CreateBy() As String
		Get
			Return Me._CreateBy
		End Get
		Set
			Me._CreateBy = Value
		End Set
	End Property

	Public Property CreateDate() As Date
		Get
			Return Me._CreateDate
		End Get
		Set
			Me._CreateDate = Value
		End Set
	End Property

	Public Property ModifyBy() As String
		Get
			Return Me._ModifyBy
		End Get
		Set
			Me._ModifyBy = Value
		End Set
	End Property

	Public Property ModifyDate() As Date
		Get
			Return Me._ModifyDate
		End Get
		Set
			Me._ModifyDate = Value
		End Set
	End Property

	''' <summary>
	''' Save decides between insert and update from this flag alone. Neither New nor Load sets it to
	''' True, so code creating a brand-new employee must set IsNew = True before Save, or Update
	''' runs against a row that may not exist.
	''' </summary>
	Public Property IsNew() As Boolean
		Get
			Return Me._IsNew
		End Get
		Set
			Me._IsNew = Value
		End Set
	End Property

	''' <summary>
	''' The defaults match what Load writes for database nulls, so a fresh object and a loaded row
	''' full of nulls hold identical values. Insert and Update then map them all back to DBNull.
	''' </summary>
	Public Sub New()
		EmpID = String.Empty
		EmpCode = String.Empty
		EmpName = String.Empty
		EmpNameEng = String.Empty
		EmpShortName = String.Empty
		EmpAddr1 = String.Empty
		EmpAddr2 = String.Empty
		EmpAddr3 = String.Empty
		EmpAddr4 = String.Empty
		EmpTel = String.Empty
		EmpFax = String.Empty
		EmpEmail = String.Empty
		EmpImage = New Byte() {}
		EmpSignature = New Byte() {}
		EmpCardID = String.Empty
		StartDate = New Date(1900, 1, 1)
		EndDate = New Date(1900, 1, 1)
		DeptID = String.Empty
		PostID = String.Empty
		ComID = String.Empty
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = New Date(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New Date(1900, 1, 1)
		' False is the default even for a new object; see the IsNew property.
		IsNew = False
	End Sub

	''' <summary>
	''' False means no matching row; a failed query is logged and rethrown. A missing scalar
	''' gives Nothing, which Convert.ToInt32 turns into 0.
	''' </summary>
	Public Shared Function Existe(EmpID As String) As Boolean
		Try
			' Using closes the connection even when the query throws, before the catch logs and
			' rethrows.
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMEmployee", conn)
					cmd.CommandType = System.Data.CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@EmpID", EmpID)
					' ExecuteScalar reads only the first column of the first row. Any positive
					' value counts as found: a result of 2 gives True, 0 gives False.
					Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
				End Using
			End Using
           Catch ex As Exception
               log.[Error]("Existe", ex)
               Throw
		End Try
	End Function

	''' <summary>
	''' Returns the first result set with EmpID set as its primary key, so callers can use
	''' Rows.Find(EmpID). Any failure is logged and gives Nothing, not an exception, so callers must
	''' check for Nothing.
	''' </summary>
	Public Shared Function GetAllCMEmployee() As DataTable
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetAllCMEmployee", conn)
					cmd.CommandType = System.Data.CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					' If the procedure returns no result set, Tables(0) throws. The catch below
					' turns that into Nothing.
					Dim dt As DataTable = ds.Tables(0)
					' Setting the key fails if two rows share an EmpID, because a primary key
					' needs unique values. That failure also ends as Nothing.
					dt.PrimaryKey = New DataColumn() {dt.Columns("EmpID")}
					Return dt
				End Using
			End Using
           Catch ex As Exception
               log.[Error]("GetAllCMEmployee", ex)
               Return Nothing
		End Try
	End Function

	''' <summary>
	''' Fills this instance from the first row returned for EmpID. If no row comes back, every field
	''' keeps its previous value and no error is raised, so the caller cannot tell a miss from a
	''' hit. IsNew is not changed.
	''' </summary>
	Public Overridable Sub Load(EmpID As String)
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetCMEmployee", conn)
					cmd.CommandType = System.Data.CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@EmpID", EmpID)
					Using dr As SqlDataReader = cmd.ExecuteReader()
						' Only the first row is read; any further rows are ignored.
						If (dr.Read()) Then
							' Me is needed because the parameter EmpID hides the property. EmpID
							' is the only column read without a DBNull check, so a null key throws
							' and is rethrown by the catch.
							Me.EmpID = dr.GetString(dr.GetOrdinal("EmpID"))
							' Columns are found by name with GetOrdinal, so their order in the
							' result does not matter. A column missing from the result makes
							' GetOrdinal throw. Each string column turns DBNull into String.Empty,
							' matching the constructor's default.
							EmpCode = If(dr.IsDBNull(dr.GetOrdinal("EmpCode")), String.Empty, dr.GetString(dr.GetOrdinal("EmpCode")))
							EmpName = If(dr.IsDBNull(dr.GetOrdinal("EmpName")), String.Empty, dr.GetString(dr.GetOrdinal("EmpName")))
							EmpNameEng = If(dr.IsDBNull(dr.GetOrdinal("EmpNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("EmpNameEng")))
							EmpShortName = If(dr.IsDBNull(dr.GetOrdinal("EmpShortName")), String.Empty, dr.GetString(dr.GetOrdinal("EmpShortName")))
							EmpAddr1 = If(dr.IsDBNull(dr.GetOrdinal("EmpAddr1")), String.Empty, dr.GetString(dr.GetOrdinal("EmpAddr1")))
							EmpAddr2 = If(dr.IsDBNull(dr.GetOrdinal("EmpAddr2")), String.Empty, dr.GetString(dr.GetOrdinal("EmpAddr2")))
							EmpAddr3 = If(dr.IsDBNull(dr.GetOrdinal("EmpAddr3")), String.Empty, dr.GetString(dr.GetOrdinal("EmpAddr3")))
							EmpAddr4 = If(dr.IsDBNull(dr.GetOrdinal("EmpAddr4")), String.Empty, dr.GetString(dr.GetOrdinal("EmpAddr4")))
							EmpTel = If(dr.IsDBNull(dr.GetOrdinal("EmpTel")), String.Empty, dr.GetString(dr.GetOrdinal("EmpTel")))
							EmpFax = If(dr.IsDBNull(dr.GetOrdinal("EmpFax")), String.Empty, dr.GetString(dr.GetOrdinal("EmpFax")))
							EmpEmail = If(dr.IsDBNull(dr.GetOrdinal("EmpEmail")), String.Empty, dr.GetString(dr.GetOrdinal("EmpEmail")))
							' TryCast gives Nothing when the column value is not a byte array, so
							' EmpImage can be Nothing after Load even though the constructor never
							' sets it so. Insert and Update treat Nothing like an empty array.
							EmpImage = If(dr.IsDBNull(dr.GetOrdinal("EmpImage")), New Byte() {}, TryCast(dr("EmpImage"), Byte()))
							EmpSignature = If(dr.IsDBNull(dr.GetOrdinal("EmpSignature")), New Byte() {}, TryCast(dr("EmpSignature"), Byte()))
							EmpCardID = If(dr.IsDBNull(dr.GetOrdinal("EmpCardID")), String.Empty, dr.GetString(dr.GetOrdinal("EmpCardID")))
							' "01/01/1900" parses to 1 January 1900 whether the current culture
							' reads day or month first, so the result equals the constructor's New
							' Date(1900, 1, 1).
							StartDate = If(dr.IsDBNull(dr.GetOrdinal("StartDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("StartDate")))
							EndDate = If(dr.IsDBNull(dr.GetOrdinal("EndDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("EndDate")))
							DeptID = If(dr.IsDBNull(dr.GetOrdinal("DeptID")), String.Empty, dr.GetString(dr.GetOrdinal("DeptID")))
							PostID = If(dr.IsDBNull(dr.GetOrdinal("PostID")), String.Empty, dr.GetString(dr.GetOrdinal("PostID")))
							ComID = If(dr.IsDBNull(dr.GetOrdinal("ComID")), String.Empty, dr.GetString(dr.GetOrdinal("ComID")))
							Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
							CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
							CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
							ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
							ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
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
	''' IsNew is cleared here after a successful insert, so another Save on the same object
	''' runs Update.
	''' </summary>
	Public Function Save() As Boolean
		' The choice rests only on the flag. A record that already exists but has IsNew = True
		' goes through Insert, and the outcome is whatever the procedure does with a duplicate
		' EmpID.
		If Me.IsNew Then
			Dim inserted As Boolean = Insert()
			' After a failed insert IsNew stays True, so a retry of Save attempts the insert again
			' rather than an update.
			If inserted Then Me.IsNew = False
			Return inserted
		Else
			Return Update()
		End If
	End Function

	''' <summary>
	''' Returns True whenever the procedure call does not throw. The affected-row count from
	''' ExecuteNonQuery is ignored, so a procedure that inserts nothing still reports success. Every
	''' exception is logged and becomes False.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMAddCMEmployee", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' EmpID is the only string sent without blank-to-null mapping. An empty EmpID
					' reaches the procedure as an empty string, not NULL.
					cmd.Parameters.AddWithValue("@EmpID", Me._EmpID)
					' IsNullOrWhiteSpace also covers strings of spaces only: "   " is sent as
					' DBNull, so such a value cannot be stored as typed.
					cmd.Parameters.AddWithValue("@EmpCode", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpCode), Me._EmpCode))
					cmd.Parameters.AddWithValue("@EmpName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpName), Me._EmpName))
					cmd.Parameters.AddWithValue("@EmpNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpNameEng), Me._EmpNameEng))
					cmd.Parameters.AddWithValue("@EmpShortName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpShortName), Me._EmpShortName))
					cmd.Parameters.AddWithValue("@EmpAddr1", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr1), Me._EmpAddr1))
					cmd.Parameters.AddWithValue("@EmpAddr2", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr2), Me._EmpAddr2))
					cmd.Parameters.AddWithValue("@EmpAddr3", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr3), Me._EmpAddr3))
					cmd.Parameters.AddWithValue("@EmpAddr4", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr4), Me._EmpAddr4))
					cmd.Parameters.AddWithValue("@EmpTel", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpTel), Me._EmpTel))
					cmd.Parameters.AddWithValue("@EmpFax", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpFax), Me._EmpFax))
					cmd.Parameters.AddWithValue("@EmpEmail", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpEmail), Me._EmpEmail))
					' The parameter is typed explicitly as Image, so both the array and DBNull go
					' out with the same SQL type. A zero-length array is stored as NULL, which
					' Load reads back as an empty array.
					cmd.Parameters.Add("@EmpImage", SqlDbType.Image).Value = If((Me._EmpImage IsNot Nothing AndAlso Me._EmpImage.Length > 0), CObj(Me._EmpImage), DBNull.Value)
					cmd.Parameters.Add("@EmpSignature", SqlDbType.Image).Value = If((Me._EmpSignature IsNot Nothing AndAlso Me._EmpSignature.Length > 0), CObj(Me._EmpSignature), DBNull.Value)
					cmd.Parameters.AddWithValue("@EmpCardID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpCardID), Me._EmpCardID))
					' A date becomes DBNull only when DatabaseUtilities.DateIsNullOrEmpty returns
					' True for it. Otherwise the value, including the 1900 placeholder, is sent as
					' is.
					cmd.Parameters.AddWithValue("@StartDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._StartDate), Me._StartDate))
					cmd.Parameters.AddWithValue("@EndDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._EndDate), Me._EndDate))
					cmd.Parameters.AddWithValue("@DeptID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._DeptID), Me._DeptID))
					cmd.Parameters.AddWithValue("@PostID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._PostID), Me._PostID))
					cmd.Parameters.AddWithValue("@ComID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ComID), Me._ComID))
					cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
					cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
					cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
					cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
					cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
					cmd.ExecuteNonQuery()
				End Using
			End Using
			Return True
           Catch ex As Exception
               log.[Error]("Insert", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Public, so callers can bypass Save and IsNew. It sends the same parameter set as Insert,
	''' including CreateBy and CreateDate, so those creation values are passed again on every
	''' update, and whatever this object holds for them goes to the procedure.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMUpdateCMEmployee", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@EmpID", Me._EmpID)
					cmd.Parameters.AddWithValue("@EmpCode", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpCode), Me._EmpCode))
					cmd.Parameters.AddWithValue("@EmpName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpName), Me._EmpName))
					cmd.Parameters.AddWithValue("@EmpNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpNameEng), Me._EmpNameEng))
					cmd.Parameters.AddWithValue("@EmpShortName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpShortName), Me._EmpShortName))
					cmd.Parameters.AddWithValue("@EmpAddr1", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr1), Me._EmpAddr1))
					cmd.Parameters.AddWithValue("@EmpAddr2", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr2), Me._EmpAddr2))
					cmd.Parameters.AddWithValue("@EmpAddr3", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr3), Me._EmpAddr3))
					cmd.Parameters.AddWithValue("@EmpAddr4", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpAddr4), Me._EmpAddr4))
					cmd.Parameters.AddWithValue("@EmpTel", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpTel), Me._EmpTel))
					cmd.Parameters.AddWithValue("@EmpFax", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpFax), Me._EmpFax))
					cmd.Parameters.AddWithValue("@EmpEmail", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpEmail), Me._EmpEmail))
					cmd.Parameters.Add("@EmpImage", SqlDbType.Image).Value = If((Me._EmpImage IsNot Nothing AndAlso Me._EmpImage.Length > 0), CObj(Me._EmpImage), DBNull.Value)
					cmd.Parameters.Add("@EmpSignature", SqlDbType.Image).Value = If((Me._EmpSignature IsNot Nothing AndAlso Me._EmpSignature.Length > 0), CObj(Me._EmpSignature), DBNull.Value)
					cmd.Parameters.AddWithValue("@EmpCardID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._EmpCardID), Me._EmpCardID))
					cmd.Parameters.AddWithValue("@StartDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._StartDate), Me._StartDate))
					cmd.Parameters.AddWithValue("@EndDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._EndDate), Me._EndDate))
					cmd.Parameters.AddWithValue("@DeptID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._DeptID), Me._DeptID))
					cmd.Parameters.AddWithValue("@PostID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._PostID), Me._PostID))
					cmd.Parameters.AddWithValue("@ComID", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ComID), Me._ComID))
					cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
					cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
					cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
					cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
					cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
					' The affected-row count is ignored, so updating an EmpID that matches no row
					' still returns True.
					cmd.ExecuteNonQuery()
				End Using
			End Using
			Return True
           Catch ex As Exception
               log.[Error]("Update", ex)
			' Failure is reported only as False; the exception itself goes only to the log.
			Return False
		End Try
	End Function

	''' <summary>
	''' Gives no result. A missing EmpID looks like success to the caller; a failed delete is
	''' logged and then rethrown.
	''' </summary>
	Public Shared Sub Remove(EmpID As String)
		' Shared and keyed by EmpID alone. Instances holding that employee are not changed and
		' still carry the old values; saving one of them afterwards runs Update unless IsNew is
		' set.
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMDeleteCMEmployee", conn)
					cmd.CommandType = System.Data.CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@EmpID", EmpID)
					cmd.ExecuteNonQuery()
				End Using
			End Using
           Catch ex As Exception
               log.[Error]("Remove", ex)
               Throw
		End Try
	End Sub

	''' <summary>
	''' The caller works out the null test, so the rule for each field lives at the call site:
	''' SetNullValue(True, "abc") gives DBNull, SetNullValue(False, "abc") gives "abc". The value is
	''' typed Object, so dates passed here are boxed, and AddWithValue infers the parameter type
	''' from the boxed value.
	''' </summary>
	Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
		Return If(isNullValue, DBNull.Value, value)
	End Function
End Class
