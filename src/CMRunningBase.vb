' Holds one numbering-settings row in private fields behind plain properties, and moves it to and
' from the database through stored procedures. Each procedure call opens its own connection and
' disposes it before returning. Load copies a row chosen by RunningID into the fields, and Save
' writes them back, choosing Insert or Update by the IsNew flag. Existe, GetAllCMRunning and
' Remove are shared and work from an ID alone, without an instance. On the way out, blank strings
' and dates flagged by DatabaseUtilities.DateIsNullOrEmpty become NULL through SetNullValue. On
' the way in, NULL columns become empty strings, zeros or 1900-01-01.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

''' <summary>
''' Base for one document-numbering settings row. Every database call goes through a stored
''' procedure on its own connection, and failures are logged; Existe, Load and Remove rethrow them.
''' </summary>
Public MustInherit Class CMRunningBase

#Region "Member Variables"
	Private _RunningID as Integer
	Private _ModuleName as String
	Private _MenuName as String
	Private _PrefixChar as String
	Private _FormatDate as String
	Private _ShowYear as Integer
	Private _SeparateChar as String
	Private _CountChar as Integer
	Private _LastNumber as Integer
	Private _IsRunning as String
	Private _CreateBy as String
	Private _CreateDate as DateTime
	Private _ModifyBy as String
	Private _ModifyDate as DateTime
	''' <summary>
	''' Decides between Insert and Update in Save. The constructor starts it False and Load never
	''' changes it, so code building a new row must set it True itself.
	''' </summary>
	Private _IsNew as Boolean
#End Region

#Region "Constructors"
	''' <summary>
	''' Starts the fields at the same values Load gives for NULL columns: empty strings, zeros and
	''' 1900-01-01. A fresh object and a loaded row of NULLs therefore look alike.
	''' </summary>
	Public Sub New()
		RunningID= 0
		ModuleName = String.Empty 
		MenuName = String.Empty 
		PrefixChar = String.Empty 
		FormatDate = String.Empty 
		ShowYear= 0
		SeparateChar = String.Empty 
		CountChar= 0
		LastNumber= 0
		IsRunning = String.Empty 
		CreateBy = String.Empty 
		' Placeholder date that Load also uses for a NULL CreateDate or ModifyDate. On save it is
		' sent as NULL only if DatabaseUtilities.DateIsNullOrEmpty flags it.
		CreateDate = New DateTime(1900, 1, 1)
		ModifyBy = String.Empty 
		ModifyDate = New DateTime(1900, 1, 1)
		IsNew = False
	End Sub
#End Region

#Region "Properties"
	Public Overloads Property RunningID() As Integer
		Get
			Return _RunningID
		End Get
		set(value as Integer)
			_RunningID = value
		End Set
	End Property

	Public Overloads Property ModuleName() As String
		Get
			Return _ModuleName
		End Get
		set(value as String)
			_ModuleName = value
		End Set
	End Property

	Public Overloads Property MenuName() As String
		Get
			Return _MenuName
		End Get
		set(value as String)
			_MenuName = value
		End Set
	End Property

	Public Overloads Property PrefixChar() As String
		Get
			Return _PrefixChar
		End Get
		set(value as String)
			_PrefixChar = value
		End Set
	End Property

	Public Overloads Property FormatDate() As String
		Get
			Return _FormatDate
		End Get
		set(value as String)
			_FormatDate = value
		End Set
	End Property

	Public Overloads Property ShowYear() As Integer
		Get
			Return _ShowYear
		End Get
		set(value as Integer)
			_ShowYear = value
		End Set
	End Property

	Public Overloads Property SeparateChar() As String
		Get
			Return _SeparateChar
		End Get
		set(value as String)
			_SeparateChar = value
		End Set
	End Property

	Public Overloads Property CountChar() As Integer
		Get
			Return _CountChar
		End Get
		set(value as Integer)
			_CountChar = value
		End Set
	End Property

	Public Overloads Property LastNumber() As Integer
		Get
			Return _LastNumber
		End Get
		set(value as Integer)
			_LastNumber = value
		End Set
	End Property

	Public Overloads Property IsRunning() As String
		Get
			Return _IsRunning
		End Get
		set(value as String)
			_IsRunning = value
		End Set
	End Property

	Public Overloads Property CreateBy() As String
		Get
			Return _CreateBy
		End Get
		set(value as String)
			_CreateBy = value
		End Set
	End Property

	Public Overloads Property CreateDate() As DateTime
		Get
			Return _CreateDate
		End Get
		set(value as DateTime)
			_CreateDate = value
		End Set
	End Property

	Public Overloads Property ModifyBy() As String
		Get
			Return _ModifyBy
		End Get
		set(value as String)
			_ModifyBy = value
		End Set
	End Property

	Public Overloads Property ModifyDate() As DateTime
		Get
			Return _ModifyDate
		End Get
		set(value as DateTime)
			_ModifyDate = value
		End Set
	End Property

	Public Overloads Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		set(value as Boolean)
			_IsNew = value
		End Set
	End Property

