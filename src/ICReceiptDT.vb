Imports Microsoft.Data.SqlClient
Imports System.Data.Common

Public Class ICReceiptDT
	Inherits ICReceiptDTBase

#Region " Constructors "

	Public Sub New()
	End Sub

	''' <summary>
	''' Every call gives a new GUID in the 36-character hyphenated form, 8-4-4-4-12 hex digits.
	''' </summary>
	Public Shared Function NewID() As String
		Return Guid.NewGuid.ToString
	End Function

#End Region

#Region " Remove "

	''' <summary>
	''' Deletes every detail line with this DocID. No match is not an error. Failures are logged and
	''' rethrown.
	''' </summary>
	Public Shared Sub RemoveByDocID(ByVal DocID As String)
		Try
			Using myConnection As New SqlConnection(DatabaseUtilities.ConnectionString())
				myConnection.Open()
				Using myCommand As New SqlCommand("ICDeleteICReceiptDT_ByDocID", myConnection)
					myCommand.CommandType = CommandType.StoredProcedure
					myCommand.Parameters.AddWithValue("@DocID", DocID)
					myCommand.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("RemoveByDocID", ex)
			Throw
		End Try
	End Sub

#End Region

End Class
