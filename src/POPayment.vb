Imports Microsoft.Data.SqlClient

''' <summary>
''' Shared database helpers for payment documents: counting rows, loading search tables keyed by
''' DocID, looking up documents by code, checking whether a document is in use, and testing whether
''' its detail lines hold one item or are fully paid. Each method opens its own connection from
''' DatabaseUtilities.ConnectionString, runs one stored procedure or inline SQL statement, and
''' disposes the connection, so the methods share no state and can be called in any order. Every
''' method catches all exceptions, logs them with its own name, and returns a fixed fallback of 0,
''' Nothing, String.Empty, False or True, depending on the method.
''' </summary>
Public Class POPayment
    Inherits POPaymentBase

#Region " Factory Methods "

    ''' <summary>
    ''' The ID is a new GUID in its default hyphenated 36-character form; it is made locally and
    ''' never checked against the database.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function
 
    ''' <summary>
    ''' Returns 0 on any failure, which is the same value an empty result gives.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("PORowCountPOPayment", connection)

                    command.CommandType = CommandType.StoredProcedure

                    ' ExecuteScalar returns Nothing when the procedure yields no rows, and
                    ' Convert.ToInt32(Nothing) gives 0; a NULL scalar throws instead and also ends
                    ' in 0 through the Catch.
                    Return Convert.ToInt32(command.ExecuteScalar())

                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function
     
    ''' <summary>
    ''' Returns Nothing on failure, so callers must test for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllPOPaymentSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POGetAllPOPaymentSearch", connection)

                    command.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(command)
                        da.Fill(dt)
                    End Using

                    ' The key on DocID lets callers use Rows.Find; if two rows share a DocID,
                    ' setting the key throws and the method returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}

                    Return dt

                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOPaymentSearch", ex)
            Return Nothing
        End Try
    End Function
    Public Shared Function GetAllPOPaymentRemainSearch(ByVal VendorID As String, ByVal DocID As String) As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POGetAllPOPaymentRemainSearch", connection)

                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.Add("@VendorID", SqlDbType.VarChar).Value = VendorID
                    ' A blank DocID (Nothing, "" or "   ") is sent as the literal "N/A", so the
                    ' procedure always receives a non-empty value.
                    command.Parameters.Add("@DocID", SqlDbType.VarChar).Value = If(String.IsNullOrWhiteSpace(DocID), "N/A", DocID)

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(command)
                        da.Fill(dt)
                    End Using

                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}

                    Return dt

                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOPaymentRemainSearch", ex)
            Return Nothing
        End Try
    End Function
     
    ''' <summary>
    ''' True when the procedure's scalar count is above zero; any exception also returns True, so a
    ''' failed check reads as "exists".
    ''' </summary>
    Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POExistsPOPayment_ByDocCode", connection)

                    command.CommandType = CommandType.StoredProcedure

                    command.Parameters.AddWithValue("@DocID", DocID)
                    command.Parameters.AddWithValue("@DocCode", DocCode)
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the DocID that the procedure writes for the given DocCode, or String.Empty when it
    ''' writes NULL or the call fails.
    ''' </summary>
    Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POExistsPOPayment_ByDocCodeOnly", connection)

                    command.CommandType = CommandType.StoredProcedure

                    ' The output parameter is sized to 50 characters, so the value read back holds
                    ' at most 50 characters.
                    command.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    command.Parameters.AddWithValue("@DocCode", DocCode)
                    command.ExecuteNonQuery()

                    If command.Parameters("@DocID").Value IsNot DBNull.Value Then
                        Return command.Parameters("@DocID").Value.ToString()
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

#End Region

#Region " Check Used "

    Public Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POUsedPOPayment", connection)

                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)
                    command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    command.ExecuteNonQuery()

                    Dim Value As Object = command.Parameters("@HaveUsed").Value

                    If Value IsNot DBNull.Value Then
                        Return Convert.ToInt64(Value) > 0
                    Else
                        Return False
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedDocID", ex)
            Return True
        End Try
    End Function

#End Region

#Region " Receipt Info "

