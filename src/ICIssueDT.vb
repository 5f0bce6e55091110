Imports log4net
Imports Microsoft.Data.SqlClient
Imports LorbeDor.DataAccess.DatabaseUtilities

	
''' <summary>
''' ICIssueDT
''' </summary>
Public Class ICIssueDT
	Inherits ICIssueDTBase
#Region "Custom Methods"
	''' <summary>
	''' Line identifiers are made on the client as 36-character GUID strings, so getting one needs
	''' no database call.
	''' </summary>
	Public Shared Function NewID() As String
		Return System.Guid.NewGuid().ToString()
	End Function

	''' <summary>
	''' RemoveByDocID
	''' </summary>
	Public Shared Sub RemoveByDocID(ByVal DocID As String)
		' Deletes every detail line of the given issue. Failures are logged and raised to the caller.
		Try
			Using connection As New SqlConnection(ConnectionString)
				connection.Open()
				Using command As New SqlCommand("ICDeleteICIssueDT_ByDocID", connection)
					command.CommandType = CommandType.StoredProcedure
					command.Parameters.AddWithValue("@DocID", DocID)

					command.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			ICIssueDTBase.log.Error("RemoveByDocID", ex)
			Throw
		End Try
	End Sub

#End Region
	
End Class
