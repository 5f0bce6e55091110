' Adds two shared helpers to the version record: NewID returns a new GUID as a string, and
' GetDBVersion reads DBVersion with a plain SQL query rather than a stored procedure.
Imports Microsoft.Data.SqlClient

Public Class CMVersion
    Inherits CMVersionBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    Public Shared Function GetDBVersion() As String
        Dim sQuery As String = "SELECT DBVersion FROM CMVersion"
        Dim sVersion As String = String.Empty
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()

                Using cmd As New SqlCommand(sQuery, connection)
                    Using rdr As SqlDataReader = cmd.ExecuteReader()
                        If rdr.Read() Then
                            ' Only the first row returned is read and trimmed; with no rows, or
                            ' after any error logged through the base class's logger, the empty
                            ' string is returned.
                            sVersion = rdr("DBVersion").ToString.Trim()
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetDBVersion()", ex)
        End Try

        Return sVersion
    End Function
End Class
