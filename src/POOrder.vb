' Adds shared purchase-order lookups to POOrderBase: key generation, a row count, search tables
' keyed by DocID, and checks on whether a document code is taken or a DocID is in use. Every
' method but NewID opens its own connection, runs one stored procedure and logs any exception
' instead of rethrowing it. On failure each returns a fixed fallback (0, Nothing, String.Empty or
' True), so callers must read those values as possible errors.
Imports System
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net
Public Class POOrder
    Inherits POOrderBase

#Region "Static Methods"

    Public Shared Function NewID() As String
        ' Gives the 36-character hyphenated GUID form, built in memory, so a key is made without a
        ' database round trip.
        Return System.Guid.NewGuid().ToString()
    End Function
    Public Shared Function RowCount() As Integer
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("PORowCountPOOrder", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    Return Convert.ToInt32(sqlCom.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            ' A 0 returned after an error cannot be told apart from an empty table.
            Return 0
        End Try
    End Function
    Public Shared Function GetAllPOOrderSearch() As DataTable
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POGetAllPOOrderSearch", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    Dim dt As New DataTable()
                    Using sqlDap As New SqlDataAdapter(sqlCom)
                        sqlDap.Fill(dt)
                    End Using
                    ' Keying on DocID lets callers use Rows.Find. A duplicate DocID in the result
                    ' makes this line throw, and the method then returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOOrderSearch", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' True for a positive count. A result with no rows converts to 0, and errors give True, so
    ''' the code reads as taken.
    ''' </summary>
    Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POExistsPOOrder_ByDocCode", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DocID", DocID)
                    sqlCom.Parameters.AddWithValue("@DocCode", DocCode)

                    Dim IsExists As Integer = Convert.ToInt32(sqlCom.ExecuteScalar())
                    Return IsExists > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCode", ex)
            Return True
        End Try
    End Function
    Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POExistsPOOrder_ByDocCodeOnly", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    ' The output parameter is declared as VarChar of size 50, so the DocID read
                    ' back is limited to that length.
                    sqlCom.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    sqlCom.Parameters.AddWithValue("@DocCode", DocCode)
                    sqlCom.ExecuteNonQuery()
                    ' Convert.DBNull is the DBNull.Value singleton, so the Is test catches a NULL
                    ' output. String.Empty then means no order has this code, and it is also the
                    ' value returned on error.
                    If Not (sqlCom.Parameters("@DocID").Value Is Convert.DBNull) Then
                        Return sqlCom.Parameters("@DocID").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCodeOnly", ex)
            Return String.Empty
        End Try
    End Function
    Public Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POUsedPOOrder", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.AddWithValue("@DocID", DocID)
                    ' HaveUsed comes back as BigInt and is read with ToInt64, so any positive
                    ' count means used, and a NULL output gives False.
                    sqlCom.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    sqlCom.ExecuteNonQuery()

                    Dim o As Object = sqlCom.Parameters("@HaveUsed").Value
                    If Not (o Is Convert.DBNull) Then
                        Return Convert.ToInt64(o) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedDocID", ex)
            ' Unlike RowCount's 0, a failure here reports the DocID as used, so a failed check
            ' never reports it as free.
            Return True
        End Try
    End Function
    Public Shared Function GetAllPOOrderRemainSearch(ByVal VendorID As String, ByVal DocID As String) As DataTable
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POGetAllPOOrderRemainSearch", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.Add("@VendorID", SqlDbType.VarChar).Value = VendorID
                    ' A blank DocID is replaced by the literal "N/A" before it reaches the
                    ' procedure, so an empty string, spaces and Nothing all send "N/A"; VendorID
                    ' gets no such step.
                    sqlCom.Parameters.Add("@DocID", SqlDbType.VarChar).Value = If(String.IsNullOrWhiteSpace(DocID), "N/A", DocID)
                    Dim dt As New DataTable()
                    Using sqlDap As New SqlDataAdapter(sqlCom)
                        sqlDap.Fill(dt)
                    End Using
                    ' Same DocID key as the plain search; a duplicate DocID makes this throw and
                    ' the method returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOOrderRemainSearch", ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class
