Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class PODecDT
       Inherits PODecDTBase

       Public Shared Function NewID() As String
           Return Guid.NewGuid().ToString()
       End Function

	''' <summary>
	''' Deletes every detail line with this DocID. A failure is logged and then passed on
	''' to the caller.
	''' </summary>
	Public Shared Overloads Sub RemoveByDocID(ByVal DocID As String)
		Try
			Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conMan.Open()
				Using cmdMan As New SqlCommand("PODeletePODecDT_ByDocID", conMan)
					cmdMan.CommandType = CommandType.StoredProcedure
					cmdMan.Parameters.AddWithValue("@DocID", DocID)
					cmdMan.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("RemoveByDocID", ex)
			Throw
		End Try
	End Sub


End Class
