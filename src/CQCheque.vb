Imports Microsoft.Data.SqlClient
Imports LorbeDorBaseObjects

Public Class CQCheque
    Inherits CQChequeBase

    ''' <summary>
    ''' Need for advance optimization (may need to increase SQL table size by more default value is 2)
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function

#Region "Custom Fx"

    ''' <summary>
    ''' Delete all cheque detail using DocID
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("CQDeleteCQCheque_ByDocID", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@DocID", DocID)
                    cmdObj.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try
    End Sub

#End Region

End Class
