' Holds one customer shipment address and moves it between memory and the database through stored
' procedures. Load fills the fields from a single row, and Save chooses between the private Insert
' and the public Update by the IsNew flag. The shared Existe, GetAllCMCustomerShipment and Remove
' work by ShipmentID without an instance. Writes pass every string field except ShipmentID through
' SetNullValue, so blank or whitespace values are stored as NULL, and Load turns NULL back into an
' empty string. A value of three spaces therefore comes back as an empty string after a save and
' reload.
Imports Microsoft.Data.SqlClient

'''	<summary>
'''CMCustomerShipment Base class
'''	</summary>
Public MustInherit Class CMCustomerShipmentBase

#Region "	Members "

	''' <summary>
	''' Every database method here catches its own exceptions and logs them. Load, Existe and
	''' Remove then rethrow; the others return a default (False or Nothing), and their callers
	''' see a failure only through the return value or the log.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMCustomerShipmentBase))

	''' <summary>
	''' Key of the row. It is sent as-is on Insert and Update, never through SetNullValue, and Load
	''' reads it back without a null check.
	''' </summary>
	Private _ShipmentID As String
	Private _CustID As String
	Private _ShipmentName As String
	Private _ShipmentAddr1 As String
	Private _ShipmentAddr2 As String
	Private _ShipmentAddr3 As String
	Private _ShipmentAddr4 As String
	Private _ShipmentRemark As String
	Private _ContactName As String
	Private _ContactTel As String
	''' <summary>
	''' Kept as text, not Boolean; the value is stored exactly as set, except that blanks become
	''' NULL.
	''' </summary>
	Private _IsDefault As String
	''' <summary>
	''' Stored as Short to match GetInt16 in Load. Unlike the strings, 0 is written as 0, not NULL.
	''' </summary>
	Private _ListNo As Short
	''' <summary>
	''' Only steers Save; it is never sent to the database, and Load leaves it unchanged.
	''' </summary>
	Private _IsNew As Boolean

#End Region

#Region "	Properties	"

	''' <summary>
	''' Properties are plain pass-throughs with no validation, so any value, including Nothing,
	''' reaches Insert and Update unchanged.
	''' </summary>
	Public Property ShipmentID() As String
		Get
			Return _ShipmentID
		End Get
		Set(ByVal Value As String)
			_ShipmentID = Value
		End Set
	End Property

	Public Property CustID() As String
		Get
			Return _CustID
		End Get
		Set(ByVal Value As String)
			_CustID = Value
		End Set
	End Property

	Public Property ShipmentName() As String
		Get
			Return _ShipmentName
		End Get
		Set(ByVal Value As String)
			_ShipmentName = Value
		End Set
	End Property

	Public Property ShipmentAddr1() As String
		Get
			Return _ShipmentAddr1
		End Get
		Set(ByVal Value As String)
			_ShipmentAddr1 = Value
		End Set
	End Property

	Public Property ShipmentAddr2() As String
		Get
			Return _ShipmentAddr2
		End Get
		Set(ByVal Value As String)
			_ShipmentAddr2 = Value
		End Set
	End Property

	Public Property ShipmentAddr3() As String
		Get
			Return _ShipmentAddr3
		End Get
		Set(ByVal Value As String)
			_ShipmentAddr3 = Value
		End Set
	End Property

	Public Property ShipmentAddr4() As String
		Get
			Return _ShipmentAddr4
		End Get
		Set(ByVal Value As String)
			_ShipmentAddr4 = Value
		End Set
	End Property

	Public Property ShipmentRemark() As String
		Get
			Return _ShipmentRemark
		End Get
		Set(ByVal Value As String)
			_ShipmentRemark = Value
		End Set
	End Property

	Public Property ContactName() As String
		Get
			Return _ContactName
		End Get
		Set(ByVal Value As String)
			_ContactName = Value
		End Set
	End Property

	Public Property ContactTel() As String
		Get
			Return _ContactTel
		End Get
		Set(ByVal Value As String)
			_ContactTel = Value
		End Set
	End Property

	Public Property IsDefault() As String
		Get
			Return _IsDefault
		End Get
		Set(ByVal Value As String)
			_IsDefault = Value
		End Set
	End Property

	Public Property ListNo() As Short
		Get
			Return _ListNo
		End Get
		Set(ByVal Value As Short)
			_ListNo = Value
		End Set
	End Property

	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(ByVal Value As Boolean)
			_IsNew = Value
		End Set
	End Property

#End Region

#Region "	Constructors	"

	''' <summary>
	''' IsNew starts False, so a caller building a fresh record must set IsNew to True and assign
	''' ShipmentID before Save. Otherwise Save runs Update against a row that may not exist.
	''' </summary>
	Public Sub New()
		ShipmentID = String.Empty
		CustID = String.Empty
		ShipmentName = String.Empty
		ShipmentAddr1 = String.Empty
		ShipmentAddr2 = String.Empty
		ShipmentAddr3 = String.Empty
		ShipmentAddr4 = String.Empty
		ShipmentRemark = String.Empty
		ContactName = String.Empty
		ContactTel = String.Empty
		IsDefault = String.Empty
		ListNo = 0
		IsNew = False
	End Sub

#End Region

#Region "	Shared Methods	"

	Public Shared Function Existe(ByVal ShipmentID As String) As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMExistsCMCustomerShipment", sqlconnection)

					sqlcommand.CommandType = CommandType.StoredProcedure

					sqlcommand.Parameters.AddWithValue("@ShipmentID", ShipmentID)

					' A count of zero gives False. A database error is logged and rethrown, so
					' "not found" and "failed" do not look the same to callers.
					Return (Convert.ToInt32(sqlcommand.ExecuteScalar())) > 0

				End Using

			End Using

		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try

	End Function

	Public Shared Function GetAllCMCustomerShipment() As DataTable

		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMGetAllCMCustomerShipment", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure

					' A DataSet is used here, while the CMCustType search fills a DataTable
					' directly; both hand back one table keyed on its ID column.
					Dim ds As New DataSet
					Using da As New SqlDataAdapter(sqlcommand)
						da.Fill(ds)
					End Using

					' Only the first table is kept. If the procedure returns no result set,
					' Tables(0) throws, and the method logs and returns Nothing.
					Dim dt As DataTable = ds.Tables(0)
					' Keying on ShipmentID enables Rows.Find. Duplicate ShipmentIDs make this
					' assignment throw and also lead to Nothing.
					dt.PrimaryKey = New DataColumn() {dt.Columns("ShipmentID")}

					Return dt

				End Using

			End Using

		Catch ex As Exception
			log.Error("GetAllCMCustomerShipment", ex)
			Return Nothing
		End Try

	End Function

#End Region

#Region "	Public Methods	"

	''' <summary>
	''' Overwrites the fields only when a row comes back. With no matching row, Read returns False
	''' and the object keeps whatever values it had, with no signal to the caller. IsNew is not
	''' touched either way.
	''' </summary>
	Public Overridable Sub Load(ByVal ShipmentID As String)
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMGetCMCustomerShipment", sqlconnection)

					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@ShipmentID", ShipmentID)

					' The reader is disposed before the connection. Only the first row is read,
					' and any further rows from the procedure are ignored.
					Using sqlReader As SqlDataReader = sqlcommand.ExecuteReader()
						If sqlReader.Read() Then
							' ShipmentID has no IsDBNull guard, so a NULL key makes GetString
							' throw, which is logged and rethrown.
							Me.ShipmentID = sqlReader.GetString(sqlReader.GetOrdinal("ShipmentID"))
							Me.CustID = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("CustID")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("CustID")))
							Me.ShipmentName = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentName")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentName")))
							Me.ShipmentAddr1 = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentAddr1")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentAddr1")))
							Me.ShipmentAddr2 = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentAddr2")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentAddr2")))
							Me.ShipmentAddr3 = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentAddr3")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentAddr3")))
							Me.ShipmentAddr4 = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentAddr4")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentAddr4")))
							Me.ShipmentRemark = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShipmentRemark")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShipmentRemark")))
							Me.ContactName = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ContactName")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ContactName")))
							Me.ContactTel = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ContactTel")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ContactTel")))
							Me.IsDefault = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("IsDefault")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("IsDefault")))
							' CShort(0) keeps both branches of If typed as Short. GetInt16
							' requires a smallint column and throws on any other type.
							Me.ListNo = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ListNo")), CShort(0), sqlReader.GetInt16(sqlReader.GetOrdinal("ListNo")))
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
	''' A successful Insert resets IsNew, so a second Save on the same object calls Update.
	''' </summary>
	Public Function Save() As Boolean
		' If Insert fails, IsNew stays True, so a retry calls Insert again instead of Update.
		If IsNew Then
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			Return Update()
		End If
	End Function

	''' <summary>
	''' Returns True once ExecuteNonQuery finishes without an exception, whatever the affected row
	''' count. Failures are logged and reported only as False.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMAddCMCustomerShipment", sqlconnection)

					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@ShipmentID", _ShipmentID)
					' String.IsNullOrWhiteSpace is True for Nothing, empty and whitespace-only
					' text, so Nothing, an empty string or a lone tab all become DBNull. Any other
					' text is sent untrimmed.
					sqlcommand.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
					sqlcommand.Parameters.AddWithValue("@ShipmentName", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentName), _ShipmentName))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr1", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr1), _ShipmentAddr1))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr2", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr2), _ShipmentAddr2))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr3", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr3), _ShipmentAddr3))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr4", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr4), _ShipmentAddr4))
					sqlcommand.Parameters.AddWithValue("@ShipmentRemark", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentRemark), _ShipmentRemark))
					sqlcommand.Parameters.AddWithValue("@ContactName", SetNullValue(String.IsNullOrWhiteSpace(_ContactName), _ContactName))
					sqlcommand.Parameters.AddWithValue("@ContactTel", SetNullValue(String.IsNullOrWhiteSpace(_ContactTel), _ContactTel))
					sqlcommand.Parameters.AddWithValue("@IsDefault", SetNullValue(String.IsNullOrWhiteSpace(_IsDefault), _IsDefault))
					' ListNo goes through unchanged, so an unset ListNo is stored as 0.
					sqlcommand.Parameters.AddWithValue("@ListNo", _ListNo)

					sqlcommand.ExecuteNonQuery()
				End Using

			End Using

			' Reached only after the Using blocks have closed the connection, so True means the
			' call completed, not that a row was written.
			Return True

		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try

	End Function

	''' <summary>
	''' Public, so callers can bypass Save. It never changes IsNew, and it reports True even when no
	''' row matches ShipmentID, since the affected count from ExecuteNonQuery is ignored.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMUpdateCMCustomerShipment", sqlconnection)

					sqlcommand.CommandType = CommandType.StoredProcedure

					' ShipmentID picks the row to change and is not itself nulled; the parameter
					' list matches Insert's field for field.
					sqlcommand.Parameters.AddWithValue("@ShipmentID", _ShipmentID)
					sqlcommand.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
					sqlcommand.Parameters.AddWithValue("@ShipmentName", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentName), _ShipmentName))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr1", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr1), _ShipmentAddr1))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr2", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr2), _ShipmentAddr2))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr3", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr3), _ShipmentAddr3))
					sqlcommand.Parameters.AddWithValue("@ShipmentAddr4", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentAddr4), _ShipmentAddr4))
					sqlcommand.Parameters.AddWithValue("@ShipmentRemark", SetNullValue(String.IsNullOrWhiteSpace(_ShipmentRemark), _ShipmentRemark))
					sqlcommand.Parameters.AddWithValue("@ContactName", SetNullValue(String.IsNullOrWhiteSpace(_ContactName), _ContactName))
					sqlcommand.Parameters.AddWithValue("@ContactTel", SetNullValue(String.IsNullOrWhiteSpace(_ContactTel), _ContactTel))
					sqlcommand.Parameters.AddWithValue("@IsDefault", SetNullValue(String.IsNullOrWhiteSpace(_IsDefault), _IsDefault))
					sqlcommand.Parameters.AddWithValue("@ListNo", _ListNo)

					sqlcommand.ExecuteNonQuery()
				End Using

			End Using

			Return True

		Catch ex As Exception
			log.Error("Update", ex)
			Return False
		End Try

	End Function

#End Region

#Region "	Shared Remove Methods	"

	''' <summary>
	''' This returns no result, so callers cannot tell whether a row was deleted. Errors are
	''' logged and rethrown.
	''' </summary>
	Public Shared Sub Remove(ByVal ShipmentID As String)
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()
				Using sqlcommand As New SqlCommand("CMDeleteCMCustomerShipment", sqlconnection)

					sqlcommand.CommandType = CommandType.StoredProcedure

					sqlcommand.Parameters.AddWithValue("@ShipmentID", ShipmentID)

					sqlcommand.ExecuteNonQuery()
				End Using

			End Using

		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub
#End Region

#Region "	Helper Methods	"

	''' <summary>
	''' Returns DBNull.Value when the flag is set and otherwise passes the value through untouched.
	''' For example, (True, "x") gives DBNull, while (False, " A1 ") gives " A1 " with its spaces
	''' kept.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		If isNullValue Then
			Return DBNull.Value
		End If
		Return value
	End Function

#End Region

End Class 'CMCustomerShipmentBase
