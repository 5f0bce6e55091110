' Adds shared lookups and deletes over the CMFormLayout table to the record class it inherits.
' Each method opens its own connection from DatabaseUtilities.ConnectionString and closes it
' through Using blocks. Failures are logged through the inherited log, but each method reports
' them differently: RemoveByMenuID rethrows, GetAllCMFormLayoutByMenuID returns Nothing and
' ReceiptAsInvoice returns False.
Imports Microsoft.Data.SqlClient
Imports Microsoft.Data.SqlClient.SqlConnection
Imports Microsoft.Data.SqlClient.SqlCommand
Imports Microsoft.Data.SqlClient.SqlParameter
Imports log4net

Public Class CMFormLayout
    Inherits CMFormLayoutBase


    ''' <summary>
    ''' Gives a fresh value for FormID before a new record is saved, in the 36-character hyphenated
    ''' Guid form.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' Errors are logged and passed on to the caller.
    ''' </summary>
    Public Shared Sub RemoveByMenuID(ByVal MenuID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMDeleteCMFormLayout_ByMenuID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", MenuID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByMenuID", ex)
            Throw
        End Try
    End Sub

    Public Shared Function GetAllCMFormLayoutByMenuID(ByVal MenuID As String) As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                ' A NULL IsActive counts as 'N', so only rows marked 'Y' for this menu are
                ' returned.
                Using cmd As New SqlCommand("SELECT FormID,FormName,Remark FROM CMFormLayout WHERE (ISNULL(IsActive, 'N') = 'Y') AND (MenuID = @MenuID)", conn)
                    cmd.Parameters.AddWithValue("@MenuID", MenuID)

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    ' Keying on FormID lets callers use Rows.Find. Duplicate FormID values would
                    ' make this line throw, which the Catch turns into Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("FormID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMFormLayoutByMenuID", ex)
            Return Nothing
        End Try
    End Function

    Public Shared Function ReceiptAsInvoice(ByVal FormID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("SELECT ISNULL(FormFlag, '') AS FormFlag FROM CMFormLayout WHERE (ISNULL(IsActive, 'N') = 'Y') AND (FormID = @FormID)", conn)
                    cmd.Parameters.AddWithValue("@FormID", FormID)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        If dr.Read() Then
                            ' True only for an active row whose flag is exactly "Invoice",
                            ' compared case-sensitively. A missing or inactive row, a NULL flag
                            ' and any error all fall through to False.
                            Return (dr("FormFlag").ToString = "Invoice")
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("ReceiptAsInvoice", ex)
        End Try
        Return False
    End Function

End Class
