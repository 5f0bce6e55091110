Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports System.Collections.Generic
Imports System.Text

''' <summary>
''' Holds one contact row and its stored-procedure CRUD. Every call opens and disposes its own
''' connection, so no transaction spans two calls.
''' </summary>
Public MustInherit Class CMVendorContactBase
#Region "Member"

	''' <summary>
	''' The Logger instance
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMVendorContactBase))

	Private _ContactID As String
	Private _VendorID As String
	Private _ContactName As String
	Private _ContactTel As String
	Private _ContactEmail As String
	Private _ContactRemark As String
	Private _PositionName As String
	Private _IsDefault As String
	Private _ListNo As Int16
	''' <summary>
	''' Save uses this to choose between Insert and Update.
	''' </summary>
	Private _IsNew As Boolean

#End Region

#Region "Property"

	''' <summary>
	''' Gets or sets the ContactID field
	''' </summary>
	Public Property ContactID() As String
		Get
			Return _ContactID
		End Get
		Set(value As String)
			_ContactID = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the VendorID field
	''' </summary>
	Public Property VendorID() As String
		Get
			Return _VendorID
		End Get
		Set(value As String)
			_VendorID = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the ContactName field
	''' </summary>
	Public Property ContactName() As String
		Get
			Return _ContactName
		End Get
		Set(value As String)
			_ContactName = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the ContactTel field
	''' </summary>
	Public Property ContactTel() As String
		Get
			Return _ContactTel
		End Get
		Set(value As String)
			_ContactTel = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the ContactEmail field
	''' </summary>
	Public Property ContactEmail() As String
		Get
			Return _ContactEmail
		End Get
		Set(value As String)
			_ContactEmail = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the ContactRemark field
	''' </summary>
	Public Property ContactRemark() As String
		Get
			Return _ContactRemark
		End Get
		Set(value As String)
			_ContactRemark = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the PositionName field
	''' </summary>
	Public Property PositionName() As String
		Get
			Return _PositionName
		End Get
		Set(value As String)
			_PositionName = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the IsDefault field
	''' </summary>
	Public Property IsDefault() As String
		Get
			Return _IsDefault
		End Get
		Set(value As String)
			_IsDefault = value
		End Set
	End Property
	''' <summary>
	''' Gets or sets the ListNo field
	''' </summary>
	Public Property ListNo() As Int16
		Get
			Return _ListNo
		End Get
		Set(value As Int16)
			_ListNo = value
		End Set
	End Property

	''' <summary>
	''' Gets or sets a value indicating whether this object is new
	''' </summary>
	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(value As Boolean)
			_IsNew = value
		End Set
	End Property

	''' <summary>
	''' Create instance and fill the default values.
	''' </summary>
	Public Sub New()
		' Text fields start empty, and Insert and Update send empty text as NULL. ContactID is
		' sent as it is, so it must be set before saving.
		ContactID = String.Empty
		VendorID = String.Empty
		ContactName = String.Empty
		ContactTel = String.Empty
		ContactEmail = String.Empty
		ContactRemark = String.Empty
		PositionName = String.Empty
		IsDefault = String.Empty
		ListNo = 0
		' With IsNew False, Save updates. Set it True to insert a new row.
		IsNew = False
	End Sub

