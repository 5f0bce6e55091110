' Adds shared helpers to CMOptionBase: a new key string and a row count from a stored procedure.
Imports Microsoft.Data.SqlClient

Public Class CMOption
    Inherits CMOptionBase

#Region " Shared Methods "

    ''' <summary>
    ''' Each call returns a new random GUID as a 36-character hyphenated string, without checking it
    ''' against existing rows.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid().ToString()
    End Function '" NewID "

    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMRowCountCMOption", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    Return Convert.ToInt32(cm.ExecuteScalar())
                End Using
            End Using
        Catch ex As System.Exception
            log.Error("RowCount", ex)
            ' An error gives 0, which callers cannot tell apart from an empty table.
            Return 0
        End Try
    End Function '" RowCount "

#End Region '" Shared Methods "


End Class '" CMOption "
