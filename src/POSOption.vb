' Adds to POSOptionBase a generator for GUID-based IDs and a row count taken from a stored
' procedure.
Imports Microsoft.Data.SqlClient

Public Class POSOption
    Inherits POSOptionBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Gives a new random GUID in its default 36-character hyphenated text form.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' Returns 0 after logging any error, so 0 can mean either no rows or a failed call.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSRowCountPOSOption", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Return (Convert.ToInt32(cmd.ExecuteScalar()))
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function
End Class
