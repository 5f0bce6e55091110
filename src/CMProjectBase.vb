' Holds one project record as properties and moves it to and from the database through named
' stored procedures. Load fills the instance from one row. Save sends the instance to Insert or
' Update depending on IsNew, and both write all nine columns, with SetNullValue turning blank
' strings, and dates that DatabaseUtilities.DateIsNullOrEmpty flags, into DBNull. The shared
' members Existe, GetAllCMProject and Remove work by ProjectID without an instance. The
' constructor leaves IsNew False, so callers set it to True before the first Save of a new record.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for project records. Every database call opens its own connection and logs its own
''' exceptions. Existe, Load and Remove rethrow them; the others return False or Nothing.
''' </summary>
Public MustInherit Class CMProjectBase

	''' <summary>
	''' One logger is shared by every instance and shared method, and each Catch block logs with its
	''' own method name.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProjectBase))

	' Properties
	Public Property ProjectID() As String
	Public Property ProjectCode() As String
	Public Property ProjectName() As String
	Public Property ProjectNameEng() As String
	Public Property Remark() As String
	Public Property CreateBy() As String
	Public Property CreateDate() As Date
	Public Property ModifyBy() As String
	Public Property ModifyDate() As Date
	Public Property IsNew() As Boolean


	' Methods
	Public Sub New()
		' Strings start empty rather than Nothing, so the blank checks in Insert and Update turn
		' untouched fields into DBNull.
		ProjectID = String.Empty
		ProjectCode = String.Empty
		ProjectName = String.Empty
		ProjectNameEng = String.Empty
		Remark = String.Empty
		CreateBy = String.Empty
		' Both dates start at 1 Jan 1900, the same value Load uses for NULL dates.
		CreateDate = New Date(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New Date(1900, 1, 1)
		' With IsNew False, a plain Save goes to Update.
		IsNew = False
	End Sub

	''' <summary>
	''' Returns False when no row matches. A failed query is logged and rethrown.
	''' </summary>
	Public Shared Function Existe(ByVal [ProjectID] As String) As Boolean
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMExistsCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@ProjectID", [ProjectID])
					' A NULL scalar throws here and is logged and rethrown.
					Return Convert.ToInt32(command.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

	''' <summary>
	''' Returns the first result set with ProjectID as its primary key, so callers can use
	''' Rows.Find; any failure is logged and returns Nothing, which callers must check.
	''' </summary>
	Public Shared Function GetAllCMProject() As DataTable
		Dim dtResult As DataTable
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMGetAllCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					Dim ds As DataSet = New DataSet()
					Using da As SqlDataAdapter = New SqlDataAdapter(command)
						da.Fill(ds)
					End Using
					dtResult = ds.Tables(0)
					' A missing ProjectID column, or duplicate or NULL ProjectID values, makes
					' this assignment throw, and the method then returns Nothing.
					dtResult.PrimaryKey = New DataColumn() {dtResult.Columns("ProjectID")}
					Return dtResult
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMProject", ex)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' If no row matches, every property keeps its earlier value and nothing signals the miss.
	''' IsNew is never touched here.
	''' </summary>
	Public Overridable Sub Load(ByVal [ProjectID] As String)
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMGetCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@ProjectID", [ProjectID])

					Using reader As SqlDataReader = command.ExecuteReader()
						If reader.Read() Then
							' ProjectID is cast directly, so a NULL there throws and the method
							' rethrows with nothing set.
							Me.ProjectID = DirectCast(reader("ProjectID"), String)
							' Each optional column maps NULL to an empty string. GetOrdinal throws
							' if a column is absent, and properties set before that point stay
							' overwritten.
							Me.ProjectCode = If(reader.IsDBNull(reader.GetOrdinal("ProjectCode")), String.Empty, reader.GetString(reader.GetOrdinal("ProjectCode")))
							Me.ProjectName = If(reader.IsDBNull(reader.GetOrdinal("ProjectName")), String.Empty, reader.GetString(reader.GetOrdinal("ProjectName")))
							Me.ProjectNameEng = If(reader.IsDBNull(reader.GetOrdinal("ProjectNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("ProjectNameEng")))
							Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
							Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
							' A NULL date becomes 1 Jan 1900, matching the constructor default;
							' with day and month both 1, the string parses the same in day-first
							' and month-first cultures.
							Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
							Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
							Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
						End If
					End Using
				End Using
			End Using
		Catch ex As Exception
			log.Error("Load", ex)
			Throw
		End Try
	End Sub

	Public Function Save() As Boolean
		' IsNew is cleared after a successful insert, so a second Save updates.
		If IsNew Then
			' If the insert fails, IsNew stays True, so the next Save tries the insert again.
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			Return Update()
		End If

	End Function

	''' <summary>
	''' Reads the backing fields directly. ProjectID is sent as it is, while the other fields become
	''' DBNull when blank; for example, a ProjectCode of "  " is stored as NULL.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMAddCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@ProjectID", _ProjectID)
					command.Parameters.AddWithValue("@ProjectCode", SetNullValue(String.IsNullOrWhiteSpace(_ProjectCode), _ProjectCode))
					command.Parameters.AddWithValue("@ProjectName", SetNullValue(String.IsNullOrWhiteSpace(_ProjectName), _ProjectName))
					command.Parameters.AddWithValue("@ProjectNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ProjectNameEng), _ProjectNameEng))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					' A date that DatabaseUtilities.DateIsNullOrEmpty flags is sent as NULL;
					' otherwise the Date value is passed through.
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
					command.ExecuteNonQuery()
				End Using
			End Using
			' True means only that the procedure ran without an exception; the affected-row count
			' is not checked.
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Public, so callers can update without going through Save. It uses the same NULL mapping as
	''' Insert and returns True even when no row has this ProjectID.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMUpdateCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@ProjectID", _ProjectID)
					command.Parameters.AddWithValue("@ProjectCode", SetNullValue(String.IsNullOrWhiteSpace(_ProjectCode), _ProjectCode))
					command.Parameters.AddWithValue("@ProjectName", SetNullValue(String.IsNullOrWhiteSpace(_ProjectName), _ProjectName))
					command.Parameters.AddWithValue("@ProjectNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ProjectNameEng), _ProjectNameEng))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
					command.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Update", ex)
			Return False
		End Try
	End Function

	Public Shared Sub Remove(ByVal [ProjectID] As String)
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMDeleteCMProject", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@ProjectID", [ProjectID])
					' Nothing is returned. A failed delete is logged and rethrown.
					command.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' The caller evaluates the flag beforehand. When it is True the method returns DBNull.Value;
	''' otherwise it returns the value unchanged, and AddWithValue infers the parameter type from
	''' it.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		If isNullValue = True Then Return DBNull.Value
		Return value
	End Function

End Class
