' Adds shared queries to POCredit documents, each of which opens its own connection, calls one
' stored procedure and logs any failure. Every failure maps to a fixed result: 0 for the count,
' Nothing for the search table, an empty string for the code lookup, and True for the existence
' and in-use checks, so both of those checks lean toward blocking the caller. NewID supplies
' random identifiers for new documents.
Imports Microsoft.Data.SqlClient

Public Class POCredit
    Inherits POCreditBase

    ''' <summary>
    ''' Produces the same hyphenated GUID text as POCashDT.NewID.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()

    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("PORowCountPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' A NULL scalar makes Convert.ToInt32 throw, which ends in the 0 returned
                    ' below.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("RowCount", ex)
            ' A failure and an empty table both return 0, so callers cannot tell them apart from
            ' this value.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataTable directly and keys it on DocID for Rows.Find; Nothing is returned after any
    ''' failure, including duplicate DocID values in the result.
    ''' </summary>
    Public Shared Function GetAllPOCreditSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetAllPOCreditSearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable()
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using

                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}

                    Return dt
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("GetAllPOCreditSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' False when no match is found; True on failure, so the code reads as taken.
    ''' </summary>
    Public Shared Function ExisteByDocCode(DocID As String, DocCode As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POExistsPOCredit_ByDocCode", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Both the document key and the code go to the procedure, so the answer can
                    ' depend on the document as well as the code.
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    cmd.Parameters.AddWithValue("@DocCode", DocCode)
                    Dim count As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return count > 0
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("ExisteByDocCode", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByDocCodeOnly(DocCode As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POExistsPOCredit_ByDocCodeOnly", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Output parameter sized for up to 50 characters; the procedure sets it to the
                    ' ID of the document that carries the code.
                    cmd.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@DocCode", DocCode)
                    cmd.ExecuteNonQuery()

                    ' DBNull means no match; that case and a failure both return an empty string,
                    ' so an empty result means either not found or not checked.
                    If cmd.Parameters("@DocID").Value IsNot DBNull.Value Then
                        Return (cmd.Parameters("@DocID").Value.ToString())
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.[Error]("ExisteByDocCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function UsedDocID(DocID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POUsedPOCredit", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    ' BigInt output parameter, read back after ExecuteNonQuery completes.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    Dim value As Object = cmd.Parameters("@HaveUsed").Value
                    ' NULL counts as unused; a value of 2 gives True and 0 gives False.
                    If value IsNot DBNull.Value Then
                        Return Convert.ToInt64(value) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("UsedDocID", ex)
            ' Treated as in use when the check cannot be made.
            Return True
        End Try
    End Function
End Class
