' Adds shared data-access calls for vendor contacts to the inherited load, save and delete
' members. Each call opens its own connection, runs one stored procedure and disposes both before
' returning, so no state is kept between calls. Failures are logged but handled differently: the
' count gives 0, the search table gives Nothing, the usage check gives True, and the vendor-wide
' delete rethrows.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class CMVendorContact
	Inherits CMVendorContactBase


	Public Shared Function NewID() As String
		' Uses the default GUID format, 36 characters of hex digits and hyphens.
		Return System.Guid.NewGuid.ToString()
	End Function


	Public Shared Function RowCount() As Integer

		Dim Result As Integer

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMRowCountCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					' No result row gives Nothing, which converts to 0; a NULL scalar throws and
					' is caught, so 0 can mean an empty table or a failure.
					Result = Convert.ToInt32(cmd.ExecuteScalar())
				End Using

			End Using

		Catch ex As Exception
			log.Error("RowCount", ex)
			Result = 0
		End Try

		Return Result

	End Function

	Public Shared Function GetAllCMVendorContactSearch() As DataTable

		Dim Result As DataTable

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMGetAllCMVendorContactSearch", conn)
					cmd.CommandType = CommandType.StoredProcedure

					Dim Table As DataTable = New DataTable()

					Using Adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
						Adapter.Fill(Table)
					End Using

					' The key lets callers find a row by ContactID; duplicate ContactID values
					' make this assignment throw, and the method then returns Nothing.
					Table.PrimaryKey = {Table.Columns("ContactID")}

					Result = Table
				End Using

			End Using

		Catch ex As Exception

			log.Error("GetAllCMVendorContactSearch", ex)
			Result = Nothing
		End Try

		Return Result

	End Function

	Public Shared Function UsedContactID(ByVal ContactID As String) As Boolean

		Dim Result As Boolean

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMUsedCMVendorContact", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@ContactID", ContactID)
					cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()

					Dim TempValue = cmd.Parameters("@HaveUsed").Value
					' A NULL output reads as not used; a count such as 3 gives True and 0 gives
					' False.
					If (TempValue IsNot DBNull.Value) Then
						Result = (Convert.ToInt64(TempValue) > 0)
					Else
						Result = False
					End If
				End Using
			End Using

		Catch ex As Exception
			log.Error("UsedContactID", ex)
			' A failed check returns True, so the contact is treated as in use.
			Result = True
		End Try

		Return Result

	End Function

	''' <summary>
	''' Deletes every contact of the vendor in one call. Errors are logged and then rethrown to
	''' the caller.
	''' </summary>
	Public Shared Sub RemoveByVendorID(ByVal VendorID As String)

		Try

			Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()

				Using cmd As SqlCommand = New SqlCommand("CMDeleteCMVendorContact_ByVendorID", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VendorID", VendorID)
					cmd.ExecuteNonQuery()
				End Using

			End Using

		Catch ex As Exception
			log.Error("RemoveByVendorID", ex)
			Throw
		End Try

	End Sub

End Class