#End Region
''' <summary>
''' Shared logger for the class. Each Catch below writes the method name and the exception to it
''' before rethrowing or returning a fallback.
''' </summary>
Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMRunningBase))
#Region "Shared Methods"
	''' <summary>
	''' A connection or procedure failure is logged and rethrown, so False means the row is
	''' absent.
	''' </summary>
	Public Overloads Shared Function Existe(RunningID as Integer) As Boolean
		Try
			Using conn as SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd as SqlCommand = New SqlCommand("CMExistsCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@RunningID", RunningID)
					' An empty result gives Nothing, which converts to 0 and so counts as not
					' found. A NULL scalar throws, which is logged and rethrown.
					Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex as Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

	''' <summary>
	''' Fills a DataSet from CMGetAllCMRunning and returns its first table keyed on RunningID, so
	''' callers can use Rows.Find by ID. Unlike Existe and Load, a failure here is logged and
	''' returns Nothing, so callers must check for it. This includes a result with no table at all,
	''' which makes Tables(0) throw.
	''' </summary>
	Public Overloads Shared Function GetAllCMRunning() as DataTable
		Try
			Using conn as SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd as SqlCommand = New SqlCommand("CMGetAllCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					Dim ds as DataSet = new DataSet()
					Using da as SqlDataAdapter = New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					Dim dtCMRunning as DataTable = ds.Tables(0)
					' Setting the key makes the table refuse duplicate RunningID values. If the
					' fetched rows already hold a duplicate, this assignment throws and the method
					' returns Nothing.
					dtCMRunning.PrimaryKey = New DataColumn() {dtCMRunning.Columns("RunningID")}
					Return dtCMRunning
				End Using
			End Using
		Catch ex as Exception
			log.Error("GetAllCMRunning", ex)
			Return Nothing
		End Try
	End Function


	''' <summary>
	''' Reads the row CMGetCMRunning returns for the ID and copies each column into the properties:
	''' NULL strings become empty, NULL integers 0, and NULL dates 1900-01-01. If no row comes back,
	''' nothing changes and the object keeps its earlier values. Load alone does not tell the caller
	''' this happened, so Existe can be used to check first.
	''' </summary>
	Public Overloads Overridable Sub Load(RunningID as Integer)
		Try
			Using conn as SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd as SqlCommand = New SqlCommand("CMGetCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@RunningID", RunningID)
					Using rdr as SqlDataReader = cmd.ExecuteReader
						' Only the first row is read; any further rows the procedure returns are
						' ignored.
						If rdr.Read() Then
							' RunningID has no NULL check, so a NULL there throws and is logged
							' and rethrown.
							Me.RunningID = rdr.GetInt32(rdr.GetOrdinal("RunningID"))
							' Columns are looked up by name, so a missing column makes GetOrdinal
							' throw IndexOutOfRangeException. Fields assigned before that point
							' keep their new values when the exception leaves the method.
							ModuleName = If(rdr.IsDBNull(rdr.GetOrdinal("ModuleName")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModuleName")))
							MenuName = If(rdr.IsDBNull(rdr.GetOrdinal("MenuName")), String.Empty, rdr.GetString(rdr.GetOrdinal("MenuName")))
							PrefixChar = If(rdr.IsDBNull(rdr.GetOrdinal("PrefixChar")), String.Empty, rdr.GetString(rdr.GetOrdinal("PrefixChar")))
							FormatDate = If(rdr.IsDBNull(rdr.GetOrdinal("FormatDate")), String.Empty, rdr.GetString(rdr.GetOrdinal("FormatDate")))
							ShowYear = If(rdr.IsDBNull(rdr.GetOrdinal("ShowYear")), 0, rdr.GetInt32(rdr.GetOrdinal("ShowYear")))
							SeparateChar = If(rdr.IsDBNull(rdr.GetOrdinal("SeparateChar")), String.Empty, rdr.GetString(rdr.GetOrdinal("SeparateChar")))
							CountChar = If(rdr.IsDBNull(rdr.GetOrdinal("CountChar")), 0, rdr.GetInt32(rdr.GetOrdinal("CountChar")))
							LastNumber = If(rdr.IsDBNull(rdr.GetOrdinal("LastNumber")), 0, rdr.GetInt32(rdr.GetOrdinal("LastNumber")))
							IsRunning = If(rdr.IsDBNull(rdr.GetOrdinal("IsRunning")), String.Empty, rdr.GetString(rdr.GetOrdinal("IsRunning")))
							CreateBy = If(rdr.IsDBNull(rdr.GetOrdinal("CreateBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("CreateBy")))
							' The NULL fallback matches the constructor default. 01/01/1900 gives
							' the same date whether the culture reads month or day first.
							CreateDate = If(rdr.IsDBNull(rdr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("CreateDate")))
							ModifyBy = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModifyBy")))
							ModifyDate = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ModifyDate")))
						End If
					End Using
				End Using
			End Using
		Catch ex as Exception
			log.Error("Load", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' IsNew is cleared after a successful insert, so a later Save runs Update.
	''' </summary>
	Public Overloads Function Save() As Boolean
		If IsNew Then
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			' With IsNew False, Update runs even if no row with this RunningID exists. The result
			' is True whenever the procedure raises no error, because the affected row count is
			' not checked.
			Return Update()
		End If
	End Function

	''' <summary>
	''' Sends all fourteen fields to CMAddCMRunning and returns True once the procedure runs without
	''' error. A failure is logged and returns False instead of throwing, so the caller of Save sees
	''' only the Boolean. Being private, it is reached only through Save, which then clears IsNew.
	''' </summary>
	Private Overloads Function Insert() As Boolean
		Try
			Using conn As SqlConnection = new SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As SqlCommand = New SqlCommand("CMAddCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@RunningID", _RunningID)
					' Nothing, empty and whitespace-only strings all go out as NULL. A ModuleName
					' of three spaces saved here therefore comes back from Load as an empty
					' string.
					cmd.Parameters.AddWithValue("@ModuleName", SetNullValue(String.IsNullOrWhiteSpace(_ModuleName), _ModuleName))
					cmd.Parameters.AddWithValue("@MenuName", SetNullValue(String.IsNullOrWhiteSpace(_MenuName), _MenuName))
					cmd.Parameters.AddWithValue("@PrefixChar", SetNullValue(String.IsNullOrWhiteSpace(_PrefixChar), _PrefixChar))
					cmd.Parameters.AddWithValue("@FormatDate", SetNullValue(String.IsNullOrWhiteSpace(_FormatDate), _FormatDate))
					' Integer fields are sent as plain values, so 0 is stored as 0 rather than
					' NULL. Load would also read a NULL in these columns back as 0.
					cmd.Parameters.AddWithValue("@ShowYear", _ShowYear)
					cmd.Parameters.AddWithValue("@SeparateChar", SetNullValue(String.IsNullOrWhiteSpace(_SeparateChar), _SeparateChar))
					cmd.Parameters.AddWithValue("@CountChar", _CountChar)
					cmd.Parameters.AddWithValue("@LastNumber", _LastNumber)
					cmd.Parameters.AddWithValue("@IsRunning", SetNullValue(String.IsNullOrWhiteSpace(_IsRunning), _IsRunning))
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
	''' Sends the same fourteen parameters as Insert, converted to NULL by the same rules, but to
	''' CMUpdateCMRunning. It is public, so it can be called without Save, and it leaves IsNew
	''' untouched.
	''' </summary>
	Public Overloads Function Update() As Boolean
		Try
			Using conn As SqlConnection = new SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As SqlCommand = New SqlCommand("CMUpdateCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@RunningID", _RunningID)
					cmd.Parameters.AddWithValue("@ModuleName", SetNullValue(String.IsNullOrWhiteSpace(_ModuleName), _ModuleName))
					cmd.Parameters.AddWithValue("@MenuName", SetNullValue(String.IsNullOrWhiteSpace(_MenuName), _MenuName))
					cmd.Parameters.AddWithValue("@PrefixChar", SetNullValue(String.IsNullOrWhiteSpace(_PrefixChar), _PrefixChar))
					cmd.Parameters.AddWithValue("@FormatDate", SetNullValue(String.IsNullOrWhiteSpace(_FormatDate), _FormatDate))
					cmd.Parameters.AddWithValue("@ShowYear", _ShowYear)
					cmd.Parameters.AddWithValue("@SeparateChar", SetNullValue(String.IsNullOrWhiteSpace(_SeparateChar), _SeparateChar))
					cmd.Parameters.AddWithValue("@CountChar", _CountChar)
					cmd.Parameters.AddWithValue("@LastNumber", _LastNumber)
					cmd.Parameters.AddWithValue("@IsRunning", SetNullValue(String.IsNullOrWhiteSpace(_IsRunning), _IsRunning))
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
	''' Gives the caller no result. A failed delete is logged and rethrown.
	''' </summary>
	Public Overloads Shared Sub Remove(RunningID as Integer)
		Try
			Using conn as SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd as SqlCommand = New SqlCommand("CMDeleteCMRunning", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@RunningID", RunningID)
					' Deleting an ID that has no row raises nothing here, since the count from
					' ExecuteNonQuery is discarded.
					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex as Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

	''' <summary>
	''' Returns DBNull.Value when the flag is True, otherwise the value unchanged. For example,
	''' (True, "  ") gives DBNull.Value and (False, "ABC") gives "ABC". Taking Object lets one
	''' helper serve both strings and dates.
	''' </summary>
	Private Overloads Function SetNullValue(isNullValue As Boolean, value As Object) As Object
		Return If(isNullValue, DBNull.Value, value)
	End Function
#End Region
End Class
