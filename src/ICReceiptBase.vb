' Holds one receipt header in memory and moves it to and from SQL Server through stored
' procedures. The constructor fills every field with a default: empty strings, 1/1/1900 dates and
' a zero Total. Load replaces those defaults with a row's values, and Save then writes the record
' back by calling Insert or Update according to IsNew. On the way out, Insert and Update use
' SetNullValue to send blank strings, a zero Total and empty dates as NULL. Existe,
' GetAllICReceipt and Remove are shared and need no instance, and every method opens and disposes
' its own connection.
Imports Microsoft.Data.SqlClient
Imports System.Data.Common

''' <summary>
''' Base record for one receipt header, with shared static data-access helpers. Every database
''' failure is logged. Existe, Load and Remove rethrow it; the others turn it into a return value
''' (False or Nothing).
''' </summary>
Public MustInherit Class ICReceiptBase

#Region " Properties "

	''' <summary>
	''' Shared by every instance and subclass, and named after ICReceiptBase, so derived classes log
	''' under this class's name too.
	''' </summary>
	Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(ICReceiptBase))

	Private _DocID As String
	Public Property DocID() As String
		Get
			Return _DocID
		End Get
		Set(ByVal Value As String)
			_DocID = Value
		End Set
	End Property

	Private _DocCode As String
	Public Property DocCode() As String
		Get
			Return _DocCode
		End Get
		Set(ByVal Value As String)
			_DocCode = Value
		End Set
	End Property

	Private _DocDate As Date
	Public Property DocDate() As Date
		Get
			Return _DocDate
		End Get
		Set(ByVal Value As Date)
			_DocDate = Value
		End Set
	End Property

	Private _DocIDRef As String
	Public Property DocIDRef() As String
		Get
			Return _DocIDRef
		End Get
		Set(ByVal Value As String)
			_DocIDRef = Value
		End Set
	End Property

	Private _DeptID As String
	Public Property DeptID() As String
		Get
			Return _DeptID
		End Get
		Set(ByVal Value As String)
			_DeptID = Value
		End Set
	End Property

	Private _ProjectID As String
	Public Property ProjectID() As String
		Get
			Return _ProjectID
		End Get
		Set(ByVal Value As String)
			_ProjectID = Value
		End Set
	End Property

	Private _ReceiptEmpID As String
	Public Property ReceiptEmpID() As String
		Get
			Return _ReceiptEmpID
		End Get
		Set(ByVal Value As String)
			_ReceiptEmpID = Value
		End Set
	End Property

	Private _Total As Decimal
	Public Property Total() As Decimal
		Get
			Return _Total
		End Get
		Set(ByVal Value As Decimal)
			_Total = Value
		End Set
	End Property

	Private _Remark As String
	Public Property Remark() As String
		Get
			Return _Remark
		End Get
		Set(ByVal Value As String)
			_Remark = Value
		End Set
	End Property

	Private _CreateBy As String
	Public Property CreateBy() As String
		Get
			Return _CreateBy
		End Get
		Set(ByVal Value As String)
			_CreateBy = Value
		End Set
	End Property

	Private _CreateDate As Date
	Public Property CreateDate() As Date
		Get
			Return _CreateDate
		End Get
		Set(ByVal Value As Date)
			_CreateDate = Value
		End Set
	End Property

	Private _ModifyBy As String
	Public Property ModifyBy() As String
		Get
			Return _ModifyBy
		End Get
		Set(ByVal Value As String)
			_ModifyBy = Value
		End Set
	End Property

	Private _ModifyDate As Date
	Public Property ModifyDate() As Date
		Get
			Return _ModifyDate
		End Get
		Set(ByVal Value As Date)
			_ModifyDate = Value
		End Set
	End Property

	''' <summary>
	''' Nothing in this class sets IsNew to True, so a caller building a new receipt must set it
	''' before Save, or Save will run Update instead of Insert.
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

