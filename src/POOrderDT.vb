Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient


Public Class POOrderDT
    Inherits POOrderDTBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns a new GUID as hyphenated text, for use as DTID before a new line is inserted.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' Deletes every line that belongs to the given order in one procedure call. Errors are
    ''' logged and then passed on to the caller.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using Command As New SqlCommand("PODeletePOOrderDT_ByDocID", connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@DocID", DocID)
                    Command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try
    End Sub

End Class
