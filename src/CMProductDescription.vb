#Region "Imports"

Imports Microsoft.Data.SqlClient
Imports System.Data.SqlTypes
Imports DatabaseUtilities

#End Region

''' <summary>
''' Adds ID creation and a bulk delete by product to the base class.
''' </summary>
<Serializable()> _
Public Class CMProductDescription
    Inherits CMProductDescriptionBase

#Region "Constuctors"

    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Removes all descriptions for one product in a single procedure call. Failures are logged
    ''' and rethrown, so the caller can tell that the delete failed.
    ''' </summary>
    Public Shared Sub RemoveByProductID(ByVal ProductID As String)

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMDeleteCMProductDescription_ByProductID", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ProductID", ProductID)

                    cmd.ExecuteNonQuery()
                End Using

            End Using
        Catch ex As Exception
            log.Error("RemoveByProductID", ex)
            Throw
        End Try

    End Sub

#End Region

End Class
