' Adds to the detail-line class a generator for new string keys and a shared delete that clears
' all lines of one document through a stored procedure, logging and rethrowing on failure.
Imports Microsoft.Data.SqlClient

Public Class ICBeginDT
    Inherits ICBeginDTBase


#Region "NewID"

    ''' <summary>
    ''' Returns a random GUID as its default 36-character hyphenated string, produced without a
    ''' database call.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function

#End Region


#Region "Shared Delete Methods"

    ''' <summary>
    ''' Removes every detail line of one document. Failures are logged and raised.
    ''' </summary>
    Public Shared Sub RemoveByDocID(DocID As String)
        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("ICDeleteICBeginDT_ByDocID", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            ' success exit
        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try

    End Sub

#End Region

End Class
