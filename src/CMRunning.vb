' Adds to CMRunningBase a generator for GUID-based IDs and a row count read through a stored
' procedure.
Imports Microsoft.Data.SqlClient

Public Class CMRunning
	Inherits CMRunningBase

	' Methods

	Public Shared Function NewID() As String
		' Each call returns a new random GUID in its default hyphenated 36-character form.
		Return (Guid.NewGuid()).ToString()
	End Function

	Public Shared Function RowCount() As Integer
		Try
			Using connection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				connection.Open()
				Using command As SqlCommand = New SqlCommand("CMRowCountCMRunning", connection)
					command.CommandType = CommandType.StoredProcedure
					Return Convert.ToInt32(command.ExecuteScalar())
				End Using
			End Using
		Catch ex As Exception
			' Failures, including a NULL scalar, are logged and reported as 0, so 0 does not tell
			' an empty table from an error.
			log.Error("RowCount", ex)
			Return 0
		End Try
	End Function

End Class
