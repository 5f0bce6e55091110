' Shared lookups and uniqueness checks for vendor types, added to the inherited type members. Each
' method opens its own connection, runs one stored procedure, reads a scalar or an output
' parameter, and disposes both before returning. Failures are logged and mapped to a fixed value:
' Boolean checks return True, so a failed check reads as taken or in use; string lookups return an
' empty string; the count returns 0; the search table returns Nothing. The duplicate checks pass a
' TypeID beside the code or name, while ExisteByTypeCodeOnly takes only the code and returns the
' matching ID.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class CMVendorType
	Inherits CMVendorTypeBase

	Public Shared Function NewID() As String
		' Default GUID format: 36 characters of hex digits and hyphens.
		Return System.Guid.NewGuid.ToString()
	End Function


	Public Shared Function RowCount() As Integer

		Dim Result As Integer

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMRowCountCMVendorType", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' No row gives Nothing and so 0; a NULL scalar throws and is caught, so 0 also
					' stands for a failure.
					Result = Convert.ToInt32(cmd.ExecuteScalar())
				End Using

			End Using

		Catch ex As Exception
			log.Error("RowCount", ex)
			Result = 0
		End Try

		Return Result

	End Function

	Public Shared Function GetAllCMVendorTypeSearch() As DataTable

		Dim Result As DataTable

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMGetAllCMVendorTypeSearch", conn)
					cmd.CommandType = CommandType.StoredProcedure

					Dim Table As DataTable = New DataTable()

					Using Adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
						Adapter.Fill(Table)
					End Using

					' Keys the table by TypeID for row lookups; duplicate TypeID values make this
					' assignment throw, and the method then returns Nothing.
					Table.PrimaryKey = {Table.Columns("TypeID")}

					Result = Table
				End Using

			End Using

		Catch ex As Exception

			log.Error("GetAllCMVendorTypeSearch", ex)
			Result = Nothing
		End Try

		Return Result

	End Function

	Public Shared Function GetTypeNameByTypeID(ByVal TypeID As String) As String

		Dim Result As String

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMGetNameCMVendorType_ByTypeID", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					' The output is declared as NVarChar of size 200, so the name returned is at
					' most 200 characters.
					cmd.Parameters.Add("@TypeName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()

					' A NULL output and a failure both give an empty string, so an empty result
					' does not tell a missing type from an error.
					If ((cmd.Parameters("@TypeName").Value) IsNot DBNull.Value) Then
						Result = cmd.Parameters("@TypeName").Value.ToString
					Else
						Result = String.Empty
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("GetTypeNameByTypeID", ex)
			Result = String.Empty
		End Try

		Return Result

	End Function

	Public Shared Function ExisteByTypeCode(ByVal TypeID As String, ByVal TypeCode As String) As Boolean

		Dim Result As Boolean

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMExistsCMVendorType_ByTypeCode", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					cmd.Parameters.AddWithValue("@TypeCode", TypeCode)
					' A NULL scalar throws on conversion and a failure is caught, so both read
					' as "code taken". TypeCode is passed untrimmed, unlike the name
					' checks.
					Result = (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeCode", ex)
			Result = True
		End Try

		Return Result

	End Function

	''' <summary>
	''' Returns the TypeID whose code matches, as set by the procedure in its output parameter; a
	''' NULL output and a failure both give an empty string, so callers cannot tell them apart.
	''' </summary>
	Public Shared Function ExisteByTypeCodeOnly(ByVal TypeCode As String) As String

		Dim Result As String

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMExistsCMVendorType_ByTypeCodeOnly", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' Parameters are bound by name for a stored procedure, so declaring the output
					' before the input is harmless; its VarChar size of 50 caps the returned ID.
					cmd.Parameters.Add("@TypeID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
					cmd.Parameters.AddWithValue("@TypeCode", TypeCode)
					cmd.ExecuteNonQuery()

					If ((cmd.Parameters("@TypeID").Value) IsNot DBNull.Value) Then
						Result = cmd.Parameters("@TypeID").Value.ToString
					Else
						Result = String.Empty
					End If

				End Using

			End Using

		Catch ex As Exception
			log.Error("ExisteByTypeCodeOnly", ex)
			Result = String.Empty
		End Try

		Return Result

	End Function

	Public Shared Function ExisteByTypeName(ByVal TypeID As String, ByVal TypeName As String) As Boolean
		Dim Result As Boolean

		Try
			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As SqlCommand = New SqlCommand("CMExistsCMVendorType_ByTypeName", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					' The name is trimmed, so " Steel " is checked as "Steel". A Nothing name
					' throws here and the method returns True.
					cmd.Parameters.AddWithValue("@TypeName", TypeName.Trim)
					Dim value As Object = cmd.ExecuteScalar()
					' Unlike ExisteByTypeCode, a missing or NULL scalar is read as False here
					' rather than throwing.
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						Result = Convert.ToInt32(value) > 0
					Else
						Result = False
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByTypeName", ex)
			Result = True
		End Try

		Return Result
	End Function

	''' <summary>
	''' Same check as ExisteByTypeName against the English name: the value is trimmed, a Nothing
	''' name throws on Trim and the method returns True.
	''' </summary>
	Public Shared Function ExisteByTypeNameEng(ByVal TypeID As String, ByVal TypeName As String) As Boolean
		Dim Result As Boolean

		Try
			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As SqlCommand = New SqlCommand("CMExistsCMVendorType_ByTypeNameEng", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					cmd.Parameters.AddWithValue("@TypeNameEng", TypeName.Trim)
					Dim value As Object = cmd.ExecuteScalar()
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						Result = Convert.ToInt32(value) > 0
					Else
						Result = False
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByTypeNameEng", ex)
			Result = True
		End Try

		Return Result
	End Function

	Public Shared Function UsedTypeID(ByVal TypeID As String) As Boolean

		Dim Result As Boolean

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMUsedCMVendorType", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()

					' The output is read only after ExecuteNonQuery has run the procedure; before
					' that its value is not set.
					Dim TempValue = cmd.Parameters("@HaveUsed").Value
					If (TempValue IsNot DBNull.Value) Then
						' Any count above zero marks the type as in use. A NULL count returns
						' False; a failure returns True.
						Result = (Convert.ToInt64(TempValue) > 0)
					Else
						Result = False
					End If
				End Using
			End Using

		Catch ex As Exception
			log.Error("UsedTypeID", ex)
			Result = True
		End Try

		Return Result

	End Function

End Class
