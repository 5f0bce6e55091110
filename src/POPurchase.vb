' Runs one stored procedure that returns a vendor's remaining adjustment documents as a table
' keyed by DocID, opening its own connection and returning Nothing after logging any error.
Imports System
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

Public Class POPurchase

#Region "Common Variables"
    ''' <summary>
    ''' The logger is requested for CMBankBookBase, so entries from this class appear under that
    ''' type's name.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMBankBookBase))
#End Region

#Region "Static Methods"
    Public Shared Function GetAllPOAdjustRemainSearch(ByVal VendorID As String, ByVal DocID As String) As DataTable
        Try
            Using sqlCon As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlCon.Open()
                Using sqlCom As New SqlCommand("POGetAllPOAdjustRemainSearch", sqlCon)
                    sqlCom.CommandType = CommandType.StoredProcedure
                    sqlCom.Parameters.Add("@VendorID", SqlDbType.VarChar).Value = VendorID
                    ' A blank DocID is sent as the literal "N/A", the same substitution the order
                    ' search in POOrder makes.
                    sqlCom.Parameters.Add("@DocID", SqlDbType.VarChar).Value = If(String.IsNullOrWhiteSpace(DocID), "N/A", DocID)
                    Dim dt As New DataTable()
                    Using sqlDap As New SqlDataAdapter(sqlCom)
                        sqlDap.Fill(dt)
                    End Using
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOAdjustRemainSearch", ex)
            Return Nothing
        End Try
    End Function


#End Region

End Class
