' Adds to PODecBase the queries that work across all documents: a row count, a search list keyed
' by DocID, and lookups of whether a DocCode is taken or a DocID is in use. Each runs one stored
' procedure on a new connection. None of them rethrows: each logs the failure and returns a
' fallback value that differs from method to method.
Imports Microsoft.Data.SqlClient
Imports System.Data

Public Class PODec
    Inherits PODecBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new GUID as hyphenated text, the same form POCreditDT.NewID produces.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("PORowCountPODec", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    ' Failure returns 0 in the catch, so an error reads the same as an empty
                    ' table.
                    Return Convert.ToInt32(dbComm.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllPODecSearch() As DataTable
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POGetAllPODecSearch", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    ' Filled directly into a DataTable rather than a DataSet. A duplicate or NULL
                    ' DocID makes the key assignment below throw, so the method returns Nothing.
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(dbComm)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPODecSearch", ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Both DocID and DocCode go to the procedure. True when it returns a count above zero; a
    ''' failed call also returns True, so the code reads as taken.
    ''' </summary>
    Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POExistsPODec_ByDocCode", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DocID", DocID)
                    dbComm.Parameters.AddWithValue("@DocCode", DocCode)
                    Return Convert.ToInt32(dbComm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the DocID that holds DocCode, read from an output parameter, or String.Empty when
    ''' the procedure leaves it NULL; a failure also gives String.Empty, so no match and an error
    ''' look alike.
    ''' </summary>
    Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POExistsPODec_ByDocCodeOnly", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    ' An output parameter needs an explicit type and size because there is no
                    ' value to infer them from; the DocID that comes back is limited to 50
                    ' characters.
                    dbComm.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    dbComm.Parameters.AddWithValue("@DocCode", DocCode)
                    dbComm.ExecuteNonQuery()
                    If dbComm.Parameters("@DocID").Value IsNot DBNull.Value Then
                        Return dbComm.Parameters("@DocID").Value.ToString
                    End If
                    Return [String].Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCodeOnly", ex)
            Return [String].Empty
        End Try
    End Function

    Public Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POUsedPODec", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DocID", DocID)
                    dbComm.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    dbComm.ExecuteNonQuery()
                    ' Any @HaveUsed above zero means in use and NULL means not in use; the catch
                    ' returns True, so a failed check also reads as in use.
                    Dim haveUsed As Object = dbComm.Parameters("@HaveUsed").Value
                    If haveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(haveUsed) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedDocID", ex)
            Return True
        End Try
    End Function

End Class
