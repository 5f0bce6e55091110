Imports Microsoft.Data.SqlClient

Public Class PODescription
    Inherits PODescriptionBase

    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Deletes every description with this DocID. Errors are logged and rethrown, so the caller
    ''' can tell a failed delete from a successful one.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("PODeletePODescription_ByDocID", conn)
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