#End Region

	''' <summary>
	''' These defaults match what Load puts in place of NULL columns, so a fresh object and a loaded
	''' all-NULL row hold the same values.
	''' </summary>
	Public Sub New()
		DocID = String.Empty
		DocCode = String.Empty
		DocDate = #1/1/1900#
		DocIDRef = String.Empty
		DeptID = String.Empty
		ProjectID = String.Empty
		ReceiptEmpID = String.Empty
		Total = 0
		Remark = String.Empty
		CreateBy = String.Empty
		CreateDate = #1/1/1900#
		ModifyBy = String.Empty
		ModifyDate = #1/1/1900#
		' False by default, so a new instance saved without changing this flag goes through
		' Update.
		IsNew = False
	End Sub

#Region " Existe "

	''' <summary>
	''' Returns True only when the procedure's scalar is above 0. A connection or SQL failure is
	''' logged and rethrown, so False means the receipt is absent.
	''' </summary>
	Public Shared Function Existe(ByVal DocID As String) As Boolean
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICExistsICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", DocID)
					' ExecuteScalar returns Nothing when the procedure yields no row, and
					' Convert.ToInt32 turns that into 0, giving False; a scalar of 3 gives True.
					Return Convert.ToInt32(myCommand.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("Existe", ex)
			Throw
		End Try
	End Function

#End Region

#Region " GetAll "

	''' <summary>
	''' Returns the first result set as a table keyed on DocID, so callers can look rows up with
	''' Rows.Find.
	''' </summary>
	Public Shared Function GetAllICReceipt() As DataTable
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICGetAllICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet
					Using da As New SqlDataAdapter(myCommand)
						' The connection is already open, so the adapter uses it as it is, and the
						' Using block disposes it afterwards.
						da.Fill(ds)
					End Using
					' If the procedure returns no result set, this indexing throws and the method
					' returns Nothing, as it does for any other failure.
					Dim dt As DataTable = ds.Tables(0)
					' Setting the key checks uniqueness, so duplicate DocID values in the result
					' throw here and the caller gets Nothing instead of a table.
					dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllICReceipt", ex)
			Return Nothing
		End Try
	End Function

#End Region

#Region " Load "

	''' <summary>
	''' Reads only the first row. If no row comes back, the fields keep whatever they held before
	''' and no error is raised, so a missing DocID cannot be told apart from a successful load here.
	''' </summary>
	Public Overridable Overloads Sub Load(ByVal DocID As String)
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICGetICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", DocID)

					Using myReader As SqlDataReader = myCommand.ExecuteReader()
						If myReader.Read Then
							' DocID is the only column read without a NULL check, so a NULL DocID
							' throws, and the exception is logged and rethrown.
							_DocID = myReader.GetString(myReader.GetOrdinal("DocID"))
							' Each remaining column maps NULL to the constructor's default for
							' that field; GetOrdinal throws if the procedure leaves out a named
							' column.
							_DocCode = If(myReader.IsDBNull(myReader.GetOrdinal("DocCode")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("DocCode")))
							' The parse gives 1 January 1900 whether the culture reads day or
							' month first, so it equals the constructor's default date.
							_DocDate = If(myReader.IsDBNull(myReader.GetOrdinal("DocDate")) = True, Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("DocDate")))
							_DocIDRef = If(myReader.IsDBNull(myReader.GetOrdinal("DocIDRef")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("DocIDRef")))
							_DeptID = If(myReader.IsDBNull(myReader.GetOrdinal("DeptID")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("DeptID")))
							_ProjectID = If(myReader.IsDBNull(myReader.GetOrdinal("ProjectID")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("ProjectID")))
							_ReceiptEmpID = If(myReader.IsDBNull(myReader.GetOrdinal("ReceiptEmpID")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("ReceiptEmpID")))
							' A NULL Total loads as 0, and Insert and Update send 0 back as NULL,
							' so such a row keeps its NULL when saved again.
							_Total = If(myReader.IsDBNull(myReader.GetOrdinal("Total")) = True, 0D, myReader.GetDecimal(myReader.GetOrdinal("Total")))
							_Remark = If(myReader.IsDBNull(myReader.GetOrdinal("Remark")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("Remark")))
							_CreateBy = If(myReader.IsDBNull(myReader.GetOrdinal("CreateBy")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("CreateBy")))
							_CreateDate = If(myReader.IsDBNull(myReader.GetOrdinal("CreateDate")) = True, Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("CreateDate")))
							_ModifyBy = If(myReader.IsDBNull(myReader.GetOrdinal("ModifyBy")) = True, String.Empty, myReader.GetString(myReader.GetOrdinal("ModifyBy")))
							_ModifyDate = If(myReader.IsDBNull(myReader.GetOrdinal("ModifyDate")) = True, Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("ModifyDate")))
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

