''' <summary>The typed DataSets of the print forms and grids: they hold typed rows and compute their expression columns.</summary>
Public Class DataSetTests

    ''' <summary>
    ''' Picks a value the column's type accepts. Nothing means the caller leaves the column unset.
    ''' Strings with a MaxLength from 1 to 4 get one letter so they fit. Other strings get "x-" plus
    ''' the ordinal, so each column holds a different value.
    ''' </summary>
    Private Shared Function Sample(column As DataColumn) As Object
        Select Case Type.GetTypeCode(column.DataType)
            Case TypeCode.String : Return If(column.MaxLength > 0 AndAlso column.MaxLength < 5, "x", "x-" & column.Ordinal)
            Case TypeCode.DateTime : Return New Date(2026, 12, 15, 10, 30, 0)
            Case TypeCode.Boolean : Return True
            Case TypeCode.Object
                If column.DataType Is GetType(Byte()) Then Return New Byte() {1, 2, 3}
                If column.DataType Is GetType(Guid) Then Return Guid.NewGuid()
                Return Nothing
            ' Numeric and other simple types end up here. The ordinal plus one is converted to the
            ' column type, so column 0 gets 1 and column 3 gets 4 rather than zeros.
            Case Else : Return Convert.ChangeType(column.Ordinal + 1, column.DataType)
        End Select
    End Function

    <Fact>
    Public Sub EachTypedDataSet_HoldsATypedRowInEveryTable()
        ' Collects every non-abstract DataSet subclass in the library's assembly. The expected
        ' count of 40 fails as soon as a typed DataSet is added or removed.
        Dim sets = GetType(DatabaseUtilities).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(DataSet)) AndAlso Not t.IsAbstract).ToList()
        Assert.Equal(40, sets.Count)
        For Each setType In sets
            Dim ds = CType(Activator.CreateInstance(setType), DataSet)
            Assert.True(ds.Tables.Count > 0, setType.Name)
            ' Turned off so that a row with only some columns filled, or with sample values in key
            ' columns, can be added without a constraint error.
            ds.EnforceConstraints = False
            For Each table As DataTable In ds.Tables
                Dim row = table.NewRow()
                Dim given As New Dictionary(Of DataColumn, Object)
                For Each column As DataColumn In table.Columns
                    ' Expression, read-only and auto-increment columns get their values from the
                    ' table, so they are left unset and are not compared.
                    If column.Expression <> "" OrElse column.ReadOnly OrElse column.AutoIncrement Then Continue For
                    Dim value = Sample(column)
                    ' A column whose type Sample cannot fill stays empty and is left out of the
                    ' comparison.
                    If value Is Nothing Then Continue For
                    row(column) = value
                    given(column) = value
                Next
                table.Rows.Add(row)
                ' The row is read back through the DataSet by table name, so the check covers what
                ' the set's own table stores. Each value assigned above must come back equal.
                Dim back = ds.Tables(table.TableName).Rows(table.Rows.Count - 1)
                Assert.IsAssignableFrom(GetType(DataRow), back)
                For Each pair In given
                    Assert.Equal(pair.Value, back(pair.Key.ColumnName))
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds one row to the named table from alternating column-name and value arguments and returns
    ''' it. Constraints go off first so that unfilled columns are allowed. The returned row then
    ''' shows what the expression columns computed.
    ''' </summary>
    Private Shared Function AddRow(ds As DataSet, table As String, ParamArray values() As Object) As DataRow
        ds.EnforceConstraints = False
        Dim row = ds.Tables(table).NewRow()
        ' values(i) is a column name and values(i + 1) its value, so the arguments must come in
        ' pairs.
        For i = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        ds.Tables(table).Rows.Add(row)
        Return row
    End Function

    <Fact>
    Public Sub ExpressionColumns_ComputeFromTheValuesGiven()
        ' The expected totals match 1500 + 500 + 200 + 100 = 2300 for GrandTotal and 1000 - 150 =
        ' 850 for CashBalance.
        Dim summary = AddRow(New dsMasterPOSSummary(), "PrintForm", "AmtMoneyIn", 500D, "AmtMoneyOut", 200D, "AmtSales", 1500D, "AmtReturnProduct", 100D, "CashSales", 1000D, "CashBack", 150D)
        Assert.Equal(2300D, Convert.ToDecimal(summary("GrandTotal")))
        Assert.Equal(850D, Convert.ToDecimal(summary("CashBalance")))
        ' With no CashBack given, the balance equals CashSales. A missing value therefore counts
        ' as zero in that expression.
        Dim noBack = AddRow(New dsMasterPOSSummary(), "PrintForm", "CashSales", 1000D)
        Assert.Equal(1000D, Convert.ToDecimal(noBack("CashBalance")))

        ' Each address column joins its four parts with single spaces, in order from 1 to 4.
        Dim envelope = AddRow(New dsMasterPOSEnvelope(), "PrintForm", "OrgAddr1", "1 Main St", "OrgAddr2", "Bangkok", "OrgAddr3", "10110", "OrgAddr4", "TH",
                              "MemberAddr1", "9 Soi 2", "MemberAddr2", "Chiang Mai", "MemberAddr3", "50000", "MemberAddr4", "TH")
        Assert.Equal("1 Main St Bangkok 10110 TH", CStr(envelope("OrgAddress")))
        Assert.Equal("9 Soi 2 Chiang Mai 50000 TH", CStr(envelope("MemberAddress")))
        Dim voucher = AddRow(New dsMasterPOSVoucher(), "PrintForm", "OrgAddr1", "1 Main St", "OrgAddr2", "Bangkok", "OrgAddr3", "10110", "OrgAddr4", "TH")
        Assert.Equal("1 Main St Bangkok 10110 TH", CStr(voucher("OrgAddress")))

        ' AmtTotal is AmtQty times AmtPrice: 3 x 2.5 = 7.5.
        Dim icLine = AddRow(New tdsICProductDT(), "ProductDT", "ProductID", "P1", "AmtQty", 3D, "AmtPrice", 2.5D)
        Assert.Equal(7.5D, Convert.ToDecimal(icLine("AmtTotal")))
        ' The same quantity and price without a ProductID give a DBNull total, so the expression
        ' depends on ProductID being set.
        Assert.True(IsDBNull(AddRow(New tdsICProductDT(), "ProductDT", "AmtQty", 3D, "AmtPrice", 2.5D)("AmtTotal")))

        For Each lines As DataSet In {New tdsPOProductDT(), New tdsSOProductDT()}
            ' Both the purchase and sales line sets give (4 x 10) - 5 = 35 as AmtTotal. With
            ' IsCalVat "Y", AmtTotalVAT carries the same 35.
            Dim vat = AddRow(lines, "ProductDT", "ProductID", "P1", "AmtQty", 4D, "AmtPrice", 10D, "DiscAmt", 5D, "IsCalVat", "Y")
            Assert.Equal(35D, Convert.ToDecimal(vat("AmtTotal")))
            Assert.Equal(35D, Convert.ToDecimal(vat("AmtTotalVAT")))
            ' Added to the same set as the VAT line. No discount gives 1 x 10 = 10, and without
            ' IsCalVat the VAT total is 0.
            Dim noVat = AddRow(lines, "ProductDT", "ProductID", "P2", "AmtQty", 1D, "AmtPrice", 10D)
            Assert.Equal(10D, Convert.ToDecimal(noVat("AmtTotal")))
            Assert.Equal(0D, Convert.ToDecimal(noVat("AmtTotalVAT")))
        Next

        Dim payments As New tdsPOPaymentDT()
        ' AmtPaymentService repeats AmtPayment only when ProductType is "Service". A "Goods"
        ' payment of the same 80 gives 0.
        Assert.Equal(80D, Convert.ToDecimal(AddRow(payments, "PaymentDT", "ProductType", "Service", "AmtPayment", 80D)("AmtPaymentService")))
        Assert.Equal(0D, Convert.ToDecimal(AddRow(payments, "PaymentDT", "ProductType", "Goods", "AmtPayment", 80D)("AmtPaymentService")))
    End Sub

End Class
