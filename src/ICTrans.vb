' Provides a GUID string generator and a call to the SOTransferToIC stored procedure, which
' receives its four string arguments unchanged and reports the outcome as a Boolean.
Imports System.Data
Imports Microsoft.Data.SqlClient


Public Class ICTrans
    Inherits ICTransBase
    Public Shared Function NewID() As String
        ' ToString with no format gives the 36-character hyphenated form.
        Return Guid.NewGuid().ToString
    End Function

    Public Shared Function TransferDataFromSaleOrder(ByVal StockSOCash As String, ByVal StockSOCredit As String, ByVal StockSOInc As String, ByVal StockSODec As String) As Boolean
        Try
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As SqlCommand = New SqlCommand("SOTransferToIC", conn)
                    cmd.CommandType = CommandType.StoredProcedure


                    cmd.Parameters.AddWithValue("@StockSOCash", StockSOCash)
                    cmd.Parameters.AddWithValue("@StockSOCredit", StockSOCredit)
                    cmd.Parameters.AddWithValue("@StockSOInc", StockSOInc)
                    cmd.Parameters.AddWithValue("@StockSODec", StockSODec)

                    cmd.ExecuteNonQuery()
                    ' True only means the procedure ran without throwing. Any exception is logged
                    ' and becomes False, unlike Existe, Load and Remove in the base class, which
                    ' rethrow.
                    Return True
                End Using
            End Using
        Catch ex As Exception
            log.Error("TransferDataFromSaleOrder", ex)
            Return False
        End Try

    End Function

End Class
