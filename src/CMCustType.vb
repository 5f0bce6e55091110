' Adds shared lookup and check helpers for customer types on top of CMCustTypeBase. Each helper
' opens its own connection, runs one stored procedure and disposes both on exit. The existence and
' usage checks fail closed: on any exception they log and return True, so a database fault blocks
' whatever save or delete the caller guards with them. The string lookups and the row count fall
' back to an empty string or zero instead, which callers cannot tell apart from a real empty
' result.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Contains additional logic for the CMCustType entity. Put your custom "finder" methods
''' as well as your business logic in this class.
''' </summary>
Public Class CMCustType
	Inherits CMCustTypeBase

	''' <summary>
	''' Returns a GUID in the default 36-character hyphenated form (8-4-4-4-12 hex groups), short
	''' enough for the VarChar(50) TypeID output read in ExisteByTypeCodeOnly.
	''' </summary>
	Public Shared Function NewID() As String
		Return System.Guid.NewGuid.ToString()
	End Function

	''' <summary>
	''' ExecuteScalar yields Nothing when the procedure returns no rows, and Convert.ToInt32 turns
	''' that into 0. A DBNull result instead throws and lands in the catch, which also returns 0.
	''' </summary>
	Public Shared Function RowCount() As Integer
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMRowCountCMCustType", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure

					Return Convert.ToInt32(sqlcommand.ExecuteScalar())

				End Using

			End Using

		Catch ex As Exception
			log.Error("RowCount", ex)
			Return 0
		End Try

	End Function

	''' <summary>
	''' Returns Nothing on failure, so callers must check the result before binding or searching the
	''' table.
	''' </summary>
	Public Shared Function GetAllCMCustTypeSearch() As DataTable
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMGetAllCMCustTypeSearch", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure

					Dim dt As DataTable = New DataTable

					Using da As New SqlDataAdapter(sqlcommand)
						da.Fill(dt)
					End Using

					' The key lets callers use Rows.Find by TypeID. Duplicate TypeID values make
					' this assignment throw, which ends in the catch and a Nothing result.
					dt.PrimaryKey = New DataColumn() {dt.Columns("TypeID")}
					Return dt

				End Using

			End Using

		Catch ex As Exception
			log.Error("GetAllCMCustTypeSearch", ex)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Reads the name from an output parameter rather than a result set. A NULL output and a
	''' failure both return an empty string, so callers cannot tell them apart.
	''' </summary>
	Public Shared Function GetTypeNameByTypeID(ByVal TypeID As String) As String
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMGetNameCMCustType_ByTypeID", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@TypeID", TypeID)
					sqlcommand.Parameters.Add("@TypeName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

					sqlcommand.ExecuteNonQuery()
					If sqlcommand.Parameters("@TypeName").Value IsNot DBNull.Value Then
						Return sqlcommand.Parameters("@TypeName").Value.ToString()
					Else
						Return String.Empty
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("GetTypeNameByTypeID", ex)
			Return String.Empty
		End Try

	End Function

	''' <summary>
	''' Counts matches for TypeCode, with TypeID passed alongside; a count above zero means taken.
	''' Nothing from ExecuteScalar converts to 0 and gives False, but a DBNull scalar throws and so
	''' returns True.
	''' </summary>
	Public Shared Function ExisteByTypeCode(ByVal TypeID As String, ByVal TypeCode As String) As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMExistsCMCustType_ByTypeCode", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@TypeID", TypeID)
					sqlcommand.Parameters.AddWithValue("@TypeCode", TypeCode)

					Return Convert.ToInt32(sqlcommand.ExecuteScalar()) > 0

				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeCode", ex)
			Return True
		End Try
	End Function
	''' <summary>
	''' Despite the Boolean-sounding name, this returns the matching TypeID from the VarChar(50)
	''' output, or an empty string when the output is NULL or the call fails.
	''' </summary>
	Public Shared Function ExisteByTypeCodeOnly(ByVal TypeCode As String) As String
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMExistsCMCustType_ByTypeCodeOnly", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.Add("@TypeID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
					sqlcommand.Parameters.AddWithValue("@TypeCode", TypeCode)

					sqlcommand.ExecuteNonQuery()
					If sqlcommand.Parameters("@TypeID").Value IsNot DBNull.Value Then
						Return sqlcommand.Parameters("@TypeID").Value.ToString()
					Else
						Return String.Empty
					End If


				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeCodeOnly", ex)
			Return String.Empty
		End Try
	End Function

	''' <summary>
	''' Unlike ExisteByTypeCode, this checks for Nothing and DBNull before converting, so an empty
	''' or NULL scalar returns False instead of throwing into the catch.
	''' </summary>
	Public Shared Function ExisteByTypeName(ByVal TypeID As String, ByVal TypeName As String) As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMExistsCMCustType_ByTypeName", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@TypeID", TypeID)
					' Trim throws on Nothing. The exception is logged and the method returns
					' True, treating the name as taken.
					sqlcommand.Parameters.AddWithValue("@TypeName", TypeName.Trim())
					Dim ret As Object = sqlcommand.ExecuteScalar()
					If ret IsNot Nothing AndAlso ret IsNot DBNull.Value Then
						Return Convert.ToInt32(ret) > 0
					Else
						Return False
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeName", ex)
			Return True
		End Try
	End Function

	Public Shared Function ExisteByTypeNameEng(ByVal TypeID As String, ByVal TypeName As String) As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMExistsCMCustType_ByTypeNameEng", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@TypeID", TypeID)
					sqlcommand.Parameters.AddWithValue("@TypeNameEng", TypeName.Trim())

					Dim ret As Object = sqlcommand.ExecuteScalar()
					If ret IsNot Nothing AndAlso ret IsNot DBNull.Value Then
						Return Convert.ToInt32(ret) > 0
					Else
						Return False
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeNameEng", ex)
			Return True
		End Try
	End Function

	Public Shared Function UsedTypeID(ByVal TypeID As String) As Boolean
		Try
			Using sqlconnection As New SqlConnection(DatabaseUtilities.ConnectionString)
				sqlconnection.Open()

				Using sqlcommand As New SqlCommand("CMUsedCMCustType", sqlconnection)
					sqlcommand.CommandType = CommandType.StoredProcedure
					sqlcommand.Parameters.AddWithValue("@TypeID", TypeID)
					sqlcommand.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					sqlcommand.ExecuteNonQuery()
					Dim useNum As Object = sqlcommand.Parameters("@HaveUsed").Value
					' A NULL count returns False, which reads the same as "type not used".
					' Any error returns True, treating the type as in use.
					If useNum IsNot DBNull.Value Then
						' Convert.ToInt64 matches the BigInt output, so large counts do not
						' overflow as they could with ToInt32.
						Return Convert.ToInt64(useNum) > 0
					Else
						Return False
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("UsedTypeID", ex)
			Return True
		End Try
	End Function

End Class 'CMCustType
