Imports Microsoft.Data.SqlClient

Public Class ICTransDT
    Inherits ICTransDTBase
    ''' <summary>
    ''' Returns a new GUID in its 36-character hyphenated form of 8-4-4-4-12 hex digits.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString
    End Function

    ''' <summary>
    ''' Deletes every detail line of one document in a single procedure call. Failures are logged
    ''' and passed on to the caller.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICDeleteICTransDT_ByDocID", conn)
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

End Class
