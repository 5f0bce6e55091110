' Concrete serial type over ICSerialBase that adds key generation and a stored-procedure delete of
' all serial rows belonging to one document.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

Public Class ICSerial
  Inherits ICSerialBase

#Region "Constructor"

  Public Sub New()
    MyBase.New()
  End Sub

#End Region

#Region "Shared methods"

  ''' <summary>
  ''' Each call returns a new GUID in its 36-character hyphenated form, ready to use as a fresh
  ''' DTID.
  ''' </summary>
  Public Shared Function NewID() As String
    Return System.Guid.NewGuid.ToString()
  End Function

  ''' <summary>
  ''' Deletes every serial row for the document. Errors are logged under ICSerialBase and
  ''' raised again.
  ''' </summary>
  Public Overloads Shared Sub RemoveByDocID(ByVal DocID As String)

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICDeleteICSerial_ByDocID", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DocID", DocID)
          command.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      log.Error("RemoveByDocID", ex)
      Throw
    End Try

  End Sub

#End Region

End Class
