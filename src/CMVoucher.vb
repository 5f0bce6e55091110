' Wraps voucher stored procedures as independent shared functions: a row count, a search table
' keyed by VoucherID, a name lookup, duplicate checks on code and names, and a usage check. The
' calls can run in any order, and the only state they share is the connection string and the
' logger. The Boolean checks return True when the query fails. The lookups fall back to 0, Nothing
' or an empty string on failure, so their return value alone cannot tell a failure from an empty
' result.
Imports Microsoft.Data.SqlClient
''' <summary>
''' Shared data access for vouchers. Each call opens and disposes its own connection. Errors are
''' logged, then a fallback value is returned instead of rethrown.
''' </summary>
Public Class CMVoucher : Inherits CMVoucherBase

#Region "*** For Free ***"
#Region "** Public Functions **"
	Public Sub New()
		MyBase.New
	End Sub
#End Region
#Region "** Shared Methods **"
	''' <summary>
	''' Returns a fresh GUID in its default hyphenated 36-character form, without touching the
	''' database.
	''' </summary>
	Public Shared Function NewID() As String
		Return Guid.NewGuid().ToString()
	End Function

	Public Shared Function RowCount() As Integer
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMRowCountCMVoucher", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' ExecuteScalar reads the first column of the first row. If no row comes back,
					' Convert.ToInt32 gets Nothing and gives 0, so 0 can mean an empty table as
					' well as a caught failure.
					Return Convert.ToInt32(cmd.ExecuteScalar())
				End Using
			End Using
		Catch ex As Exception
			log.Error("RowCount", ex)
			Return  0
		End Try
	End Function

	Public Shared Function GetAllCMVoucherSearch() As DataTable
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetAllCMVoucherSearch", conn)
					cmd.CommandType = CommandType.StoredProcedure
					Dim dt As New DataTable
					Using da As New SqlDataAdapter(cmd)
						da.Fill(dt)
					End Using
					' The primary key lets callers use Rows.Find with a VoucherID. Duplicate or
					' null VoucherID values make this assignment throw, and the method then
					' returns Nothing.
					dt.PrimaryKey = New DataColumn() { dt.Columns("VoucherID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMVoucherSearch", ex)
			Return Nothing
		End Try
	End Function

	Public Shared Function GetVoucherNameByVoucherID(ByVal VoucherID As String) As String
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMGetNameCMVoucher_ByVoucherID", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VoucherID", VoucherID)
					' The name comes back through a 200-character output parameter. If the
					' procedure leaves it DBNull, the result is an empty string, which is the same
					' value a failure returns.
					cmd.Parameters.Add("@VoucherName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()
					If cmd.Parameters("@VoucherName").Value IsNot DBNull.Value Then
						Return cmd.Parameters("@VoucherName").Value.ToString()
					Else
						Return String.Empty
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetVoucherNameByVoucherID", ex)
			Return String.Empty
		End Try
	End Function

	''' <summary>
	''' A failed query returns True, so the code is treated as taken.
	''' </summary>
	Public Shared Function ExisteByVoucherCode(ByVal VoucherID As String, ByVal VoucherCode As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMVoucher_ByVoucherCode", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VoucherID", VoucherID)
					cmd.Parameters.AddWithValue("@VoucherCode", VoucherCode)
					' Convert.ToInt32 turns a Nothing scalar into 0, giving False. A DBNull scalar
					' throws and is caught as True.
					Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByVoucherCode", ex)
			Return True
		End Try
	End Function

	Public Shared Function ExisteByVoucherCodeOnly(ByVal VoucherCode As String) As String
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMVoucher_ByVoucherCodeOnly", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' The matching VoucherID comes back through a 50-character output parameter.
					' An empty result means either no match or a caught failure, so unlike the
					' Boolean checks, a failure here reads as a free code.
					cmd.Parameters.Add("@VoucherID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
					cmd.Parameters.AddWithValue("@VoucherCode", VoucherCode)
					cmd.ExecuteNonQuery()
					If cmd.Parameters("@VoucherID").Value IsNot DBNull.Value Then
						Return cmd.Parameters("@VoucherID").Value.ToString()
					Else
						Return String.Empty
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByVoucherCodeOnly", ex)
			Return String.Empty
		End Try
	End Function
	Public Shared Function ExisteByVoucherName(ByVal VoucherID As String, ByVal VoucherName As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMVoucher_ByVoucherName", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VoucherID", VoucherID)
					' Trim() throws on a Nothing name, so that case logs and returns True. Names
					' that differ only by outer spaces are checked as the same name.
					cmd.Parameters.AddWithValue("@VoucherName", VoucherName.Trim())
					Dim obj as Object = cmd.ExecuteScalar()
					' A missing row (Nothing) and DBNull both give False here. In
					' ExisteByVoucherCode, a DBNull scalar throws instead and is caught as True.
					If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
						Return Convert.ToInt32(obj) > 0
					Else
						Return False
					End If
				End Using
			End Using
		Catch ex as Exception
			log.Error("ExisteByVoucherName", ex)
			Return True
		End Try
	End Function
	Public Shared Function ExisteByVoucherNameEng(ByVal VoucherID As String, ByVal VoucherName As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMVoucher_ByVoucherNameEng", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VoucherID", VoucherID)
					' As in ExisteByVoucherName, the name is trimmed, and a Nothing name throws,
					' which logs and returns True. The trimmed value is sent as @VoucherNameEng.
					cmd.Parameters.AddWithValue("@VoucherNameEng", VoucherName.Trim())
					Dim obj as Object = cmd.ExecuteScalar()
					If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
						Return Convert.ToInt32(obj) > 0
					Else
						Return False
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByVoucherNameEng", ex)
			Return True
		End Try
	End Function
	Public Shared Function UsedVoucherID(ByVal VoucherID as String) As Boolean
		Try		
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMUsedCMVoucher", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VoucherID", VoucherID)
					' The usage count comes back as a BigInt and is read with Convert.ToInt64. Any
					' positive count, for example 3, gives True, while 0 or DBNull gives False. A
					' failure also gives True, so a voucher is treated as used whenever the check
					' cannot run.
					cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()
					Dim objRet as Object = cmd.Parameters("@HaveUsed").Value
					If objRet IsNot DBNull.Value Then
						Return Convert.ToInt64(objRet) > 0
					Else
						Return False
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("UsedVoucherID", ex)
			Return True
		End Try
	End Function
#End Region
#Region "** Private Functions **"
#End Region
#End Region
#Region "*** For Premium ***"
#End Region
End Class
