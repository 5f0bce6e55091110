' Shared read-only lookups over cash documents. Each call opens its own connection from
' DatabaseUtilities.ConnectionString, runs one stored procedure and closes the connection before
' returning. No state is kept between calls, so they can be made in any order. Every failure is
' caught and logged through log, then replaced by a fixed default: 0 for the count, Nothing for
' the table, True for the two Boolean checks and an empty string for the lookup. Callers must
' therefore read those defaults as possible failures.
Imports Microsoft.Data.SqlClient
Imports System.Data

Public Class POCash
    Inherits POCashBase

    Public Sub New()

    End Sub

    Public Shared Function NewID() As String
        ' Guid.ToString gives the 36-character hyphenated form, in groups of 8-4-4-4-12 hex
        ' digits. Nothing here checks it against existing keys.
        Return Guid.NewGuid().ToString
    End Function

    Public Overloads Shared Function RowCount() As Integer
        Dim result As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("PORowCountPOCash", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' ExecuteScalar returns Nothing when the procedure yields no row, and
                    ' Convert.ToInt32 turns that into 0. A failure below also gives 0, so 0 alone
                    ' does not show an empty table.
                    result = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            result = 0
        Finally
        End Try

        Return result
    End Function

    Public Overloads Shared Function GetAllPOCashSearch() As DataTable
        Dim result As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POGetAllPOCashSearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    ' The key on DocID lets callers find a row with Rows.Find. Repeated or NULL
                    ' DocID values make this assignment throw, which ends in the catch and a
                    ' Nothing result.
                    dt.PrimaryKey = {dt.Columns("DocID")}
                    result = dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOCashSearch", ex)
            result = Nothing
        Finally
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Both DocID and DocCode go to the procedure. True means its count was above 0, and a
    ''' failed call also returns True, so the code reads as taken.
    ''' </summary>
    Public Overloads Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POExistsPOCash_ByDocCode", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    cmd.Parameters.AddWithValue("@DocCode", DocCode)

                    result = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCode", ex)
            result = True
        Finally
        End Try

        Return result
    End Function

    Public Overloads Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Dim result As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POExistsPOCash_ByDocCodeOnly", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' A variable-length output parameter needs a size, and a DocID longer than 50
                    ' characters comes back cut to 50.
                    cmd.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@DocCode", DocCode)

                    cmd.ExecuteNonQuery()
                    If Not cmd.Parameters("@DocID").Value Is DBNull.Value Then
                        result = cmd.Parameters("@DocID").Value.ToString
                    Else
                        ' DBNull means the procedure set no DocID for this code. The catch also
                        ' returns an empty string, so empty covers both not found and failed.
                        result = String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCodeOnly", ex)
            result = String.Empty
        Finally
        End Try

        Return result
    End Function

    ''' <summary>
    ''' True for a positive count. A NULL output gives False, the same as unused; a failed
    ''' call gives True, so the document reads as in use.
    ''' </summary>
    Public Overloads Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POUsedPOCash", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()
                    Dim outputRes As Object = cmd.Parameters("@HaveUsed").Value
                    If Not outputRes Is DBNull.Value Then
                        ' Convert.ToInt64 matches the BigInt output; for example, 2 gives True and
                        ' 0 gives False.
                        result = Convert.ToInt64(outputRes) > 0
                    Else
                        result = False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedDocID", ex)
            result = True
        Finally
        End Try

        Return result
    End Function

End Class