#Region " OneItem & FullOnce "
    ''' <summary>
    ''' HAVING COUNT = 1 keeps the single group for this DocID only when it has exactly one detail
    ''' line; with zero or two or more lines no row comes back and the result is False.
    ''' </summary>
    Public Shared Function ReceiptOneItemByDocID(ByVal DocID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Dim sqlS As String = "SELECT COUNT(POPaymentDT.DocIDDT) AS CountDocIDDT " & _
                                     "FROM POPayment INNER JOIN  POPaymentDT ON POPayment.DocID = POPaymentDT.DocID " & _
                                     "WHERE (POPayment.DocID = @DocID) " & _
                                     "GROUP BY POPayment.DocID HAVING (COUNT(POPaymentDT.DocIDDT) = 1) "
                Using command As New SqlCommand(sqlS, connection)

                    command.Parameters.AddWithValue("@DocID", DocID)
                    Dim RE As SqlDataReader = command.ExecuteReader()
                    If RE.Read() Then
                        ' COUNT returns an int, so GetInt32 reads it directly; any row that passes
                        ' the HAVING clause holds 1.
                        Return RE.GetInt32(0) = 1
                    Else
                        Return False
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ReceiptOneItemByDocID", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The CTE pairs each detail line with its vSOSaleBill row through DocIDDT. Lines without a
    ''' matching bill drop out of the inner join. The method counts this document's lines whose
    ''' absolute bill total equals the absolute amount paid, with NULLs taken as 0. For example,
    ''' GrandTotal -500 and AmtPayment 500 counts as paid. The result is True only when exactly one
    ''' such line exists.
    ''' </summary>
    Public Shared Function ReceiptFullOnceByDocID(ByVal DocID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Dim sqlS As String = "WITH Receipt_CTE (DocID, GrandTotal, AmtPayment) AS ( " & _
                                    "    SELECT POPayment.DocID, vSOSaleBill.GrandTotal, POPaymentDT.AmtPayment " & _
                                    "    FROM POPayment INNER JOIN POPaymentDT ON POPayment.DocID = POPaymentDT.DocID INNER JOIN vSOSaleBill ON POPaymentDT.DocIDDT = vSOSaleBill.DocID " & _
                                    ") " & _
                                    "SELECT COUNT(DocID) AS CountDocID FROM Receipt_CTE WHERE (DocID = @DocID) AND ABS(ISNULL(GrandTotal,0)) - ABS(ISNULL(AmtPayment,0)) = 0 "
                Using command As New SqlCommand(sqlS, connection)

                    command.Parameters.AddWithValue("@DocID", DocID)
                    Dim re As SqlDataReader = command.ExecuteReader()
                    ' An aggregate without GROUP BY always returns one row, so the result depends
                    ' on the count: 0 or 2 or more gives False.
                    If re.Read() Then
                        Return re.GetInt32(0) = 1
                    Else
                        Return False
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ReceiptFullOnceByDocID", ex)
            Return False
        End Try
    End Function
#End Region

#Region " For Search "

    ''' <summary>
    ''' Groups the filtered documents by DocID and keeps only those with more than one detail line.
    ''' If any such group exists, a row is read whose count is at least 2, and the result is False.
    ''' If no row comes back, every matched document has at most one line and the result is True.
    ''' For example, documents with 1 and 3 lines give False. An exception also gives False.
    ''' </summary>
    Public Shared Function ReceiptOneItem(ByVal SQLWhere As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Dim sqlS As String = "SELECT COUNT(POPaymentDT.DocIDDT) AS CountDocIDDT " & _
                                     "FROM POPayment INNER JOIN  POPaymentDT ON POPayment.DocID = POPaymentDT.DocID " & _
                                     If(String.IsNullOrWhiteSpace(SQLWhere), "", "WHERE " & SQLWhere) & _
                                     " GROUP BY POPayment.DocID HAVING (COUNT(POPaymentDT.DocIDDT) > 1) "
                Using command As New SqlCommand(sqlS, connection)

                    Dim re As SqlDataReader = command.ExecuteReader()
                    If re.Read() Then
                        Return re.GetInt32(0) = 0
                    Else
                        Return True
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ReceiptOneItem", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the filtered detail lines whose absolute bill total and absolute payment differ. The
    ''' result is True only when that count is 0, meaning every matched line that has a bill is
    ''' fully paid. For example, a total of 300 against a payment of 200 gives a count of 1 and
    ''' False. An exception returns False.
    ''' </summary>
    Public Shared Function ReceiptFullOnce(ByVal SQLWhere As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Dim sqlS As String = "WITH Receipt_CTE (DocID, GrandTotal, AmtPayment) AS ( " & _
                                    "    SELECT POPayment.DocID, vSOSaleBill.GrandTotal, POPaymentDT.AmtPayment " & _
                                    "    FROM POPayment INNER JOIN POPaymentDT ON POPayment.DocID = POPaymentDT.DocID INNER JOIN vSOSaleBill ON POPaymentDT.DocIDDT = vSOSaleBill.DocID " & _
                                     If(String.IsNullOrWhiteSpace(SQLWhere), "", "WHERE " & SQLWhere.Replace("DocDate", "POPayment.DocDate").Replace("DocCode", "POPayment.DocCode")) & _
                                    " ) " & _
                                    "SELECT COUNT(DocID) AS CountDocID FROM Receipt_CTE WHERE ABS(ISNULL(GrandTotal,0)) - ABS(ISNULL(AmtPayment,0)) <> 0 "
                Using command As New SqlCommand(sqlS, connection)

                    Dim re As SqlDataReader = command.ExecuteReader()
                    If re.Read() Then
                        Return re.GetInt32(0) = 0
                    Else
                        Return True
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ReceiptFullOnce", ex)
            Return False
        End Try
    End Function
#End Region

#End Region

End Class
