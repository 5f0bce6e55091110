' Holds one issue record's thirteen fields plus an IsNew flag, and moves them to and from SQL
' Server through stored procedures. The constructor fills every field with a default, Load
' overwrites those fields from a row, and Save sends them back by calling Insert when IsNew is
' True and Update otherwise. Insert and Update turn empty values into SQL NULL through
' SetNullValue, and Load turns NULL columns back into the constructor's defaults. The shared
' members Existe, GetAllICIssue and Remove work by DocID without an instance. Each call opens and
' disposes its own connection, so no two calls share a transaction.
Imports Microsoft.Data.SqlClient
Imports log4net
Imports LorbeDor.DataAccess.DatabaseUtilities

	
''' <summary>
''' ICIssueBase
''' </summary>
Public MustInherit Class ICIssueBase
	

	#Region "Variables"
	''' <summary>
	''' DocID is the key every stored procedure receives. Insert and Update send it unmapped, so an
	''' empty string goes to the database as an empty string, not as NULL.
	''' </summary>
	Private _DocID As String 
	Private _DocCode As String 
	''' <summary>
	''' The dates start at 1900-01-01. Insert and Update send a date as NULL whenever
	''' DateIsNullOrEmpty reports it empty.
	''' </summary>
	Private _DocDate As DateTime 
	Private _DeptID As String 
	Private _ProjectID As String 
	Private _IssueEmpID As String 
	Private _DocType As String 
	''' <summary>
	''' Here zero and NULL are the same value. Insert and Update send 0 as NULL, and Load reads a
	''' NULL Total back as Decimal.Zero.
	''' </summary>
	Private _Total As Decimal
	Private _Remark As String 
	Private _CreateBy As String 
	Private _CreateDate As DateTime 
	Private _ModifyBy As String 
	Private _ModifyDate As DateTime 

	''' <summary>
	''' IsNew decides whether Save inserts or updates. Neither the constructor nor Load sets it to
	''' True, so a caller creating a record must set it before calling Save.
	''' </summary>
	Private _IsNew As Boolean
	''' <summary>
	''' Every data method logs through this logger. Existe, Load and Remove then rethrow; the others
	''' swallow the exception, so callers learn of a failure only from a False or Nothing result.
	''' </summary>
	Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICIssueBase))
	#End Region
	

	#Region "Properties"
	Public Property DocID As String  
		Get
			Return _DocID
		End Get
		Set
			_DocID = Value
		End Set
	End Property
	
	Public Property DocCode As String  
		Get
			Return _DocCode
		End Get
		Set
			_DocCode = Value
		End Set
	End Property
	
	Public Property DocDate As DateTime  
		Get
			Return _DocDate
		End Get
		Set
			_DocDate = Value
		End Set
	End Property
	
	Public Property DeptID As String  
		Get
			Return _DeptID
		End Get
		Set
			_DeptID = Value
		End Set
	End Property
	
	Public Property ProjectID As String  
		Get
			Return _ProjectID
		End Get
		Set
			_ProjectID = Value
		End Set
	End Property
	
	Public Property IssueEmpID As String  
		Get
			Return _IssueEmpID
		End Get
		Set
			_IssueEmpID = Value
		End Set
	End Property
	
	Public Property DocType As String  
		Get
			Return _DocType
		End Get
		Set
			_DocType = Value
		End Set
	End Property
	
	Public Property Total As Decimal 
		Get
			Return _Total
		End Get
		Set
			_Total = Value
		End Set
	End Property
	
	Public Property Remark As String  
		Get
			Return _Remark
		End Get
		Set
			_Remark = Value
		End Set
	End Property
	
	Public Property CreateBy As String  
		Get
			Return _CreateBy
		End Get
		Set
			_CreateBy = Value
		End Set
	End Property
	
	Public Property CreateDate As DateTime  
		Get
			Return _CreateDate
		End Get
		Set
			_CreateDate = Value
		End Set
	End Property
	
	Public Property ModifyBy As String  
		Get
			Return _ModifyBy
		End Get
		Set
			_ModifyBy = Value
		End Set
	End Property
	
	Public Property ModifyDate As DateTime  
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

	#Region "Constructors"
	''' <summary>
	''' Constructor
	''' </summary>
	Public Sub New()
		' These defaults match what Load substitutes for NULL columns, so a new object and a
		' loaded row whose columns are all NULL hold the same values.
		DocID = String.Empty
		DocCode = String.Empty
		DocDate = New DateTime(1900,1,1)
		DeptID = String.Empty
		ProjectID = String.Empty
		IssueEmpID = String.Empty
		DocType = String.Empty
		Total = Decimal.Zero
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = New DateTime(1900,1,1)
		ModifyBy = String.Empty
		ModifyDate = New DateTime(1900,1,1)

		' With IsNew False, Save on a new object runs Update, not Insert.
		IsNew = False
	End Sub
	#End Region

	#Region "Static Methods"
	''' <summary>
	''' Exists
	''' </summary>
	Public Shared Function Existe(ByVal DocID As String) As Boolean
	
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICExistsICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@DocID", DocID)
					
					' A missing scalar converts to 0, so no matching row gives False. A database
					' error is logged and rethrown, so False means the issue is absent.
					Return Convert.ToInt32(command.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

	''' <summary>
	''' GetAllICIssue
	''' </summary>
	Public Shared Function GetAllICIssue() As DataTable
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICGetAllICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(command)
						da.Fill(ds)
					End Using
					' If the procedure returns no result set, Tables(0) throws. The Catch then
					' logs the error and the method returns Nothing.
					Dim dt As DataTable = ds.Tables(0)

					' Making DocID the primary key lets callers look rows up with
					' dt.Rows.Find(docId). If the column is missing or holds duplicate or NULL
					' values, setting the key throws, and the method again returns Nothing.
					Dim key(0) As DataColumn
					key(0) = dt.Columns("DocID")
					dt.PrimaryKey = key

					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllICIssue", ex)
			' Callers must check for Nothing, because every failure ends here and none is
			' rethrown.
			Return Nothing
		End Try
	End Function
	#End Region

	#Region "Load"
	''' <summary>
	''' Load
	''' </summary>
	Public Overridable Sub Load(ByVal DocID As String)
	
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICGetICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@DocID", DocID)
					Using reader As SqlDataReader = command.ExecuteReader()
						' When no row matches, Load raises nothing and leaves every property as it
						' was. Callers that need to know the record exists can call Existe first.
						If reader.Read() Then
							 ' DocID is read without a NULL check, so a NULL here throws before
							 ' any field is assigned, and the error is logged and rethrown.
							 Me.DocID = reader.GetString(reader.GetOrdinal("DocID"))
							 ' For each non-key column, NULL becomes the same default the
							 ' constructor uses. GetString and GetDateTime throw if the column's
							 ' SQL type differs, and that error is logged and rethrown.
							 Me.DocCode = If(reader.IsDBNull(reader.GetOrdinal("DocCode")), String.Empty, reader.GetString(reader.GetOrdinal("DocCode")))
							 ' "01/01/1900" has the same day and month, so it parses to 1 January
							 ' 1900 in either day-month or month-day culture order. That equals
							 ' the constructor's New DateTime(1900,1,1).
							 Me.DocDate = If(reader.IsDBNull(reader.GetOrdinal("DocDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("DocDate")))
							 Me.DeptID = If(reader.IsDBNull(reader.GetOrdinal("DeptID")), String.Empty, reader.GetString(reader.GetOrdinal("DeptID")))
							 Me.ProjectID = If(reader.IsDBNull(reader.GetOrdinal("ProjectID")), String.Empty, reader.GetString(reader.GetOrdinal("ProjectID")))
							 Me.IssueEmpID = If(reader.IsDBNull(reader.GetOrdinal("IssueEmpID")), String.Empty, reader.GetString(reader.GetOrdinal("IssueEmpID")))
							 Me.DocType = If(reader.IsDBNull(reader.GetOrdinal("DocType")), String.Empty, reader.GetString(reader.GetOrdinal("DocType")))
							 Me.Total = If(reader.IsDBNull(reader.GetOrdinal("Total")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("Total")))
							 Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
							 Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
							 Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
							 Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
							 Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
						End If
					End Using
				End Using
			End Using
		Catch ex As Exception
			log.Error("Load", ex)
			Throw
		End Try
	End Sub

	#End Region
	
	#Region "Save"
	''' <summary>
	''' Save
	''' </summary>
	Public Function Save() As Boolean
		' A successful Insert resets IsNew, so calling Save again on the same object runs the
		' update.
		If IsNew Then
			' A failed Insert returns False and leaves IsNew True, so calling Save again retries
			' the insert rather than updating.
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			' Update runs even for an object that was never loaded. What happens when no row has
			' this DocID is decided by the stored procedure.
			Return Update()
		End If
	End Function
	''' <summary>
	''' Insert
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICAddICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@DocID", _DocID)
					' String.IsNullOrWhiteSpace sends "   " as NULL, and Load turns NULL into
					' String.Empty. Whitespace-only text therefore comes back from a save and
					' reload as an empty string.
					command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
					command.Parameters.AddWithValue("@DocDate", SetNullValue(DateIsNullOrEmpty(_DocDate), _DocDate))
					command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
					command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
					command.Parameters.AddWithValue("@IssueEmpID", SetNullValue(String.IsNullOrWhiteSpace(_IssueEmpID), _IssueEmpID))
					command.Parameters.AddWithValue("@DocType", SetNullValue(String.IsNullOrWhiteSpace(_DocType), _DocType))
					command.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					' The affected-row count is discarded, so True means only that the procedure
					' ran without raising an error.
					command.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			' The exception is swallowed here, and Save passes this False on unchanged.
			Return False
		End Try
	End Function

	''' <summary>
	''' Update
	''' </summary>
	Public Function Update() As Boolean
	
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICUpdateICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					' Update sends the same thirteen parameters with the same NULL mapping as
					' Insert, so a field added to one must be added to the other.
					command.Parameters.AddWithValue("@DocID", _DocID)
					command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
					command.Parameters.AddWithValue("@DocDate", SetNullValue(DateIsNullOrEmpty(_DocDate), _DocDate))
					command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
					command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
					command.Parameters.AddWithValue("@IssueEmpID", SetNullValue(String.IsNullOrWhiteSpace(_IssueEmpID), _IssueEmpID))
					command.Parameters.AddWithValue("@DocType", SetNullValue(String.IsNullOrWhiteSpace(_DocType), _DocType))
					command.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					' The creation fields are sent on every update as well. An object that was not
					' loaded first passes its defaults, which the mapping turns into NULL for the
					' strings and for any date DateIsNullOrEmpty treats as empty.
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					' As in Insert, the row count is ignored, so True is returned even if no row
					' matched DocID.
					command.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Update", ex)
			Return False
		End Try
	End Function

	''' <summary>
	''' Remove
	''' </summary>
	Public Shared Sub Remove(ByVal DocID As String)
	
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICDeleteICIssue", connection)
					command.CommandType = CommandType.StoredProcedure
					' Errors are logged and rethrown, so the caller is told when the
					' delete fails.
					command.Parameters.AddWithValue("@DocID", DocID)

					' Only ICDeleteICIssue runs here. Detail lines are deleted separately through
					' ICIssueDT.RemoveByDocID, which this method does not call.
					command.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub


	#End Region

	#Region "SetNullValue"
	''' <summary>
	''' SetNullValue
	''' </summary>
	''' <param name="isNullValue">Condition to set Null value</param>
	''' <param name="value">Value</param>
	''' <returns>Null when condition is true and  value when condition is false</returns>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object

		' DBNull.Value, not Nothing, is returned for an empty value. A SqlParameter whose Value is
		' Nothing is treated as unset, whereas DBNull.Value sends an explicit SQL NULL.
		If isNullValue Then
			Return DBNull.Value
		Else
			' The value is returned as Object, so AddWithValue infers the parameter's SQL type
			' from its runtime .NET type.
			Return value		
		End If
		
	End Function
	#End Region
	
End Class