#End Region

	Public Shared Function Existe(ByVal ContactID As String) As Boolean

		Dim Result As Boolean = False

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMExistsCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", ContactID)
					' No row gives Nothing, which converts to 0 and so False. A NULL scalar throws
					' on conversion; it and any other failure are logged and rethrown.
					Result = (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
				End Using

			End Using

		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try

		Return Result

	End Function

	''' <summary>
	''' Get a list of all CMVendorContact
	''' </summary>
	''' <returns>A DataTable containing zero or more rows</returns>
	Public Shared Function GetAllCMVendorContact() As DataTable

		Dim Result As DataTable

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMGetAllCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					Dim ds As DataSet = New DataSet()

					Using Adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
						Adapter.Fill(ds)
					End Using

					' Only the first result set is used. If the procedure returns none, Tables(0)
					' throws and Nothing is returned.
					Dim Table As DataTable = ds.Tables(0)
					Table.PrimaryKey = {Table.Columns("ContactID")}

					Result = Table
				End Using

			End Using

		Catch ex As Exception
			log.Error("GetAllCMVendorContact", ex)
			Result = Nothing
		End Try

		Return Result

	End Function

	''' <summary>
	''' Loads the current object from database
	''' </summary>
	''' <param name="ContactID">A CMVendorContact ContactID</param>
	Public Overridable Sub Load(ByVal ContactID As String)

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMGetCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", ContactID)

					Using dr As SqlDataReader = cmd.ExecuteReader()

						' Only the first row is read. If none comes back, the object keeps its
						' previous values, so "not found" looks the same as success.
						If dr.Read() Then
							' ContactID is read without a null check, so a NULL id throws before
							' any field changes.
							Me.ContactID = dr.GetString(dr.GetOrdinal("ContactID"))
							Me.VendorID = If(dr.IsDBNull(dr.GetOrdinal("VendorID")), String.Empty, dr.GetString(dr.GetOrdinal("VendorID")))
							Me.ContactName = If(dr.IsDBNull(dr.GetOrdinal("ContactName")), String.Empty, dr.GetString(dr.GetOrdinal("ContactName")))
							Me.ContactTel = If(dr.IsDBNull(dr.GetOrdinal("ContactTel")), String.Empty, dr.GetString(dr.GetOrdinal("ContactTel")))
							Me.ContactEmail = If(dr.IsDBNull(dr.GetOrdinal("ContactEmail")), String.Empty, dr.GetString(dr.GetOrdinal("ContactEmail")))
							Me.ContactRemark = If(dr.IsDBNull(dr.GetOrdinal("ContactRemark")), String.Empty, dr.GetString(dr.GetOrdinal("ContactRemark")))
							Me.PositionName = If(dr.IsDBNull(dr.GetOrdinal("PositionName")), String.Empty, dr.GetString(dr.GetOrdinal("PositionName")))
							Me.IsDefault = If(dr.IsDBNull(dr.GetOrdinal("IsDefault")), String.Empty, dr.GetString(dr.GetOrdinal("IsDefault")))
							' GetInt16 needs a smallint column. Any other type throws after the
							' text fields are already overwritten, leaving a partly loaded object;
							' the error is logged and rethrown.
							Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), CType(0, Int16), dr.GetInt16(dr.GetOrdinal("ListNo")))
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
	''' Save the current object to database
	''' </summary>
	Public Function Save() As Boolean

		' IsNew is cleared after a successful insert, so calling Save again on the same object
		' runs Update.
		If (IsNew) Then
			Dim Result As Boolean = Insert()
			If (Result) Then
				IsNew = False
			End If
			Return Result
		Else
			Return Update()
		End If

	End Function

	Private Function Insert() As Boolean

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMAddCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", _ContactID)
					' Null, empty or whitespace-only values are stored as NULL, so "  " becomes
					' NULL. Other values are sent untrimmed.
					cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
					cmd.Parameters.AddWithValue("@ContactName", SetNullValue(String.IsNullOrWhiteSpace(_ContactName), _ContactName))
					cmd.Parameters.AddWithValue("@ContactTel", SetNullValue(String.IsNullOrWhiteSpace(_ContactTel), _ContactTel))
					cmd.Parameters.AddWithValue("@ContactEmail", SetNullValue(String.IsNullOrWhiteSpace(_ContactEmail), _ContactEmail))
					cmd.Parameters.AddWithValue("@ContactRemark", SetNullValue(String.IsNullOrWhiteSpace(_ContactRemark), _ContactRemark))
					cmd.Parameters.AddWithValue("@PositionName", SetNullValue(String.IsNullOrWhiteSpace(_PositionName), _PositionName))
					cmd.Parameters.AddWithValue("@IsDefault", SetNullValue(String.IsNullOrWhiteSpace(_IsDefault), _IsDefault))
					cmd.Parameters.AddWithValue("@ListNo", _ListNo)
					cmd.ExecuteNonQuery()
				End Using

			End Using

			' The affected-row count is ignored. True only means no exception was raised.
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try

	End Function

	''' <summary>
	''' Public, unlike Insert, so it can be called without going through IsNew. An unknown ContactID
	''' still returns True unless the procedure raises an error.
	''' </summary>
	Public Function Update() As Boolean

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMUpdateCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", _ContactID)
					cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
					cmd.Parameters.AddWithValue("@ContactName", SetNullValue(String.IsNullOrWhiteSpace(_ContactName), _ContactName))
					cmd.Parameters.AddWithValue("@ContactTel", SetNullValue(String.IsNullOrWhiteSpace(_ContactTel), _ContactTel))
					cmd.Parameters.AddWithValue("@ContactEmail", SetNullValue(String.IsNullOrWhiteSpace(_ContactEmail), _ContactEmail))
					cmd.Parameters.AddWithValue("@ContactRemark", SetNullValue(String.IsNullOrWhiteSpace(_ContactRemark), _ContactRemark))
					cmd.Parameters.AddWithValue("@PositionName", SetNullValue(String.IsNullOrWhiteSpace(_PositionName), _PositionName))
					cmd.Parameters.AddWithValue("@IsDefault", SetNullValue(String.IsNullOrWhiteSpace(_IsDefault), _IsDefault))
					cmd.Parameters.AddWithValue("@ListNo", _ListNo)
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
	''' Delete a single row
	''' </summary>
	''' <param name="ContactID">A CMVendorContact ContactID</param>
	Public Shared Sub Remove(ByVal ContactID As String)

		' Errors are logged and rethrown, so the caller learns that the delete failed.
		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMDeleteCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", ContactID)
					cmd.ExecuteNonQuery()
				End Using

			End Using

		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try

	End Sub

	''' <summary>
	''' Maps a flagged value to DBNull.Value so the parameter is sent as SQL NULL rather than as an
	''' empty string.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		If (isNullValue) Then
			Return DBNull.Value
		Else
			Return value
		End If
	End Function


End Class
