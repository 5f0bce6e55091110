' Static data-access helpers for products. Every function except NewID opens its own SqlConnection
' from DatabaseUtilities.ConnectionString, runs one stored procedure or parameterized query, and
' turns a scalar, an output parameter or the first row into a plain value. No state is shared
' between calls, and no call has to come before another. Each exception is logged through
' log.Error under the method name and replaced by a fallback value: zero, an empty string,
' Nothing, or a Boolean. The duplicate and "used" checks fall back to True, while the stock and
' unit checks fall back to False, so callers cannot tell a failure from a real result.
Imports Microsoft.Data.SqlClient

Public Class CMProduct
    Inherits CMProductBase

    ''' <summary>
    ''' Builds the id from a new GUID in its default hyphenated form, which is 36 characters long,
    ''' and touches no database.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMRowCountCMProduct", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' When no row comes back, ExecuteScalar gives Nothing and Convert.ToInt32
                    ' turns it into 0. A DBNull value throws and the catch also returns 0, so 0
                    ' can mean an empty table or a failed call.
                    Return Convert.ToInt32(cm.ExecuteScalar)
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMProductSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetAllCMProductSearch", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(dt)
                    End Using
                    ' Making ProductID the primary key lets callers look up rows with Rows.Find.
                    ' If the result holds duplicate ProductID values, the key assignment throws
                    ' and the method returns Nothing.
                    Dim PK(0) As DataColumn
                    PK(0) = dt.Columns("ProductID")
                    dt.PrimaryKey = PK
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductSearch", ex)
            ' Callers must check for Nothing before using the table.
            Return Nothing
        End Try
    End Function

    Public Shared Function GetProductPrice(ByVal ProductID As String, ByVal PriceLevel As Integer) _
   As Decimal

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetAllCMProductPrice_ByPriceLevel", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@PriceLevel", PriceLevel)
                    ' The output parameter is fixed as decimal(16,4), so the price comes back with
                    ' up to four decimal places.
                    Dim priceParameter As SqlParameter = cm.Parameters.Add("@Price", SqlDbType.Decimal)
                    priceParameter.Precision = 16
                    priceParameter.Scale = 4
                    priceParameter.Direction = ParameterDirection.Output

                    cm.ExecuteNonQuery()
                    ' A null price and a failed call both give 0, which is the same as a zero
                    ' price.
                    If priceParameter.Value IsNot DBNull.Value Then
                        Return Convert.ToDecimal(priceParameter.Value)
                    Else
                        Return 0
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetProductPrice", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetProductNameByProductID(ByVal ProductID As String) _
As String

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetNameCMProduct_ByProductID", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    ' The output buffer is sized for at most 200 characters of name.
                    cm.Parameters.Add("@ProductName", SqlDbType.NVarChar, 200).Direction _
                        = ParameterDirection.Output

                    cm.ExecuteNonQuery()
                    ' A product with no name, an unknown ProductID and a failure all return an
                    ' empty string.
                    If cm.Parameters("@ProductName").Value IsNot DBNull.Value Then
                        Return cm.Parameters("@ProductName").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetProductNameByProductID", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The current ProductID is sent along with the code; any count above zero is reported as a
    ''' duplicate. A failed call returns True, so the code is treated as taken.
    ''' </summary>
    Public Shared Function ExisteByProductCode(ByVal ProductID As String,
               ByVal ProductCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductCode", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@ProductCode", ProductCode)

                    ' When the procedure returns no row, ExecuteScalar gives Nothing, which
                    ' converts to 0, so the result is False.
                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductCode", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByProductCodeOnly(ByVal ProductCode As String) _
        As String

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductCodeOnly", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' The 50-character VarChar output is wide enough for a 36-character id built
                    ' by NewID.
                    cm.Parameters.Add("@ProductID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cm.Parameters.AddWithValue("@ProductCode", ProductCode)

                    cm.ExecuteNonQuery()
                    If cm.Parameters("@ProductID").Value IsNot DBNull.Value Then
                        Return cm.Parameters("@ProductID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByProductName(ByVal ProductID As String,
               ByVal ProductName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductName", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    ' The name is trimmed before the check, so leading or trailing spaces do not
                    ' hide a duplicate. A Nothing name throws at Trim and the catch returns True.
                    cm.Parameters.AddWithValue("@ProductName", ProductName.Trim)

                    ' A count of 1 means one other row already uses the trimmed name, so the
                    ' method returns True.
                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByProductNameEng(ByVal ProductID As String,
               ByVal ProductName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductNameEng", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    ' This follows ExisteByProductName: the name is trimmed, and a Nothing name
                    ' throws at Trim, so the catch returns True.
                    cm.Parameters.AddWithValue("@ProductNameEng", ProductName.Trim)

                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductNameEng", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Looks up by ProductCode, not ProductID. The query has no ORDER BY, so if several products
    ''' share a code, which row is read first is not fixed.
    ''' </summary>
    Public Shared Function DefaultUnitID(ByVal ProductCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Const stSQL As String = _
                    "SELECT ISNULL(UnitID, '') AS UnitID FROM CMProduct " & _
                    "WHERE (ProductCode = @ProductCode)"
                Using cm As New SqlCommand(stSQL, cn)
                    ' ISNULL turns a null UnitID into '', so an empty result means no product, a
                    ' product without a unit, or a failure.
                    cm.Parameters.AddWithValue("@ProductCode", ProductCode)
                    Using dr As SqlDataReader = cm.ExecuteReader
                        If dr.Read Then
                            Return dr("UnitID").ToString
                        Else
                            Return String.Empty
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("DefaultUnitID", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function GetDefaultUnitName(ByVal ProductID As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Const Sql As String = _
                    "SELECT ISNULL(CMProductUnit.UnitName, N'') AS UnitName " & _
                     "FROM CMProduct INNER JOIN " & _
                     "CMProductUnit ON CMProduct.UnitID = CMProductUnit.UnitID " & _
                     "WHERE (CMProduct.ProductID = @ProductID)"
                ' The inner join drops a product whose UnitID is null or has no CMProductUnit row,
                ' so such a product falls through to the empty string.
                Using cm As New SqlCommand(Sql, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    Using dr As SqlDataReader = cm.ExecuteReader
                        If dr.Read Then
                            Return dr("UnitName").ToString
                        End If
                    End Using
                End Using
            End Using
            ' Reached only when the reader found no row.
            Return String.Empty
        Catch ex As Exception
            log.Error("GetDefaultUnitName", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function GetNoteUnit(ByVal ProductID As String, ByVal Qty As Decimal,
        ByVal UnitName As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                ' Keeps only multi-unit rows whose rate is at most Qty and sorts them largest
                ' first, so the first row read is the biggest unit that fits in Qty. Rows with a
                ' null rate fail the <= test and never appear. The left join yields '' when the
                ' unit has no name.
                Dim SQL As String = _
                "SELECT ISNULL(CMProductMultiUnit.UnitRate, 1) AS UnitRate, " & _
                "ISNULL(CMProductUnit.UnitName,'') AS UnitName " & _
                "FROM CMProductMultiUnit LEFT OUTER JOIN " & _
                "CMProductUnit ON CMProductMultiUnit.UnitID = CMProductUnit.UnitID " & _
                "WHERE (CMProductMultiUnit.UnitRate <= @Qty) AND (CMProductMultiUnit.ProductID = @ProductID) " & _
                "ORDER BY ISNULL(CMProductMultiUnit.UnitRate, 1) DESC "

                Using cm As New SqlCommand(SQL, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@Qty", Qty)
                    ' stQty holds the remainder still to be shown in the base unit, and Qty is
                    ' kept unchanged for the fallback text.
                    Dim stQty As Decimal = Qty
                    Dim nQty As Decimal
                    Dim qtyText As String = String.Empty
                    Using dr As SqlDataReader = cm.ExecuteReader
                        If dr.Read Then
                            ' The field values are Objects, so these comparisons and the
                            ' arithmetic below are late-bound. Only a unit larger than the base
                            ' unit (rate above 1) splits the quantity.
                            If dr("UnitRate") > 1 AndAlso stQty >= dr("UnitRate") Then
                                ' The \ operator gives the whole number of large units. For
                                ' example, with Qty 25, a rate of 12 named Box and UnitName Piece,
                                ' nQty is 2.
                                nQty = CDec(stQty \ dr("UnitRate"))
                                ' Subtracts the whole large units from the quantity to leave the
                                ' remainder. In the example, 25 - 12 * 2 = 1, so the text becomes
                                ' "2 Box 1 Piece".
                                stQty = stQty - (dr("UnitRate") * (stQty \ dr("UnitRate")))
                                If stQty > 0 Then
                                    ' The n0 format prints whole numbers with group separators, so
                                    ' fractional parts of either quantity are not shown.
                                    qtyText = String.Format("{0} {1} {2} {3}", nQty.ToString("n0"),
                                                       dr("UnitName"), stQty.ToString("n0"), UnitName)
                                Else
                                    ' An exact fit such as Qty 24 leaves no remainder and yields
                                    ' "2 Box" once trimmed.
                                    qtyText = String.Format("{0} {1} ", nQty.ToString("n0"), dr("UnitName"))
                                End If
                            Else
                                ' A rate of 1 means the matching unit is the base unit, so the
                                ' whole Qty is shown with the caller's unit name.
                                qtyText = String.Format("{0} {1} ", Qty.ToString("n0"), UnitName)
                            End If
                        Else
                            ' No multi-unit row fits Qty, so the quantity is shown as passed in,
                            ' for example "5 Piece".
                            qtyText = String.Format("{0} {1} ", Qty.ToString("n0"), UnitName)
                        End If
                    End Using
                    ' Trim removes the trailing space left by the single-part formats.
                    Return qtyText.Trim
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetNoteUnit", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ExisteByProductCode, applied to the barcode. A failed call returns True, so
    ''' the barcode is treated as taken.
    ''' </summary>
    Public Shared Function ExisteByProductBarCode(ByVal ProductID As String,
           ByVal ProductBarCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductBarCode", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@ProductBarCode", ProductBarCode)

                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductBarCode", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByProductBarCodeOnly(ByVal ProductBarCode As String) _
        As String

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMProduct_ByProductBarCodeOnly", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.Add("@ProductID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cm.Parameters.AddWithValue("@ProductBarCode", ProductBarCode)

                    cm.ExecuteNonQuery()
                    If cm.Parameters("@ProductID").Value IsNot DBNull.Value Then
                        Return cm.Parameters("@ProductID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProductBarCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function UsedProductID(ByVal ProductID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMUsedCMProduct", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    ' The count comes back as BigInt, so it is read with Convert.ToInt64 before
                    ' the comparison with zero.
                    cm.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = _
                        ParameterDirection.Output
                    cm.ExecuteNonQuery()
                    Dim haveUsed As Object = cm.Parameters("@HaveUsed").Value
                    If haveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(haveUsed) > 0
                    Else
                        ' A null count is treated as not used; a failed call is treated as used.
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedProductID", ex)
            Return True
        End Try
    End Function

    Public Shared Function ProductInStock(ByVal DocID As String,
           ByVal ProductID As String) As Decimal
        Try
            ' Sums the quantities in vICTrans for the product, leaving out every row of document
            ' DocID. Rows whose DocID is null also fail the <> test and are left out.
            Dim SQL As String = _
            "SELECT SUM(ISNULL(AmtQty, 0)) AS AmtQty " & _
            "FROM vICTrans " & _
            "WHERE (DocID <> @DocID) AND (ProductID = @ProductID) " & _
            "GROUP BY ProductID "
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand(SQL, cn)
                    cm.Parameters.AddWithValue("@DocID", DocID)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    ' Because of GROUP BY, no matching rows means no result row at all.
                    ' ExecuteScalar then returns Nothing, which passes the DBNull test and
                    ' converts to 0.
                    Dim i As Object = cm.ExecuteScalar
                    If i IsNot DBNull.Value Then
                        Return Convert.ToDecimal(i)
                    Else
                        Return 0
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ProductInStock", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetPurUnitID(ByVal ProductID As String) As String
        Try
            ' Takes the first multi-unit row flagged ForBuy = 'Y'. With no ORDER BY, which row
            ' wins when several are flagged is not fixed.
            Dim SQL As String = _
            "SELECT  ISNULL(CMProductMultiUnit.UnitID,'') AS UnitID " & _
            "FROM    CMProduct INNER JOIN CMProductMultiUnit ON " & _
            "CMProduct.ProductID = CMProductMultiUnit.ProductID " & _
            "WHERE   (CMProductMultiUnit.ForBuy = 'Y') AND (CMProduct.ProductID = @ProductID) "
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand(SQL, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    Using dr As SqlDataReader = cm.ExecuteReader
                        ' An empty string means no purchase unit, an unknown product or a failure.
                        If dr.Read Then
                            Return dr("UnitID").ToString
                        Else
                            Return String.Empty
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetPurUnitID", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function IsCalculatedStock() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICCalStockCompleted", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' Reads a bit output. A null value and a failed call both count as not
                    ' completed.
                    cm.Parameters.Add("@IsCompleted", SqlDbType.Bit).Direction = ParameterDirection.Output
                    cm.ExecuteNonQuery()

                    If cm.Parameters("@IsCompleted").Value IsNot DBNull.Value Then
                        Return Convert.ToBoolean(cm.Parameters("@IsCompleted").Value)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("IsCalculatedStock", ex)
            Return False
        End Try
    End Function

    Public Shared Function GetUnitRate(ByVal ProductID As String,
               ByVal UnitID As String) As Decimal
        Try
            ' ISNULL makes a listed unit with a null rate count as 1. A unit not listed for the
            ' product returns no row and gives 0 below.
            Dim SQL As String = _
            "SELECT  ISNULL(CMProductMultiUnit.UnitRate, 1) AS UnitRate " & _
            "FROM    CMProduct INNER JOIN CMProductMultiUnit ON" & _
            " CMProduct.ProductID = CMProductMultiUnit.ProductID " & _
            "WHERE   (CMProduct.ProductID = @ProductID) AND (CMProductMultiUnit.UnitID = @UnitID) "

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand(SQL, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@UnitID", UnitID)
                    Using dr As SqlDataReader = cm.ExecuteReader
                        If dr.Read Then
                            Return Convert.ToDecimal(dr("UnitRate"))
                        Else
                            ' A result of 0 means the unit is not listed for the product or the
                            ' call failed. A caller multiplying by the rate would get zero.
                            Return 0
                        End If
                    End Using
                End Using

            End Using
        Catch ex As Exception
            log.Error("GetUnitRate", ex)
            Return 0
        End Try
    End Function

    Public Shared Function IsValidUnitCode(ByVal ProductID As String,
               ByVal UnitID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                ' COUNT always returns exactly one row, so ExecuteScalar always yields a number.
                ' Any count above zero means the unit is listed for the product.
                Dim Sql As String = _
                "SELECT COUNT(CMProductMultiUnit.UnitID) AS CountUnitID " & _
                "FROM   CMProduct INNER JOIN CMProductMultiUnit ON " & _
                "CMProduct.ProductID = CMProductMultiUnit.ProductID " & _
                "WHERE  (CMProduct.ProductID = @ProductID) AND (CMProductMultiUnit.UnitID = @UnitID) "
                Using cm As New SqlCommand(Sql, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    cm.Parameters.AddWithValue("@UnitID", UnitID)
                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using

            End Using
        Catch ex As Exception
            log.Error("IsValidUnitCode", ex)
            ' A failure reports the unit as not valid.
            Return False
        End Try
    End Function

    Public Shared Function IsStockControl(ByVal ProductID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                ' Only a stored value of exactly 'Y' counts. Any other IsCalStock value, an
                ' unknown ProductID or a failure gives False.
                Dim Sql As String = _
                "SELECT COUNT(ProductID) AS CountProductID " & _
                "FROM   CMProduct " & _
                "WHERE  (IsCalStock = 'Y') AND (ProductID = @ProductID) "
                Using cm As New SqlCommand(Sql, cn)
                    cm.Parameters.AddWithValue("@ProductID", ProductID)
                    Return Convert.ToInt32(cm.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("IsStockControl", ex)
            Return False
        End Try
    End Function

End Class
