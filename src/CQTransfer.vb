' Adds to the cheque transfer base a generator for new string IDs and a bulk delete of all
' transfers tied to one document.
Imports Microsoft.Data.SqlClient

Public Class CQTransfer
    Inherits CQTransferBase

    ''' <summary>
    ''' Each call returns a new random GUID in its 36-character hyphenated text form.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' Deletes every transfer for the document. Errors are logged and rethrown.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                ' The affected-row count is not read, so no matching rows is not reported.
                Using cmd As New SqlCommand("CQDeleteCQTransfer_ByDocID", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    cmd.ExecuteNonQuery()

                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try
    End Sub

End Class
