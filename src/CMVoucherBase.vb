' Reads and writes one voucher row through SQL Server stored procedures, with shared methods that
' check, list and delete by ID and instance methods that load and save. Every call opens its own
' connection from DatabaseUtilities.ConnectionString, so that property must be set before any of
' them runs. Save sends the object to Insert or Update according to IsNew. Blank strings, an empty
' image and the dates DatabaseUtilities treats as empty are written as NULL, and Load turns NULLs
' back into empty strings, an empty image and 1 January 1900. Failures are handled unevenly:
' Existe, Load and Remove log and rethrow, GetAllCMVoucher returns Nothing, and Insert and Update
' return False.
Imports Microsoft.Data.SqlClient
Imports log4net

Public MustInherit Class CMVoucherBase

	''' <summary>
	''' One logger is shared by every instance and every subclass, and it is named after the base
	''' type.
	''' </summary>
	Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMVoucherBase))

	Private _VoucherID As String
	Public Property VoucherID() As String
		Get
			Return _VoucherID
		End Get
		Set(ByVal value As String)
			_VoucherID = value
		End Set
	End Property

	Private _VoucherCode As String
	Public Property VoucherCode() As String
		Get
			Return _VoucherCode
		End Get
		Set(ByVal value As String)
			_VoucherCode = value
		End Set
	End Property

	Private _VoucherName As String
	Public Property VoucherName() As String
		Get
			Return _VoucherName
		End Get
		Set(ByVal value As String)
			_VoucherName = value
		End Set
	End Property

	Private _VoucherNameEng As String
	Public Property VoucherNameEng() As String
		Get
			Return _VoucherNameEng
		End Get
		Set(ByVal value As String)
			_VoucherNameEng = value
		End Set
	End Property

	Private _VoucherType As String
	Public Property VoucherType() As String
		Get
			Return _VoucherType
		End Get
		Set(ByVal value As String)
			_VoucherType = value
		End Set
	End Property

	Private _VoucherValue As Decimal
	Public Property VoucherValue() As Decimal
		Get
			Return _VoucherValue
		End Get
		Set(ByVal value As Decimal)
			_VoucherValue = value
		End Set
	End Property

	''' <summary>
	''' Nothing and an empty array are treated alike when saving: both are sent as NULL.
	''' </summary>
	Private _VoucherImage() As Byte
	Public Property VoucherImage() As Byte()
		Get
			Return _VoucherImage
		End Get
		Set(ByVal value() As Byte)
			_VoucherImage = value
		End Set
	End Property

	Private _IssueDate As DateTime
	Public Property IssueDate() As DateTime
		Get
			Return _IssueDate
		End Get
		Set(ByVal value As DateTime)
			_IssueDate = value
		End Set
	End Property

	Private _ExpiryDate As DateTime
	Public Property ExpiryDate() As DateTime
		Get
			Return _ExpiryDate
		End Get
		Set(ByVal value As DateTime)
			_ExpiryDate = value
		End Set
	End Property

	''' <summary>
	''' The constructor sets this to "N", but Load turns a NULL column into an empty string, and
	''' Insert and Update write an empty string back as NULL.
	''' </summary>
	Private _IsCancel As String
	Public Property IsCancel() As String
		Get
			Return _IsCancel
		End Get
		Set(ByVal value As String)
			_IsCancel = value
		End Set
	End Property

	Private _Remark As String
	Public Property Remark() As String
		Get
			Return _Remark
		End Get
		Set(ByVal value As String)
			_Remark = value
		End Set
	End Property

	Private _CreateBy As String
	Public Property CreateBy() As String
		Get
			Return _CreateBy
		End Get
		Set(ByVal value As String)
			_CreateBy = value
		End Set
	End Property

	Private _CreateDate As DateTime
	Public Property CreateDate() As DateTime
		Get
			Return _CreateDate
		End Get
		Set(ByVal value As DateTime)
			_CreateDate = value
		End Set
	End Property

	Private _ModifyBy As String
	Public Property ModifyBy() As String
		Get
			Return _ModifyBy
		End Get
		Set(ByVal value As String)
			_ModifyBy = value
		End Set
	End Property

	Private _ModifyDate As DateTime
	Public Property ModifyDate() As DateTime
		Get
			Return _ModifyDate
		End Get
		Set(ByVal value As DateTime)
			_ModifyDate = value
		End Set
	End Property

	''' <summary>
	''' Save reads this to choose between Insert and Update. The constructor sets False, so a caller
	''' building a record that is not yet stored must set True first, or Save runs Update instead.
	''' </summary>
	Private _IsNew As Boolean
	Public Property IsNew() As Boolean
		Get
			Return _IsNew
		End Get
		Set(ByVal value As Boolean)
			_IsNew = value
		End Set
	End Property

	''' <summary>
	''' The defaults match what Load uses for NULL columns, except IsCancel. 1 January 1900 is one
	''' of the dates DateIsNullOrEmpty treats as empty, so a date left at its default is sent as
	''' NULL. VoucherValue stays 0 and is sent as 0, not NULL.
	''' </summary>
	Public Sub New()
		VoucherID = String.Empty
		VoucherCode = String.Empty
		VoucherName = String.Empty
		VoucherNameEng = String.Empty
		VoucherType = String.Empty
		VoucherValue = 0
		VoucherImage = New Byte() {}
		IssueDate = New DateTime(1900, 1, 1)
		ExpiryDate = New DateTime(1900, 1, 1)
		IsCancel = "N"
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = New DateTime(1900, 1, 1)
		ModifyBy = String.Empty
		ModifyDate = New DateTime(1900, 1, 1)
		IsNew = False
	End Sub

	''' <summary>
	''' Returns True only when the procedure's scalar converts to a number above zero. A null scalar
	''' converts to 0, giving False. Any failure, including an unset connection string, is logged
	''' and rethrown rather than read as a missing voucher.
	''' </summary>
	Public Shared Function Existe(ByVal VoucherID As String) As Boolean

		Dim returnValue As Boolean
		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMExistsCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					command.Parameters.AddWithValue("@VoucherID", VoucherID)

					' With no row, ExecuteScalar returns Nothing, and Convert.ToInt32 turns that
					' into 0, giving False. A scalar of 1 gives True.
					returnValue = Convert.ToInt32(command.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try


		Return returnValue

	End Function

	''' <summary>
	''' Returns the first result table with VoucherID as its primary key, so callers can look rows
	''' up with Rows.Find. Any error returns Nothing instead of throwing, so callers must check for
	''' it.
	''' </summary>
	Public Shared Function GetAllCMVoucher() As DataTable

		Dim returnTable As DataTable
		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMGetAllCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					Dim ds As New DataSet()
					Using adapter As New SqlDataAdapter(command)
						adapter.Fill(ds)
					End Using

					' If the procedure returns no result set, Tables(0) throws. If VoucherID
					' values repeat, setting PrimaryKey throws. Either way the catch below returns
					' Nothing.
					returnTable = ds.Tables(0)
					returnTable.PrimaryKey = New DataColumn() {returnTable.Columns("VoucherID")}

				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMVoucher", ex)
			returnTable = Nothing
		End Try


		Return returnTable

	End Function

	''' <summary>
	''' Fills this instance from the first row only. If no row matches, the properties keep their
	''' previous values and nothing tells the caller. An error is logged and rethrown.
	''' </summary>
	Public Overridable Sub Load(ByVal VoucherID As String)

		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMGetCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					command.Parameters.AddWithValue("@VoucherID", VoucherID)

					Using reader As SqlDataReader = command.ExecuteReader()

						' Only the first row is read. Any further rows are ignored.
						If (reader.Read()) Then
							' VoucherID has no null check, unlike the other columns; a NULL here
							' throws, and the error is logged and rethrown with the fields left as they were.
							Me.VoucherID = reader.GetString(reader.GetOrdinal("VoucherID"))

							' Each property is assigned in turn. A failure from here on, such as a
							' missing column or a type mismatch, leaves the earlier properties
							' already overwritten and the later ones unchanged.
							Me.VoucherCode = If(reader.IsDBNull(reader.GetOrdinal("VoucherCode")), String.Empty, reader.GetString(reader.GetOrdinal("VoucherCode")))

							Me.VoucherName = If(reader.IsDBNull(reader.GetOrdinal("VoucherName")), String.Empty, reader.GetString(reader.GetOrdinal("VoucherName")))

							Me.VoucherNameEng = If(reader.IsDBNull(reader.GetOrdinal("VoucherNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("VoucherNameEng")))

							Me.VoucherType = If(reader.IsDBNull(reader.GetOrdinal("VoucherType")), String.Empty, reader.GetString(reader.GetOrdinal("VoucherType")))

							Me.VoucherValue = If(reader.IsDBNull(reader.GetOrdinal("VoucherValue")), 0D, reader.GetDecimal(reader.GetOrdinal("VoucherValue")))

							' TryCast gives Nothing if the column does not hold a byte array, so
							' VoucherImage can end up as Nothing. Insert and Update send that as
							' NULL.
							Me.VoucherImage = If(reader.IsDBNull(reader.GetOrdinal("VoucherImage")), New Byte() {}, TryCast(reader("VoucherImage"), Byte()))

							' "01/01/1900" gives 1 January 1900 whichever order of day and month
							' the culture uses. That date is in DateIsNullOrEmpty's list, so a
							' NULL date that is loaded and then saved goes back as NULL.
							Me.IssueDate = If(reader.IsDBNull(reader.GetOrdinal("IssueDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("IssueDate")))

							Me.ExpiryDate = If(reader.IsDBNull(reader.GetOrdinal("ExpiryDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ExpiryDate")))

							Me.IsCancel = If(reader.IsDBNull(reader.GetOrdinal("IsCancel")), String.Empty, reader.GetString(reader.GetOrdinal("IsCancel")))

							Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))

							Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))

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

	''' <summary>
	''' IsNew chooses the procedure. A successful Insert clears IsNew, so a second Save on the same
	''' object calls Update.
	''' </summary>
	Public Function Save() As Boolean

		If (IsNew) Then
			Dim inserted As Boolean = Insert()
			' IsNew is cleared only on success. After a failed Insert, IsNew stays True, so
			' retrying Save calls Insert again.
			If inserted Then IsNew = False
			Return inserted
		Else
			Return Update()
		End If

	End Function


	''' <summary>
	''' Reached only through Save. It returns True once ExecuteNonQuery completes without an
	''' exception. Every error is logged and turned into False, never thrown.
	''' </summary>
	Private Function Insert() As Boolean

		Dim returnValue As Boolean
		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMAddCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					' VoucherID is sent as it is, even when empty. The other string fields become
					' NULL when blank: for example, a VoucherCode of "  " is sent as DBNull.
					command.Parameters.AddWithValue("@VoucherID", _VoucherID)
					command.Parameters.AddWithValue("@VoucherCode", SetNullValue(String.IsNullOrWhiteSpace(_VoucherCode), _VoucherCode))
					command.Parameters.AddWithValue("@VoucherName", SetNullValue(String.IsNullOrWhiteSpace(_VoucherName), _VoucherName))
					command.Parameters.AddWithValue("@VoucherNameEng", SetNullValue(String.IsNullOrWhiteSpace(_VoucherNameEng), _VoucherNameEng))
					command.Parameters.AddWithValue("@VoucherType", SetNullValue(String.IsNullOrWhiteSpace(_VoucherType), _VoucherType))
					command.Parameters.AddWithValue("@VoucherValue", _VoucherValue)
					' The parameter type is set explicitly, because DBNull.Value carries no type
					' that AddWithValue could infer from.
					command.Parameters.Add("@VoucherImage", SqlDbType.Image).Value = If(_VoucherImage Is Nothing OrElse _VoucherImage.Length = 0, DBNull.Value, CObj(_VoucherImage))
					' Sent as NULL when the date is Date.MinValue, 1 January 1900 or either of the
					' other two dates in DateIsNullOrEmpty's list.
					command.Parameters.AddWithValue("@IssueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_IssueDate), _IssueDate))
					command.Parameters.AddWithValue("@ExpiryDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpiryDate), _ExpiryDate))
					command.Parameters.AddWithValue("@IsCancel", SetNullValue(String.IsNullOrWhiteSpace(_IsCancel), _IsCancel))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					' Nothing here stamps the current time. CreateDate and ModifyDate must be set
					' on the object before saving, or they go out as NULL.
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					' The affected-row count is ignored, so success here only means no exception
					' was raised.
					command.ExecuteNonQuery()

				End Using
			End Using

			returnValue = True
		Catch ex As Exception
			log.Error("Insert", ex)
			returnValue = False
		End Try

		Return returnValue

	End Function

	''' <summary>
	''' Public, so callers can run it directly and bypass IsNew. It returns True even when no row
	''' has this VoucherID, because the row count is not checked.
	''' </summary>
	Public Function Update() As Boolean

		Dim returnValue As Boolean
		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMUpdateCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					command.Parameters.AddWithValue("@VoucherID", _VoucherID)
					command.Parameters.AddWithValue("@VoucherCode", SetNullValue(String.IsNullOrWhiteSpace(_VoucherCode), _VoucherCode))
					command.Parameters.AddWithValue("@VoucherName", SetNullValue(String.IsNullOrWhiteSpace(_VoucherName), _VoucherName))
					command.Parameters.AddWithValue("@VoucherNameEng", SetNullValue(String.IsNullOrWhiteSpace(_VoucherNameEng), _VoucherNameEng))
					command.Parameters.AddWithValue("@VoucherType", SetNullValue(String.IsNullOrWhiteSpace(_VoucherType), _VoucherType))
					command.Parameters.AddWithValue("@VoucherValue", _VoucherValue)
					command.Parameters.Add("@VoucherImage", SqlDbType.Image).Value = If(_VoucherImage Is Nothing OrElse _VoucherImage.Length = 0, DBNull.Value, CObj(_VoucherImage))
					command.Parameters.AddWithValue("@IssueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_IssueDate), _IssueDate))
					command.Parameters.AddWithValue("@ExpiryDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpiryDate), _ExpiryDate))
					command.Parameters.AddWithValue("@IsCancel", SetNullValue(String.IsNullOrWhiteSpace(_IsCancel), _IsCancel))
					command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					command.ExecuteNonQuery()

				End Using
			End Using

			returnValue = True
		Catch ex As Exception
			log.Error("Update", ex)
			returnValue = False
		End Try

		Return returnValue
	End Function

	''' <summary>
	''' Errors are logged and rethrown, so the caller is told when the delete fails.
	''' </summary>
	Public Shared Sub Remove(ByVal VoucherID As String)

		Try
			Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

				connection.Open()

				Using command As New SqlCommand("CMDeleteCMVoucher", connection)
					command.CommandType = CommandType.StoredProcedure

					command.Parameters.AddWithValue("@VoucherID", VoucherID)

					' Deleting an ID that does not exist does not raise an error here, because the
					' affected-row count is ignored.
					command.ExecuteNonQuery()

				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try

	End Sub

	''' <summary>
	''' The caller decides what counts as empty and passes that as the flag. This method only swaps
	''' the value for DBNull.Value when the flag is True.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, value As Object) As Object
		If (isNullValue) Then
			Return DBNull.Value
		End If
		Return value
	End Function

End Class