#Region " Save "

	''' <summary>
	''' After a successful insert, IsNew is cleared so the next Save updates the row; after a failed
	''' insert it stays True, so a retry inserts again.
	''' </summary>
	Public Function Save() As Boolean
		If IsNew Then
			Dim inserted As Boolean = Insert()
			If inserted Then IsNew = False
			Return inserted
		Else
			Return Update()
		End If
	End Function

#End Region

#Region " Insert "

	''' <summary>
	''' Sends every field as a parameter, and SetNullValue decides NULL for each one. For example, a
	''' Remark of "  " goes as NULL while "paid" goes as is; DocID is passed without that check.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICAddICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", _DocID)
					myCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
					myCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
					myCommand.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
					myCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
					myCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
					myCommand.Parameters.AddWithValue("@ReceiptEmpID", SetNullValue(String.IsNullOrWhiteSpace(_ReceiptEmpID), _ReceiptEmpID))
					' A Total of 0 is always sent as NULL, so this path never stores a numeric
					' zero; 12.5 is sent as 12.5.
					myCommand.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
					myCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					myCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					myCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					myCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					myCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
					myCommand.ExecuteNonQuery()
				End Using
			End Using
			' Reached whenever ExecuteNonQuery does not throw; the affected row count is not
			' checked.
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try
	End Function

#End Region

#Region " Update "

	''' <summary>
	''' Uses the same parameter mapping as Insert. The row count is ignored, so updating a DocID
	''' with no row still returns True. Being public, it can also be called directly without going
	''' through IsNew.
	''' </summary>
	Public Function Update() As Boolean
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICUpdateICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", _DocID)
					myCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
					myCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
					myCommand.Parameters.AddWithValue("@DocIDRef", SetNullValue(String.IsNullOrWhiteSpace(_DocIDRef), _DocIDRef))
					myCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
					myCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
					myCommand.Parameters.AddWithValue("@ReceiptEmpID", SetNullValue(String.IsNullOrWhiteSpace(_ReceiptEmpID), _ReceiptEmpID))
					myCommand.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
					myCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					myCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					myCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					myCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					myCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
					myCommand.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Update", ex)
			Return False
		End Try
	End Function

#End Region

#Region " Delete "

	''' <summary>
	''' Deletes through the header procedure only. Detail lines are removed separately by
	''' ICReceiptDT.RemoveByDocID. Failures are logged and rethrown, so the caller is told when
	''' the delete fails.
	''' </summary>
	Public Shared Sub Remove(ByVal DocID As String)
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICDeleteICReceipt", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", DocID)
					' The affected row count is ignored, so deleting a DocID that has no row
					' completes without an error.
					myCommand.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub

#End Region

	''' <summary>
	''' Returns DBNull.Value when the flag is True and the value unchanged otherwise; for example,
	''' (True, "x") gives DBNull and (False, "x") gives "x". The caller evaluates the value in
	''' either case.
	''' </summary>
	Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
		If isNullValue Then
			Return DBNull.Value
		Else
			Return value
		End If
	End Function

End Class
