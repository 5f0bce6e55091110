' Extends the tax transaction base type with creation of new keys, a delete of all tax rows for
' one document, and two monthly searches for one year. Both searches call the same stored
' procedure and differ only in the TaxType code they send: "P" for the PO search and "S" for the
' SO search. Each call opens its own connection. The searches log errors and return Nothing, while
' the delete logs and rethrows.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class VATTrans
    Inherits VATTransBase

    Public Shared Function NewID() As String
        ' Produces the same GUID text as POPaymentDT.NewID.
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Deletes all tax transactions of one document. Errors are logged and raised again.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New _
                    SqlCommand("VATDeleteVATTrans_ByDocID", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DocID", DocID)
                    comm.ExecuteNonQuery()

                End Using
            End Using

        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try

    End Sub

    Public Shared Function GetAllPOTransMonthSearch(DisplayYear As String) As DataTable

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("VATGetAllVATTransMonthSearch", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    ' The parameters are typed explicitly as varchar, so DisplayYear is sent as
                    ' text exactly as the caller passes it.
                    comm.Parameters.Add("@DisplayYear", SqlDbType.VarChar).Value = DisplayYear
                    comm.Parameters.Add("@TaxType", SqlDbType.VarChar).Value = "P"

                    Dim dt As DataTable = New DataTable

                    Using da As SqlDataAdapter = New SqlDataAdapter(comm)
                        da.Fill(dt)
                    End Using

                    ' Keyed on TaxMonthID so that a month row can be found with Rows.Find.
                    ' Duplicate TaxMonthID values make this throw, which ends in a Nothing return.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("TaxMonthID")}
                    Return dt

                End Using
            End Using

        Catch ex As Exception
            log.Error("GetAllPOTransMonthSearch", ex)
            ' Callers must check for Nothing, since the error is not rethrown.
            Return Nothing
        End Try

    End Function

    Public Shared Function GetAllSOTransMonthSearch(DisplayYear As String) As DataTable

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("VATGetAllVATTransMonthSearch", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.Add("@DisplayYear", SqlDbType.VarChar).Value = DisplayYear
                    ' This code is the only difference from the PO search.
                    comm.Parameters.Add("@TaxType", SqlDbType.VarChar).Value = "S"

                    Dim dt As DataTable = New DataTable

                    Using da As SqlDataAdapter = New SqlDataAdapter(comm)
                        da.Fill(dt)
                    End Using

                    dt.PrimaryKey = New DataColumn() {dt.Columns("TaxMonthID")}
                    Return dt

                End Using
            End Using

        Catch ex As Exception
            log.Error("GetAllSOTransMonthSearch", ex)
            ' As with the PO search, a failure shows up only as Nothing.
            Return Nothing
        End Try

    End Function

End Class
