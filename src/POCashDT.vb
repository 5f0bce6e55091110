' Extends the cash line-item record with identifier creation and with a delete of every line that
' belongs to one document.
Imports Microsoft.Data.SqlClient

Public Class POCashDT
    Inherits POCashDTBase
    Public Shared Function NewID() As String
        ' Each call returns a new random GUID as hyphenated text, which callers can use as a DTID
        ' or DocID.
        Return Guid.NewGuid().ToString()

    End Function

    ''' <summary>
    ''' Deletes all line items of one document; failures are logged and then raised.
    ''' </summary>
    Public Shared Sub RemoveByDocID(DocID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("PODeletePOCashDT_ByDocID", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("RemoveByDocID", ex)
            Throw
        End Try
    End Sub
End Class
