' Wraps three stored procedures for product barcode rows: a row count, a full search table and a
' delete by product. Each call opens its own connection from the shared connection string, runs
' one procedure and disposes the command and connection when done. The two reads log failures and
' return Nothing, but the delete rethrows.
Imports Microsoft.Data.SqlClient
Imports System.Data

Public Class CMProductBarcode
    Inherits CMProductBarcodeBase

    Public Shared Function NewID() As String
        ' Guid.ToString gives the hyphenated 36-character form.
        Return Guid.NewGuid.ToString
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cnMain As New SqlConnection(DatabaseUtilities.ConnectionString)
                cnMain.Open()
                Using cmMain As SqlCommand = cnMain.CreateCommand
                    cmMain.CommandType = CommandType.StoredProcedure
                    cmMain.CommandText = "CMRowCountCMProductBarcode"
                    ' If the procedure returns no row, ExecuteScalar gives Nothing and
                    ' Convert.ToInt32 turns that into 0.
                    RowCount = Convert.ToInt32(cmMain.ExecuteScalar)
                End Using
            End Using
        Catch exp As Exception
            log.Error("RowCount", exp)
            ' For an Integer, Nothing is 0, so a failed count looks the same as an empty table.
            RowCount = Nothing
        End Try
    End Function

    Public Shared Function GetAllCMProductBarcodeSearch() As DataTable
        Try
            Using cnMain As New SqlConnection(DatabaseUtilities.ConnectionString)
                cnMain.Open()
                Using cmMain As SqlCommand = cnMain.CreateCommand
                    cmMain.CommandType = CommandType.StoredProcedure
                    cmMain.CommandText = "CMGetAllCMProductBarcodeSearch"

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmMain)
                        ' After the fill, BCID becomes the primary key so callers can use
                        ' Rows.Find. Duplicate or null BCID values make that assignment throw,
                        ' which lands in the Catch below.
                        da.Fill(dt)
                    End Using
                    'Make Primary Key
                    dt.PrimaryKey = New DataColumn() {dt.Columns("BCID")}
                    'End of Make Primary Key
                    GetAllCMProductBarcodeSearch = dt
                End Using
            End Using
        Catch exp As Exception
            log.Error("GetAllCMProductBarcodeSearch", exp)
            ' Callers must check for Nothing before using the table.
            GetAllCMProductBarcodeSearch = Nothing
        End Try
    End Function
    
    Public Shared Sub RemoveByProductID(ProductID As String)
        Try
            Using cnMain As New SqlConnection(DatabaseUtilities.ConnectionString)
                cnMain.Open()
                Using cmMain As SqlCommand = cnMain.CreateCommand
                    cmMain.CommandType = CommandType.StoredProcedure
                    cmMain.CommandText = "CMDeleteCMProductBarcode_ByProductID"
                    cmMain.Parameters.AddWithValue("@ProductID", ProductID)

                    cmMain.ExecuteNonQuery()
                End Using
            End Using
        Catch exp As Exception
            ' Errors are logged and rethrown, so callers can tell when the delete failed.
            log.Error("RemoveByProductID", exp)
            ' A bare Throw keeps the original stack trace.
            Throw
        End Try
    End Sub
End Class
