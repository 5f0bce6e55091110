''' <summary>
''' Purchases: orders, cash and credit purchases, returns and decreases, deposits, descriptions and
''' payments, each through its own classes as a caller uses them. All purchase test classes share one
''' collection, so they run one after another and row counts of the PO tables stay theirs.
''' </summary>
Friend Module PurchaseDocs

    ''' <summary>
    ''' The code is the prefix, a hyphen and the first 13 characters of a fresh fixture key. For
    ''' example, "PO" gives a 16-character code. The Substring call needs the key to be at least 13
    ''' characters long. Tests search for and compare these codes, so each call takes a fresh key to
    ''' keep the codes apart.
    ''' </summary>
    Friend Function NewCode(prefix As String) As String
        Return prefix & "-" & DatabaseFixture.NewKey().Substring(0, 13)
    End Function

    ''' <summary>
    ''' Sets IsNew True so that Save inserts a header with no lines. When code is Nothing, If falls
    ''' back to a fresh "PO" code. A caller passes a code only when it must find the document by
    ''' that code afterwards. The returned DocID is what the order lines and later purchases refer
    ''' to.
    ''' </summary>
    Friend Function SaveOrder(vendorID As String, Optional code As String = Nothing) As String
        ' The DocID comes from the fixture's key rather than POOrder.NewID. The tests only need a
        ' fresh value here.
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New POOrder With {.DocID = id, .DocCode = If(code, NewCode("PO")), .DocDate = New Date(2026, 11, 2), .VendorID = vendorID, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>
    ''' Sets only the product, quantity and list number. The order remain search works from
    ''' quantities per product, so the test scenarios need nothing else on the line.
    ''' </summary>
    Friend Sub SaveOrderLine(docID As String, productID As String, qty As Decimal, listNo As Short)
        Assert.True(New POOrderDT With {.DTID = POOrderDT.NewID(), .DocID = docID, .ProductID = productID, .AmtQty = qty, .ListNo = listNo, .IsNew = True}.Save())
    End Sub

    ''' <summary>
    ''' An empty docIDRef means the credit purchase refers to no order. Passing an order's DocID
    ''' makes it count as receiving against that order. The grandTotal is where the payment remain
    ''' search starts: a 500 total is listed as 500 before any payment.
    ''' </summary>
    Friend Function SaveCredit(vendorID As String, grandTotal As Decimal, Optional docIDRef As String = "") As String
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New POCredit With {.DocID = id, .DocCode = NewCode("CR"), .DocDate = New Date(2026, 11, 3), .VendorID = vendorID, .DocIDRef = docIDRef, .GrandTotal = grandTotal, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>
    ''' IsCanceled defaults to "N". Passing "Y" gives a payment whose lines the remain searches
    ''' ignore, as the canceled-payment steps in the remain tests show.
    ''' </summary>
    Friend Function SavePayment(vendorID As String, Optional code As String = Nothing, Optional canceled As String = "N") As String
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New POPayment With {.DocID = id, .DocCode = If(code, NewCode("PM")), .DocDate = New Date(2026, 11, 20), .VendorID = vendorID, .IsCanceled = canceled, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>
    ''' The docIDDT value is the document the line pays. In these tests that is a credit purchase, a
    ''' decrease paid with a negative amount, or a sale bill. Give each line of one payment its own
    ''' listNo; the default of 1 suits a single line.
    ''' </summary>
    Friend Function SavePaymentLine(docID As String, docIDDT As String, amtPayment As Decimal, Optional listNo As Short = 1) As String
        Dim id = POPaymentDT.NewID()
        Assert.True(New POPaymentDT With {.DTID = id, .DocID = docID, .DocIDDT = docIDDT, .AmtPayment = amtPayment, .ListNo = listNo, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>Asserts the AmtRemain of a remain search's row for the document (Nothing: the document is not listed).</summary>
    Friend Sub AssertRemain(expected As Decimal?, table As DataTable, docID As String)
        ' Fails early if a search returned no table, before Rows.Find is reached.
        Assert.NotNull(table)
        ' Rows.Find only works when the table has a primary key, so each remain search must key
        ' its result on DocID. A row that is missing means the search did not list the document.
        Dim row = table.Rows.Find(docID)
        ' CType gives the Nothing branch the type Decimal?. Without it, If would type the whole
        ' expression as Decimal and a missing row would read as 0, which would look the same as a
        ' document listed with nothing left.
        Dim actual As Decimal? = If(row Is Nothing, CType(Nothing, Decimal?), CDec(row("AmtRemain")))
        ' Comparing as Decimal? keeps "not listed" (Nothing) apart from a zero remain.
        Assert.Equal(Of Decimal?)(expected, actual)
    End Sub

End Module

''' <summary>
''' All purchase classes share this collection, so xUnit runs them one after another and the
''' RowCount before and after checks are not disturbed by another class adding rows.
''' </summary>
<Collection("Purchases")>
Public Class POOrderTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' The constructor takes the fixture only so that xUnit builds it first. The body can stay
    ''' empty because the tests call DatabaseFixture's shared members.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Runs one order and its lines through insert, load, update, list, search, the code and usage
    ''' checks, and removal, in that order. Later steps read rows that earlier steps wrote.
    ''' </summary>
    <Fact>
    Public Sub OrderWithLines_SaveLoadUpdateListSearchCheckRemove()
        ' The count is taken first so the check for exactly one added row holds whatever rows the
        ' database already has.
        Dim before = POOrder.RowCount()
        ' The vendor is only a fresh key with no vendor row behind it, and Save still succeeds
        ' with it. The fresh key also keeps the vendor-filtered searches limited to this test's
        ' documents.
        Dim id = POOrder.NewID(), code = NewCode("PO"), vendor = DatabaseFixture.NewKey()
        ' The money values agree with each other: 7 percent of 1500.5 is 105.035, and 1500.5 plus
        ' 105.035 is 1605.535. The DocDate has a time of day, and the load checks confirm the time
        ' is kept. DocIDRef is blank on purpose.
        Dim order As New POOrder With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 1, 9, 30, 0), .VendorID = vendor,
            .CreditDay = 30, .DueDate = New Date(2026, 12, 31), .Amt = 1500.5D, .VatRate = 7D, .VatAmt = 105.035D, .GrandTotal = 1605.535D,
            .DocIDRef = "  ", .Remark = "first", .IsNew = True}
        Assert.True(order.Save())
        Dim line1 = POOrderDT.NewID(), line2 = POOrderDT.NewID()
        ' The two lines total 1000.5 (10 at 100.05) and 500 (5 at 100), which add up to the header
        ' Amt of 1500.5. The test sets these totals itself.
        Assert.True(New POOrderDT With {.DTID = line1, .DocID = id, .ProductID = "P1", .ProductName = "Paper A4", .AmtQty = 10D, .AmtPrice = 100.05D, .AmtTotal = 1000.5D, .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New POOrderDT With {.DTID = line2, .DocID = id, .ProductID = "P2", .ProductName = "Ink", .AmtQty = 5D, .AmtPrice = 100D, .AmtTotal = 500D, .ListNo = 2, .IsNew = True}.Save())

        Dim loaded As New POOrder
        ' Load fills a new object from the saved row, so the asserts below check what was stored,
        ' not what the creating object still holds.
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        Assert.Equal(New Date(2026, 12, 1, 9, 30, 0), loaded.DocDate)
        Assert.Equal(30, loaded.CreditDay)
        Assert.Equal(1605.535D, loaded.GrandTotal)
        ' IsCanceled was never set, yet it loads as "N". A new document is not canceled by
        ' default.
        Assert.Equal("N", loaded.IsCanceled)
        Assert.Equal("", loaded.DocIDRef)           ' blank saved as NULL, loaded back as ""
        ' DiscAmt was never set and loads as zero rather than failing on an empty column.
        Assert.Equal(Decimal.Zero, loaded.DiscAmt)
        loaded.Remark = "second"
        Assert.True(loaded.Save())                 ' IsNew False: Update
        Dim again As New POOrder
        again.Load(id)
        Assert.Equal("second", again.Remark)
        Assert.Equal(vendor, again.VendorID)

        Dim line As New POOrderDT
        line.Load(line1)
        Assert.Equal("Paper A4", line.ProductName)
        Assert.Equal(10D, line.AmtQty)
        Assert.Equal(CShort(1), line.ListNo)
        ' UnitID was never set and loads as an empty string.
        Assert.Equal("", line.UnitID)
        ' Changes one line and saves it. A loaded object saves as an update.
        line.AmtQty = 12D
        Assert.True(line.Save())
        Dim line1Again As New POOrderDT
        line1Again.Load(line1)
        Assert.Equal(12D, line1Again.AmtQty)
        ' The other line of the order is still listed after line1 is updated. The update touched
        ' only its own row.
        Assert.NotNull(POOrderDT.GetAllPOOrderDT().Rows.Find(line2))

        ' Exactly one header row was added, even though the header was saved twice (once inserted,
        ' once updated).
        Assert.Equal(before + 1, POOrder.RowCount())
        Assert.Equal(code, CStr(POOrder.GetAllPOOrder().Rows.Find(id)("DocCode")))
        ' The search list and the plain list both carry DocCode and are keyed on DocID.
        Assert.Equal(code, CStr(POOrder.GetAllPOOrderSearch().Rows.Find(id)("DocCode")))
        Assert.True(POOrder.Existe(id))
        ' ExisteByDocCode answers whether some document other than the given ID already uses the
        ' code. That is the check for a duplicate code before saving. A fresh NewID stands for a
        ' document not saved yet.
        Assert.True(POOrder.ExisteByDocCode(POOrder.NewID(), code))   ' another document with this code
        Assert.False(POOrder.ExisteByDocCode(id, code))              ' the document itself
        ' ExisteByDocCodeOnly returns the DocID of the document with the code, or "" when none has
        ' it.
        Assert.Equal(id, POOrder.ExisteByDocCodeOnly(code))
        Assert.Equal("", POOrder.ExisteByDocCodeOnly(NewCode("none")))
        ' An order counts as used only once another document refers to it.
        Assert.False(POOrder.UsedDocID(id))

        ' A cash purchase made from the order uses it.
        Dim cash = DatabaseFixture.NewKey()
        ' The cash purchase points at the order through DocIDRef. That is enough for UsedDocID,
        ' even with no cash lines.
        Assert.True(New POCash With {.DocID = cash, .DocCode = NewCode("CA"), .VendorID = vendor, .DocIDRef = id, .IsNew = True}.Save())
        Assert.True(POOrder.UsedDocID(id))
        ' Removing the referring document clears the usage again, so UsedDocID reads the current
        ' rows each time it is called.
        POCash.Remove(cash)
        Assert.False(POOrder.UsedDocID(id))

        ' The lines are removed by DocID first, then the header, and each Existe check confirms
        ' its step.
        POOrderDT.RemoveByDocID(id)
        Assert.False(POOrderDT.Existe(line1))
        Assert.False(POOrderDT.Existe(line2))
        POOrder.Remove(id)
        Assert.False(POOrder.Existe(id))
    End Sub

    ''' <summary>
    ''' Works out what each open order of a vendor still awaits, product by product. It subtracts
    ''' what later cash and credit purchases that refer to the order received.
    ''' </summary>
    <Fact>
    Public Sub OrderRemainSearch_SubtractsWhatLaterPurchasesReceived()
        Dim vendor = DatabaseFixture.NewKey()
        ' The order awaits 10 of P1 and 5 of P2, so 15 in all.
        Dim order = SaveOrder(vendor)
        SaveOrderLine(order, "P1", 10D, 1)
        SaveOrderLine(order, "P2", 5D, 2)
        ' An order of another vendor must not show up in this vendor's search.
        Dim otherVendorsOrder = SaveOrder(DatabaseFixture.NewKey())
        SaveOrderLine(otherVendorsOrder, "P1", 3D, 1)

        ' An order closed by hand (IsClear) is no longer open.
        Dim cleared = DatabaseFixture.NewKey()
        ' IsClear "Y" marks the order as closed by hand, so its 7 of P1 must not be listed.
        Assert.True(New POOrder With {.DocID = cleared, .DocCode = NewCode("PO"), .VendorID = vendor, .IsClear = "Y", .RemarkClear = "vendor out of stock", .IsNew = True}.Save())
        SaveOrderLine(cleared, "P1", 7D, 1)

        ' The second argument names the purchase being edited. An empty string matches no
        ' document, so nothing is left out, and the remain is 10 plus 5, which is 15.
        Dim remain = POOrder.GetAllPOOrderRemainSearch(vendor, "")
        AssertRemain(15D, remain, order)
        Assert.Null(remain.Rows.Find(cleared))
        Assert.Null(remain.Rows.Find(otherVendorsOrder))

        ' A cash purchase receives 4 of P1; a credit purchase the rest.
        Dim cash = DatabaseFixture.NewKey()
        ' The cash purchase refers to the order, and its line receives 4 of P1.
        Assert.True(New POCash With {.DocID = cash, .DocCode = NewCode("CA"), .VendorID = vendor, .DocIDRef = order, .IsNew = True}.Save())
        Assert.True(New POCashDT With {.DTID = POCashDT.NewID(), .DocID = cash, .ProductID = "P1", .AmtQty = 4D, .ListNo = 1, .IsNew = True}.Save())
        ' 15 minus 4 leaves 11. Nothing as the edited document gives the same result as "".
        AssertRemain(11D, POOrder.GetAllPOOrderRemainSearch(vendor, Nothing), order)

        ' The credit purchase also refers to the order, so its lines count as received.
        Dim credit = SaveCredit(vendor, 0D, order)
        Assert.True(New POCreditDT With {.DTID = POCreditDT.NewID(), .DocID = credit, .ProductID = "P1", .AmtQty = 6D, .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New POCreditDT With {.DTID = POCreditDT.NewID(), .DocID = credit, .ProductID = "P2", .AmtQty = 5D, .ListNo = 2, .IsNew = True}.Save())
        ' P1 has 10 minus 4 minus 6, which is 0, and P2 has 5 minus 5, which is 0. A fully
        ' received order drops out of the search.
        AssertRemain(Nothing, POOrder.GetAllPOOrderRemainSearch(vendor, ""), order)
        ' The purchase being edited is left out of what was received.
        AssertRemain(11D, POOrder.GetAllPOOrderRemainSearch(vendor, credit), order)

        ' A received quantity of another product does not make up for one still missing.
        POCreditDT.RemoveByDocID(credit)
        ' Now the credit purchase receives 11 of P2 and no P1.
        Assert.True(New POCreditDT With {.DTID = POCreditDT.NewID(), .DocID = credit, .ProductID = "P2", .AmtQty = 11D, .ListNo = 1, .IsNew = True}.Save())
        ' P1 still awaits 10 minus 4, which is 6. P2 is over-received by 6, but that does not
        ' offset P1, so the remain is 6 and not 0.
        AssertRemain(6D, POOrder.GetAllPOOrderRemainSearch(vendor, ""), order)
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class POCashTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Takes a cash purchase and one line through insert, a second save, load, update, lists, code
    ''' and usage checks, and removal. At the end the row count is back where it started.
    ''' </summary>
    <Fact>
    Public Sub CashPurchaseWithLines_SaveLoadUpdateListSearchCheckRemove()
        Dim before = POCash.RowCount()
        Dim id = POCash.NewID(), code = NewCode("CA"), vendor = DatabaseFixture.NewKey()
        ' Cash 100 and Cheque 60.5 add up to the GrandTotal of 160.5. The TaxCode of a single
        ' space should load back as "". Save stores these values as the test gives them.
        Dim created As New POCash With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 2), .InvCode = "INV-1", .InvDate = New Date(2026, 12, 1),
            .VendorID = vendor, .StockEffect = "Y", .Amt = 200D, .DepositAmt = 50D, .GrandTotal = 160.5D, .Cash = 100D, .Cheque = 60.5D,
            .WithholdingTax = 1.5D, .TaxCode = " ", .IsNew = True}
        Assert.True(created.Save())
        ' Saved again, the same new object updates its row.
        created.Remark = "first" : Assert.True(created.Save())
        Dim lineID = POCashDT.NewID()
        ' 2.5 KG at 80 gives the line total of 200, the same as the header Amt.
        Assert.True(New POCashDT With {.DTID = lineID, .DocID = id, .ProductID = "P1", .ProductName = "Rice", .UnitID = "KG", .AmtQty = 2.5D, .AmtPrice = 80D, .AmtTotal = 200D, .ListNo = 1, .IsNew = True}.Save())

        Dim loaded As New POCash
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        ' Reading back "first" shows that the second save wrote the row.
        Assert.Equal("first", loaded.Remark)
        Assert.Equal("INV-1", loaded.InvCode)
        Assert.Equal(New Date(2026, 12, 1), loaded.InvDate)
        Assert.Equal(50D, loaded.DepositAmt)
        Assert.Equal(60.5D, loaded.Cheque)
        Assert.Equal(1.5D, loaded.WithholdingTax)
        ' A blank TaxCode comes back as an empty string.
        Assert.Equal("", loaded.TaxCode)
        ' BankFee was never set and loads as zero.
        Assert.Equal(Decimal.Zero, loaded.BankFee)
        loaded.Remark = "paid"
        Assert.True(loaded.Save())
        Dim again As New POCash
        again.Load(id)
        Assert.Equal("paid", again.Remark)

        Dim line As New POCashDT
        line.Load(lineID)
        Assert.Equal("Rice", line.ProductName)
        Assert.Equal(2.5D, line.AmtQty)
        Assert.NotNull(POCashDT.GetAllPOCashDT().Rows.Find(lineID))
        Assert.True(POCashDT.Existe(lineID))

        ' Only one row was added, so the second Save of the new object did not insert again.
        Assert.Equal(before + 1, POCash.RowCount())
        Assert.NotNull(POCash.GetAllPOCash().Rows.Find(id))
        Assert.Equal(code, CStr(POCash.GetAllPOCashSearch().Rows.Find(id)("DocCode")))
        Assert.True(POCash.Existe(id))
        ' Same duplicate-code contract as for orders: true for another document, false for the
        ' document itself.
        Assert.True(POCash.ExisteByDocCode(POCash.NewID(), code))
        Assert.False(POCash.ExisteByDocCode(id, code))
        Assert.Equal(id, POCash.ExisteByDocCodeOnly(code))
        Assert.Equal("", POCash.ExisteByDocCodeOnly(NewCode("none")))
        Assert.False(POCash.UsedDocID(id))
        ' A return of the purchase (PODec made from it) uses it.
        Dim ret = DatabaseFixture.NewKey()
        ' The decrease refers to the cash purchase through DocIDRef, and that alone makes
        ' UsedDocID true.
        Assert.True(New PODec With {.DocID = ret, .DocCode = NewCode("DC"), .VendorID = vendor, .DocIDRef = id, .IsNew = True}.Save())
        Assert.True(POCash.UsedDocID(id))
        PODec.Remove(ret)

        POCashDT.RemoveByDocID(id)
        Assert.False(POCashDT.Existe(lineID))
        POCash.Remove(id)
        Assert.False(POCash.Existe(id))
        ' After the lines and the header are removed, the row count is back to where it was before
        ' the test.
        Assert.Equal(before, POCash.RowCount())
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class POCreditTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Takes a credit purchase and one line through the same save, load, update, list, check and
    ''' remove round.
    ''' </summary>
    <Fact>
    Public Sub CreditPurchaseWithLines_SaveLoadUpdateListSearchCheckRemove()
        Dim before = POCredit.RowCount()
        Dim id = POCredit.NewID(), code = NewCode("CR"), vendor = DatabaseFixture.NewKey()
        ' DueDate is set to fall CreditDay (45) days after DocDate. VAT at 7 percent of 1000 gives
        ' 70, for a total of 1070. ContactID is saved empty.
        Assert.True(New POCredit With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 3), .VendorID = vendor, .CreditDay = 45,
            .DueDate = New Date(2027, 1, 17), .Amt = 1000D, .VatBase = 1000D, .VatRate = 7D, .VatAmt = 70D, .GrandTotal = 1070D, .AutoVat = "N",
            .ContactID = "", .IsNew = True}.Save())
        Dim lineID = POCreditDT.NewID()
        ' The line is given ListNo 3 even though it is the only line, and the load check shows the
        ' number is stored as given.
        Assert.True(New POCreditDT With {.DTID = lineID, .DocID = id, .ProductID = "P9", .ProductName = "Chair", .AmtQty = 4D, .AmtPrice = 250D, .AmtTotal = 1000D, .ListNo = 3, .IsNew = True}.Save())

        Dim loaded As New POCredit
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        Assert.Equal(45, loaded.CreditDay)
        Assert.Equal(New Date(2027, 1, 17), loaded.DueDate)
        Assert.Equal(1070D, loaded.GrandTotal)
        Assert.Equal("", loaded.ContactID)
        ' A loaded document saved again updates VatType in place.
        loaded.VatType = "E"
        Assert.True(loaded.Save())
        Dim again As New POCredit
        again.Load(id)
        Assert.Equal("E", again.VatType)

        Dim line As New POCreditDT
        line.Load(lineID)
        Assert.Equal("Chair", line.ProductName)
        Assert.Equal(CShort(3), line.ListNo)
        Assert.NotNull(POCreditDT.GetAllPOCreditDT().Rows.Find(lineID))
        Assert.True(POCreditDT.Existe(lineID))

        Assert.Equal(before + 1, POCredit.RowCount())
        Assert.NotNull(POCredit.GetAllPOCredit().Rows.Find(id))
        Assert.Equal(code, CStr(POCredit.GetAllPOCreditSearch().Rows.Find(id)("DocCode")))
        Assert.True(POCredit.Existe(id))
        Assert.True(POCredit.ExisteByDocCode(POCredit.NewID(), code))
        Assert.False(POCredit.ExisteByDocCode(id, code))
        Assert.Equal(id, POCredit.ExisteByDocCodeOnly(code))
        Assert.Equal("", POCredit.ExisteByDocCodeOnly(NewCode("none")))
        Assert.False(POCredit.UsedDocID(id))
        ' A payment line that pays the purchase uses it.
        Dim payment = SavePayment(vendor)
        ' Paying 500 of the 1070 is enough for the credit purchase to count as used. The payment
        ' does not have to be full.
        SavePaymentLine(payment, id, 500D)
        Assert.True(POCredit.UsedDocID(id))
        ' The payment lines are removed before the payment header. Once the line is gone,
        ' UsedDocID is false again.
        POPaymentDT.RemoveByDocID(payment)
        POPayment.Remove(payment)
        Assert.False(POCredit.UsedDocID(id))

        POCreditDT.RemoveByDocID(id)
        Assert.False(POCreditDT.Existe(lineID))
        POCredit.Remove(id)
        Assert.False(POCredit.Existe(id))
        ' The count returns to where it started, so no row is left behind.
        Assert.Equal(before, POCredit.RowCount())
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class PODecTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub ReturnWithLines_SaveLoadUpdateListSearchCheckRemove()
        Dim before = PODec.RowCount()
        Dim id = PODec.NewID(), code = NewCode("DC"), vendor = DatabaseFixture.NewKey()
        ' DocIDRef is a fresh key that matches no document, and Save still succeeds. OriginalValue
        ' 1000 less CorrectValue 800 gives the Amt of 200, and 214 adds 7 percent to it.
        ' StockEffect is "N".
        Assert.True(New PODec With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 4), .VendorID = vendor, .DocIDRef = DatabaseFixture.NewKey(),
            .OriginalValue = 1000D, .CorrectValue = 800D, .Amt = 200D, .GrandTotal = 214D, .StockEffect = "N", .IsNew = True}.Save())
        Dim lineID = PODecDT.NewID()
        ' IsCalStock "N" is saved on the line and checked after load.
        Assert.True(New PODecDT With {.DTID = lineID, .DocID = id, .ProductID = "P3", .ProductName = "Desk", .IsCalStock = "N", .AmtQty = 1D, .AmtPrice = 200D, .AmtTotal = 200D, .ListNo = 1, .IsNew = True}.Save())

        Dim loaded As New PODec
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        Assert.Equal(1000D, loaded.OriginalValue)
        Assert.Equal(800D, loaded.CorrectValue)
        Assert.Equal(214D, loaded.GrandTotal)
        ' InvCode was never set and loads as an empty string.
        Assert.Equal("", loaded.InvCode)
        loaded.Remark = "price corrected"
        Assert.True(loaded.Save())
        Dim again As New PODec
        again.Load(id)
        Assert.Equal("price corrected", again.Remark)

        Dim line As New PODecDT
        line.Load(lineID)
        Assert.Equal("Desk", line.ProductName)
        Assert.Equal("N", line.IsCalStock)
        Assert.NotNull(PODecDT.GetAllPODecDT().Rows.Find(lineID))
        Assert.True(PODecDT.Existe(lineID))

        Assert.Equal(before + 1, PODec.RowCount())
        Assert.NotNull(PODec.GetAllPODec().Rows.Find(id))
        Assert.Equal(code, CStr(PODec.GetAllPODecSearch().Rows.Find(id)("DocCode")))
        Assert.True(PODec.Existe(id))
        Assert.True(PODec.ExisteByDocCode(PODec.NewID(), code))
        Assert.False(PODec.ExisteByDocCode(id, code))
        Assert.Equal(id, PODec.ExisteByDocCodeOnly(code))
        Assert.Equal("", PODec.ExisteByDocCodeOnly(NewCode("none")))
        Assert.False(PODec.UsedDocID(id))
        ' A payment that settles the decrease uses it.
        Dim payment = SavePayment(vendor)
        ' A decrease is settled by a payment line with a negative amount, here its whole
        ' GrandTotal of minus 214. Any such line makes the decrease count as used.
        SavePaymentLine(payment, id, -214D)
        Assert.True(PODec.UsedDocID(id))
        ' The payment lines are removed before the payment header so nothing refers to the
        ' decrease when it is removed.
        POPaymentDT.RemoveByDocID(payment)
        POPayment.Remove(payment)

        PODecDT.RemoveByDocID(id)
        Assert.False(PODecDT.Existe(lineID))
        PODec.Remove(id)
        Assert.False(PODec.Existe(id))
        Assert.Equal(before, PODec.RowCount())
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class POPurchaseTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Lists a vendor's decreases with what is left to settle, and checks which payments reduce
    ''' that amount.
    ''' </summary>
    <Fact>
    Public Sub AdjustRemainSearch_ListsAVendorsDecreasesNotYetSettled()
        Dim vendor = DatabaseFixture.NewKey()
        Dim dec = DatabaseFixture.NewKey(), canceled = DatabaseFixture.NewKey(), others = DatabaseFixture.NewKey()
        ' Of the three decreases, only this one should be listed: it belongs to the vendor and is
        ' not canceled.
        Assert.True(New PODec With {.DocID = dec, .DocCode = NewCode("DC"), .VendorID = vendor, .GrandTotal = 300D, .IsNew = True}.Save())
        Assert.True(New PODec With {.DocID = canceled, .DocCode = NewCode("DC"), .VendorID = vendor, .GrandTotal = 90D, .IsCanceled = "Y", .IsNew = True}.Save())
        Assert.True(New PODec With {.DocID = others, .DocCode = NewCode("DC"), .VendorID = DatabaseFixture.NewKey(), .GrandTotal = 50D, .IsNew = True}.Save())

        ' An empty edited-payment ID leaves nothing out, so the full 300 is listed.
        Dim remain = POPurchase.GetAllPOAdjustRemainSearch(vendor, "")
        AssertRemain(300D, remain, dec)
        Assert.Null(remain.Rows.Find(canceled))
        Assert.Null(remain.Rows.Find(others))

        Dim payment = SavePayment(vendor)
        ' The payment line of minus 100 leaves 200 of the 300.
        SavePaymentLine(payment, dec, -100D)
        AssertRemain(200D, POPurchase.GetAllPOAdjustRemainSearch(vendor, ""), dec)
        ' The payment being edited is left out; a canceled payment settles nothing.
        AssertRemain(300D, POPurchase.GetAllPOAdjustRemainSearch(vendor, payment), dec)
        ' A canceled payment of minus 200 is ignored, so 200 stays.
        SavePaymentLine(SavePayment(vendor, canceled:="Y"), dec, -200D)
        AssertRemain(200D, POPurchase.GetAllPOAdjustRemainSearch(vendor, ""), dec)

        ' A further minus 200 settles the rest: 300 minus 100 minus 200 is 0, so the decrease is
        ' no longer listed. A single space matches no payment, so nothing is left out.
        SavePaymentLine(SavePayment(vendor), dec, -200D)
        AssertRemain(Nothing, POPurchase.GetAllPOAdjustRemainSearch(vendor, " "), dec)
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class PODepositTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Takes a deposit, its line and the deductions made from it through saving, loading, searching
    ''' and removal. The remain search reflects each deduction.
    ''' </summary>
    <Fact>
    Public Sub DepositWithLinesAndDeductions_SaveLoadUpdateListSearchCheckRemove()
        Dim before = PODeposit.RowCount()
        Dim id = PODeposit.NewID(), code = NewCode("DP"), vendor = DatabaseFixture.NewKey()
        ' ExpireDate is set to fall ValidDay (60) days after DocDate. 1000 plus 70 VAT gives 1070,
        ' all paid by transfer. DocIDRef is left empty.
        Assert.True(New PODeposit With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 5), .VendorID = vendor, .ValidDay = 60,
            .ExpireDate = New Date(2027, 2, 3), .Amt = 1000D, .VatBase = 1000D, .VatAmt = 70D, .GrandTotal = 1070D, .TransferPayment = 1070D,
            .DocIDRef = "", .IsNew = True}.Save())
        Dim lineID = PODepositDT.NewID()
        ' A deposit line carries a description and an amount instead of a product and a quantity.
        Assert.True(New PODepositDT With {.DTID = lineID, .DocID = id, .Description = "Advance for order", .Amount = 1000D, .ListNo = 1, .IsNew = True}.Save())

        Dim loaded As New PODeposit
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        Assert.Equal(60, loaded.ValidDay)
        Assert.Equal(New Date(2027, 2, 3), loaded.ExpireDate)
        Assert.Equal(1070D, loaded.TransferPayment)
        Assert.Equal("", loaded.DocIDRef)
        loaded.Remark = "advance"
        Assert.True(loaded.Save())
        Dim again As New PODeposit
        again.Load(id)
        Assert.Equal("advance", again.Remark)

        Dim line As New PODepositDT
        line.Load(lineID)
        Assert.Equal("Advance for order", line.Description)
        Assert.Equal(1000D, line.Amount)
        ' A loaded line saved again updates its row.
        line.Description = "Advance"
        Assert.True(line.Save())
        Dim lineAgain As New PODepositDT
        lineAgain.Load(lineID)
        Assert.Equal("Advance", lineAgain.Description)
        Assert.NotNull(PODepositDT.GetAllPODepositDT().Rows.Find(lineID))

        Assert.Equal(before + 1, PODeposit.RowCount())
        Assert.NotNull(PODeposit.GetAllPODeposit().Rows.Find(id))
        Assert.Equal(code, CStr(PODeposit.GetAllPODepositSearch().Rows.Find(id)("DocCode")))
        Assert.True(PODeposit.Existe(id))
        Assert.True(PODeposit.ExisteByDocCode(PODeposit.NewID(), code))
        Assert.False(PODeposit.ExisteByDocCode(id, code))
        Assert.Equal(id, PODeposit.ExisteByDocCodeOnly(code))
        Assert.Equal("", PODeposit.ExisteByDocCodeOnly(NewCode("none")))
        Assert.False(PODeposit.UsedDocID(id))
        ' The deposit is listed with 1000 left, not with its GrandTotal of 1070.
        AssertRemain(1000D, PODeposit.GetAllPODepositRemainSearch(vendor, ""), id)

        ' A credit purchase deducts 400 of the deposit: the deduction line uses it.
        Dim credit = SaveCredit(vendor, 600D)
        ' A deduction row links the deducting document (DocID) to the deposit (DocIDDT). AmtRemain
        ' records what was left before this deduction.
        Dim transID = PODepositTrans.NewID()
        Assert.True(New PODepositTrans With {.DTID = transID, .DocID = credit, .DocIDDT = id, .AmtRemain = 1000D, .AmtDeduct = 400D, .Remark = " ", .ListNo = 1, .IsNew = True}.Save())
        Dim trans As New PODepositTrans
        trans.Load(transID)
        Assert.Equal(400D, trans.AmtDeduct)
        ' A Remark of one space loads back as an empty string.
        Assert.Equal("", trans.Remark)
        Assert.NotNull(PODepositTrans.GetAllPODepositTrans().Rows.Find(transID))
        Assert.True(PODepositTrans.Existe(transID))
        ' A single deduction makes the deposit count as used.
        Assert.True(PODeposit.UsedDocID(id))
        ' 1000 minus 400 leaves 600. "N/A" matches no document, so no deduction is left out.
        AssertRemain(600D, PODeposit.GetAllPODepositRemainSearch(vendor, "N/A"), id)
        ' The document being edited is left out of the deductions.
        AssertRemain(1000D, PODeposit.GetAllPODepositRemainSearch(vendor, credit), id)
        ' Another vendor's search does not list this deposit.
        Assert.Null(PODeposit.GetAllPODepositRemainSearch(DatabaseFixture.NewKey(), "").Rows.Find(id))
        ' Used up by a payment: no longer listed.
        Dim payment = SavePayment(vendor)
        ' A payment can deduct from a deposit as well. Taking the remaining 600 brings it to 0, so
        ' the deposit drops out of the list.
        Assert.True(New PODepositTrans With {.DTID = PODepositTrans.NewID(), .DocID = payment, .DocIDDT = id, .AmtRemain = 600D, .AmtDeduct = 600D, .ListNo = 1, .IsNew = True}.Save())
        AssertRemain(Nothing, PODeposit.GetAllPODepositRemainSearch(vendor, ""), id)

        ' Deductions are removed by the DocID of the deducting document. Only after both are gone
        ' does the deposit stop counting as used.
        PODepositTrans.RemoveByDocID(credit)
        PODepositTrans.RemoveByDocID(payment)
        Assert.False(PODepositTrans.Existe(transID))
        Assert.False(PODeposit.UsedDocID(id))
        PODepositDT.RemoveByDocID(id)
        Assert.False(PODepositDT.Existe(lineID))
        PODeposit.Remove(id)
        Assert.False(PODeposit.Existe(id))
        ' The deposit count is back to where it started.
        Assert.Equal(before, PODeposit.RowCount())
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class PODescriptionTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Description rows hang off a document only through DocID. The test saves them under a fresh
    ''' key that has no header.
    ''' </summary>
    <Fact>
    Public Sub DescriptionLines_SaveLoadUpdateListRemove()
        Dim docID = DatabaseFixture.NewKey(), id1 = PODescription.NewID(), id2 = PODescription.NewID()
        ' The first row has an empty DTIDRef, which loads back as "". The second refers to a fresh
        ' key.
        Assert.True(New PODescription With {.DTID = id1, .DocID = docID, .DTIDRef = "", .Remark = "Deliver to the back door", .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New PODescription With {.DTID = id2, .DocID = docID, .DTIDRef = DatabaseFixture.NewKey(), .Remark = "Call before", .ListNo = 2, .IsNew = True}.Save())

        Dim loaded As New PODescription
        loaded.Load(id1)
        Assert.Equal(docID, loaded.DocID)
        Assert.Equal("Deliver to the back door", loaded.Remark)
        Assert.Equal(1, loaded.ListNo)
        Assert.Equal("", loaded.DTIDRef)
        ' A loaded row saved again updates its Remark in place.
        loaded.Remark = "Deliver to the front door"
        Assert.True(loaded.Save())
        Dim again As New PODescription
        again.Load(id1)
        Assert.Equal("Deliver to the front door", again.Remark)

        ' The list holds both rows of the document, keyed on DTID.
        Dim all = PODescription.GetAllPODescription()
        Assert.NotNull(all.Rows.Find(id1))
        Assert.NotNull(all.Rows.Find(id2))
        Assert.True(PODescription.Existe(id2))
        ' Remove takes a single DTID and leaves the other row of the same document in place.
        PODescription.Remove(id2)
        Assert.False(PODescription.Existe(id2))
        Assert.True(PODescription.Existe(id1))
        ' RemoveByDocID removes whatever rows of the document are left.
        PODescription.RemoveByDocID(docID)
        Assert.False(PODescription.Existe(id1))
    End Sub

End Class

''' <summary>
''' Shares the Purchases collection so its row counts are not disturbed by the other purchase
''' classes.
''' </summary>
<Collection("Purchases")>
Public Class POPaymentTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Takes a payment and its line against a credit purchase through the full round: insert, load,
    ''' update, lists, code checks, usage by a later payment, and removal.
    ''' </summary>
    <Fact>
    Public Sub PaymentWithLines_SaveLoadUpdateListSearchCheckRemove()
        Dim before = POPayment.RowCount()
        Dim id = POPayment.NewID(), code = NewCode("PM"), vendor = DatabaseFixture.NewKey()
        ' Total 900 less the DepositAmt of 100 gives the GrandTotal of 800, which Cash 300 and
        ' Cheque 500 pay. An EmpID of two spaces loads as "".
        Assert.True(New POPayment With {.DocID = id, .DocCode = code, .DocDate = New Date(2026, 12, 6), .VendorID = vendor, .Total = 900D,
            .DepositAmt = 100D, .GrandTotal = 800D, .Cash = 300D, .Cheque = 500D, .BankFee = 15D, .EmpID = "  ", .IsNew = True}.Save())
        Dim bill = SaveCredit(vendor, 900D)
        Dim lineID = POPaymentDT.NewID()
        ' The line points at the credit purchase through DocIDDT, recording 900 remaining and 900
        ' paid.
        Assert.True(New POPaymentDT With {.DTID = lineID, .DocID = id, .DocIDDT = bill, .AmtRemain = 900D, .AmtPayment = 900D, .ListNo = 1, .IsNew = True}.Save())

        Dim loaded As New POPayment
        loaded.Load(id)
        Assert.Equal(code, loaded.DocCode)
        Assert.Equal(900D, loaded.Total)
        Assert.Equal(15D, loaded.BankFee)
        Assert.Equal("", loaded.EmpID)
        loaded.Remark = "December"
        Assert.True(loaded.Save())
        Dim again As New POPayment
        again.Load(id)
        Assert.Equal("December", again.Remark)

        Dim line As New POPaymentDT
        line.Load(lineID)
        Assert.Equal(bill, line.DocIDDT)
        Assert.Equal(900D, line.AmtPayment)
        ' Lowering the paid amount on a loaded line and saving updates that row.
        line.AmtPayment = 850D
        Assert.True(line.Save())
        Dim lineAgain As New POPaymentDT
        lineAgain.Load(lineID)
        Assert.Equal(850D, lineAgain.AmtPayment)
        Assert.NotNull(POPaymentDT.GetAllPOPaymentDT().Rows.Find(lineID))
        Assert.True(POPaymentDT.Existe(lineID))

        Assert.Equal(before + 1, POPayment.RowCount())
        Assert.NotNull(POPayment.GetAllPOPayment().Rows.Find(id))
        Assert.Equal(code, CStr(POPayment.GetAllPOPaymentSearch().Rows.Find(id)("DocCode")))
        Assert.True(POPayment.Existe(id))
        Assert.True(POPayment.ExisteByDocCode(POPayment.NewID(), code))
        Assert.False(POPayment.ExisteByDocCode(id, code))
        Assert.Equal(id, POPayment.ExisteByDocCodeOnly(code))
        Assert.Equal("", POPayment.ExisteByDocCodeOnly(NewCode("none")))
        Assert.False(POPayment.UsedDocID(id))
        ' A later document made from the payment uses it.
        Dim revised = SavePayment(vendor)
        Dim rev As New POPayment
        rev.Load(revised)
        rev.DocIDRef = id
        Assert.True(rev.Save())
        Assert.True(POPayment.UsedDocID(id))
        ' The later payment has no lines, so removing its header is enough.
        POPayment.Remove(revised)

        POPaymentDT.RemoveByDocID(id)
        Assert.False(POPaymentDT.Existe(lineID))
        POPayment.Remove(id)
        Assert.False(POPayment.Existe(id))
        ' The payment count is back to where it started.
        Assert.Equal(before, POPayment.RowCount())
    End Sub

    ''' <summary>
    ''' Lists a vendor's credit purchases with what is still unpaid after the payments that are not
    ''' canceled.
    ''' </summary>
    <Fact>
    Public Sub PaymentRemainSearch_ListsAVendorsCreditPurchasesNotYetPaid()
        Dim vendor = DatabaseFixture.NewKey()
        Dim bill = SaveCredit(vendor, 500D), otherVendorsBill = SaveCredit(DatabaseFixture.NewKey(), 70D)
        Dim remain = POPayment.GetAllPOPaymentRemainSearch(vendor, "")
        ' The bill is listed with its full 500, and the other vendor's bill is not listed.
        AssertRemain(500D, remain, bill)
        Assert.Null(remain.Rows.Find(otherVendorsBill))

        Dim first = SavePayment(vendor)
        SavePaymentLine(first, bill, 200D)
        ' The 200 payment leaves 300.
        AssertRemain(300D, POPayment.GetAllPOPaymentRemainSearch(vendor, ""), bill)
        ' With the first payment named as the one being edited, its 200 is ignored and 500 is
        ' listed.
        AssertRemain(500D, POPayment.GetAllPOPaymentRemainSearch(vendor, first), bill)
        ' A canceled payment of 300 changes nothing, and Nothing as the edited ID acts like "".
        SavePaymentLine(SavePayment(vendor, canceled:="Y"), bill, 300D)
        AssertRemain(300D, POPayment.GetAllPOPaymentRemainSearch(vendor, Nothing), bill)
        ' A second payment of 300 brings the bill to 0 (500 minus 200 minus 300), so it drops out
        ' of the list.
        SavePaymentLine(SavePayment(vendor), bill, 300D)
        AssertRemain(Nothing, POPayment.GetAllPOPaymentRemainSearch(vendor, ""), bill)
    End Sub

    ''' <summary>
    ''' Checks whether a payment has just one line, and whether its lines pay their bills in full.
    ''' The tests use sale bills and credit purchases as the bills.
    ''' </summary>
    <Fact>
    Public Sub ReceiptChecks_CountLinesAndFullyPaidBills()
        Dim bill1 = DatabaseFixture.NewKey(), bill2 = DatabaseFixture.NewKey()
        ' Sale bills are written straight to SOSale with only a GrandTotal, 250 and 400.
        SaveSaleBill(bill1, 250D)
        SaveSaleBill(bill2, 400D)

        ' One line paying a bill in full.
        Dim code1 = NewCode("RC"), one = SavePayment("", code1)
        ' One line pays all 250 of a 250 bill.
        SavePaymentLine(one, bill1, 250D)
        Assert.True(POPayment.ReceiptOneItemByDocID(one))
        Assert.True(POPayment.ReceiptFullOnceByDocID(one))
        ' The string overloads take a condition written into the query. The tests qualify DocCode
        ' with POPayment for ReceiptOneItem but leave it bare for ReceiptFullOnce.
        Assert.True(POPayment.ReceiptOneItem($"POPayment.DocCode = '{code1}'"))
        Assert.True(POPayment.ReceiptFullOnce($"DocCode = '{code1}'"))

        ' Two lines, each paying only part of its bill.
        Dim code2 = NewCode("RC"), two = SavePayment("", code2)
        ' Two lines, paying 200 of 250 and 100 of 400. The payment therefore has more than one
        ' line and pays no bill in full.
        SavePaymentLine(two, bill1, 200D, 1)
        SavePaymentLine(two, bill2, 100D, 2)
        Assert.False(POPayment.ReceiptOneItemByDocID(two))
        Assert.False(POPayment.ReceiptFullOnceByDocID(two))
        Assert.False(POPayment.ReceiptOneItem($"POPayment.DocCode = '{code2}'"))
        Assert.False(POPayment.ReceiptFullOnce($"DocCode = '{code2}'"))
        ' Purchase payments: their lines point at credit purchases, paid in full, and in part.
        Dim vendor = DatabaseFixture.NewKey()
        Dim full = SavePayment(vendor)
        ' Paying all 1000 of a credit purchase also counts as full, so the check covers credit
        ' purchases as well as sale bills.
        SavePaymentLine(full, SaveCredit(vendor, 1000D), 1000D)
        Assert.True(POPayment.ReceiptFullOnceByDocID(full))
        Dim code3 = NewCode("PM"), part = SavePayment(vendor, code3)
        ' 400 of 1000 is only part, so it is false.
        SavePaymentLine(part, SaveCredit(vendor, 1000D), 400D)
        Assert.False(POPayment.ReceiptFullOnceByDocID(part))
        Assert.False(POPayment.ReceiptFullOnce($"DocCode = '{code3}'"))
        ' A payment that matches nothing.
        Assert.False(POPayment.ReceiptOneItemByDocID(DatabaseFixture.NewKey()))
    End Sub

    ''' <summary>Sale bills have no class in this library: the test writes one row of SOSale, which vSOSaleBill shows.</summary>
    Private Shared Sub SaveSaleBill(docID As String, grandTotal As Decimal)
        ' The values bind to @p0 through @p3 in the order they are passed. Only the four columns
        ' the checks read are filled, with a fresh "SB" code.
        DatabaseFixture.Execute("INSERT INTO SOSale (DocID, DocCode, DocDate, GrandTotal) VALUES (@p0, @p1, @p2, @p3)",
                                docID, NewCode("SB"), New Date(2026, 12, 7), grandTotal)
    End Sub

End Class
