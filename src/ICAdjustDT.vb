' Extends ICAdjustDTBase with a GUID string generator and a bulk delete of every detail row under
' one DocID.
Imports Microsoft.Data.SqlClient

Public Class ICAdjustDT
  Inherits ICAdjustDTBase

#Region " Constructor "

  Public Sub New()

  End Sub

#End Region

#Region " Methods "

  ''' <summary>
  ''' Returns a new random GUID as text in its default hyphenated 36-character form, so a key is
  ''' made without a database round trip.
  ''' </summary>
  Public Shared Function NewID() As String

    Return Guid.NewGuid().ToString()
  End Function

  ''' <summary>
  ''' Errors are logged and rethrown, so callers are told when the detail lines were not
  ''' removed.
  ''' </summary>
  Public Shared Sub RemoveByDocID(ByVal DocID As String)
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICDeleteICAdjustDT_ByDocID", myConnection)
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
