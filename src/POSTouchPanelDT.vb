Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' Counterpart for detail rows; it adds an ID generator and a delete by category.
''' </summary>
Public Class POSTouchPanelDT
    Inherits POSTouchPanelDTBase

        Public Shared Function NewID() As String
            Return System.Guid.NewGuid().ToString
        End Function

        ''' <summary>
        ''' Deletes every detail row for the CategoryID in one procedure call. Failures are logged
        ''' and thrown again, and nothing reports how many rows were removed.
        ''' </summary>
        Public Shared Sub RemoveByCategoryID(ByVal CategoryID As String)
            Try
                Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                    cn.Open()
                    Using cmd As New SqlCommand("POSDeletePOSTouchPanelDT_ByCategoryID", cn)
                        cmd.CommandType = CommandType.StoredProcedure

                        cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                        cmd.ExecuteNonQuery()

                    End Using
                End Using
            Catch ex As Exception
                log.Error("RemoveByCategoryID", ex)
                Throw
            End Try
        End Sub

End Class
