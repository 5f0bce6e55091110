''' <summary>
''' Point of sale set-up (tills, options, touch screen, money in and out of a till), cheques and
''' transfers, VAT records.
''' </summary>
Public Class PointOfSaleTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' xUnit builds one DatabaseFixture for all tests of this class and passes it in here. The
    ''' constructor keeps nothing, because the tests reach the database only through
    ''' DatabaseFixture's Shared members.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Returns "T" plus the first eight characters of a new key, which gives a nine-character code.
    ''' Substring throws if NewKey returns fewer than eight characters. The tests rely on each call
    ''' giving a code that no saved row holds, as the "" result for a second NewCode in the till
    ''' test shows.
    ''' </summary>
    Private Shared Function NewCode() As String
        Return "T" & DatabaseFixture.NewKey().Substring(0, 8)
    End Function

    ''' <summary>A sales document header: the library has no class for SOSale, so the test writes it.</summary>
    Private Shared Function AddSale(posID As String, docDate As Date, cash As Decimal, Optional canceled As String = "N") As String
        ' The key is made here rather than by the database, so the caller gets it back and can
        ' link transfers or checks to this sale.
        Dim docID = DatabaseFixture.NewKey()
        ' Parameters bind by position. @p4 appears twice, so Cash and GrandTotal both get the cash
        ' amount, and DocType is fixed to "POS". IsCanceled defaults to "N", so the sale counts
        ' unless the caller passes "Y".
        DatabaseFixture.Execute("INSERT INTO SOSale (DocID, DocType, DocDate, POSID, Cash, GrandTotal, IsCanceled) VALUES (@p0, @p1, @p2, @p3, @p4, @p4, @p5)",
                                docID, "POS", docDate, posID, cash, canceled)
        Return docID
    End Function

    ''' <summary>
    ''' Saves a till with only code, name and cash limit set. Save is asserted, so a failed insert
    ''' stops the test at set-up rather than in a later check.
    ''' </summary>
    Private Shared Function SaveTill(code As String, maxMoney As Decimal) As String
        Dim id = POSMachine.NewID()
        Assert.True(New POSMachine With {.POSID = id, .POSCode = code, .POSName = "Till " & code, .MaxMoney = maxMoney, .IsNew = True}.Save())
        Return id
    End Function

    <Fact>
    Public Sub POSMachine_RecordLife_Checks_ComputerActive_Used()
        ' The count is read first, so the test can expect one more row after the insert and the
        ' same count after Remove. Those checks hold only while nothing else adds or removes
        ' POSMachine rows between the calls.
        Dim count = POSMachine.RowCount()
        Dim code = NewCode()
        Dim id = POSMachine.NewID()
        ' A PrinterName of two spaces is expected to load back as "". A CreateDate with hours,
        ' minutes and seconds must survive the round trip unchanged.
        Assert.True(New POSMachine With {.POSID = id, .POSCode = code, .POSName = "Front till", .POSNumber = "01",
                                         .MaxMoney = 5000.5D, .EnableCashDrawer = "Y", .PrinterName = "  ",
                                         .CreateDate = New Date(2026, 1, 2, 3, 4, 5), .IsNew = True}.Save())
        Assert.True(POSMachine.Existe(id))
        Assert.Equal(count + 1, POSMachine.RowCount())

        Dim m As New POSMachine
        m.Load(id)
        Assert.Equal(code, m.POSCode)
        Assert.Equal(5000.5D, m.MaxMoney)
        Assert.Equal("Y", m.EnableCashDrawer)
        Assert.Equal("", m.PrinterName)
        Assert.Equal(New Date(2026, 1, 2, 3, 4, 5), m.CreateDate)

        m.POSName = "Back till"
        m.MaxMoney = 100D
        Assert.True(m.Save())
        ' Rows.Find needs a primary key on the returned DataTable, so GetAllPOSMachine and
        ' GetAllPOSMachineSearch must both key their tables by POSID. Without one, Find throws
        ' MissingPrimaryKeyException.
        Assert.Equal(100D, CDec(POSMachine.GetAllPOSMachine().Rows.Find(id)("MaxMoney")))
        Assert.Equal("Back till", CStr(POSMachine.GetAllPOSMachineSearch().Rows.Find(id)("POSName")))

        Dim other = POSMachine.NewID()
        ' ExisteByPOSCode(id, code) reports whether a record other than id holds the code. With a
        ' fresh, unsaved id the saved till is found. With the till's own id it is left out, which
        ' lets an edited till keep its own code.
        Assert.True(POSMachine.ExisteByPOSCode(other, code))
        Assert.False(POSMachine.ExisteByPOSCode(id, code))
        ' ExisteByPOSCodeOnly returns the POSID that holds the code, or "" when none does.
        Assert.Equal(id, POSMachine.ExisteByPOSCodeOnly(code))
        Assert.Equal("", POSMachine.ExisteByPOSCodeOnly(NewCode()))

        ' which computer runs the till
        Assert.Equal("", POSMachine.GetComputerActive(id))
        ' The computer name is stored per till: after it is set for id, an unsaved id still reads
        ' back "".
        Assert.True(POSMachine.SetComputerActive(id, "PC-CASHIER-7"))
        Assert.Equal("PC-CASHIER-7", POSMachine.GetComputerActive(id))
        Assert.Equal("", POSMachine.GetComputerActive(other))

        ' used once a sale was made on it
        Assert.False(POSMachine.UsedPOSID(id))
        ' One SOSale row with this POSID and IsCanceled "N" is enough to turn UsedPOSID true.
        AddSale(id, Date.Today, 10D)
        Assert.True(POSMachine.UsedPOSID(id))

        ' Remove deletes the till even though UsedPOSID is now true. The sale row added above
        ' stays in SOSale.
        POSMachine.Remove(id)
        Assert.False(POSMachine.Existe(id))
        Assert.Equal(count, POSMachine.RowCount())
    End Sub

    <Fact>
    Public Sub POSMachine_DrawerMoneyExceed_FromDaysCash()
        ' The till under test has a cash limit of 1000.
        Dim till = SaveTill(NewCode(), 1000D)
        Dim day = New Date(2026, 5, 20, 9, 30, 0)
        ' There are no sales yet, so the day's cash is 0 and the limit is not exceeded.
        Assert.False(POSMachine.DrawerMoneyExceed(till, day))

        ' Only this 800 sale counts for the till and day. Each of the next three sales differs
        ' from it in one way: by date, by the cancel flag, or by till.
        Dim sale = AddSale(till, day, 800D)
        AddSale(till, day.AddDays(-1), 5000D)                   ' another day
        AddSale(till, day.AddHours(2), 5000D, canceled:="Y")    ' cancelled
        AddSale(SaveTill(NewCode(), 1000D), day, 5000D)         ' another till
        ' Checked at 17:30 instead of 9:30, the result is the same. Sales are therefore grouped by
        ' calendar day, not by exact time, and 800 stays within 1000.
        Assert.False(POSMachine.DrawerMoneyExceed(till, day.AddHours(8)))

        ' 3000 of that sale paid by transfer goes to a bank book, not the drawer: 800 <= 1000
        Assert.True(New POSTransferMoney With {.ID = POSTransferMoney.NewID(), .DocID = sale, .Amount = 3000D, .IsNew = True}.Save())
        Assert.False(POSMachine.DrawerMoneyExceed(till, day))

        ' more cash that day: 800 + 300 > 1000
        AddSale(till, day.AddHours(1), 300D)
        ' 800 + 300 = 1100, which exceeds 1000. The 3000 transfer on the first sale is not taken
        ' off the cash: if it were, 1100 - 3000 would stay under the limit and this would be
        ' False.
        Assert.True(POSMachine.DrawerMoneyExceed(till, day))
        ' The next day has no sales of its own, so the earlier day's 1100 does not carry over.
        Assert.False(POSMachine.DrawerMoneyExceed(till, day.AddDays(1)))
    End Sub

    <Fact>
    Public Sub POSOption_RecordLife()
        Dim count = POSOption.RowCount()
        Dim id = POSOption.NewID()
        ' A TouchMode of one space is expected to load as "". ShowRemark, never set here, is
        ' expected to load as "N".
        Assert.True(New POSOption With {.OptionID = id, .DisplayYear = "BE", .VatType = "I", .VatRate = 7D, .DecimalQty = 2,
                                        .DecimalPrice = 3, .RoundingMethod = 1, .AcceptCheque = "Y", .TouchMode = " ",
                                        .ModifyDate = New Date(2026, 7, 8), .IsNew = True}.Save())
        Assert.True(POSOption.Existe(id))
        Assert.Equal(count + 1, POSOption.RowCount())

        Dim o As New POSOption
        ' Load fills the fields of an existing instance from the row with this OptionID.
        o.Load(id)
        Assert.Equal("BE", o.DisplayYear)
        Assert.Equal(7D, o.VatRate)
        Assert.Equal(3, o.DecimalPrice)
        Assert.Equal("N", o.ShowRemark)
        Assert.Equal("", o.TouchMode)
        Assert.Equal(New Date(2026, 7, 8), o.ModifyDate)

        o.VatRate = 10D
        o.DecimalQty = 4
        Assert.True(o.Save())
        ' Rows.Find needs GetAllPOSOption to key its table by OptionID. The row holds raw column
        ' values, hence CDec and CInt.
        Dim row = POSOption.GetAllPOSOption().Rows.Find(id)
        Assert.Equal(10D, CDec(row("VatRate")))
        Assert.Equal(4, CInt(row("DecimalQty")))

        POSOption.Remove(id)
        Assert.False(POSOption.Existe(id))
        Assert.Equal(count, POSOption.RowCount())
    End Sub

    <Fact>
    Public Sub POSTouchPanel_RecordLife_Image_Checks_Used()
        Dim count = POSTouchPanel.RowCount()
        Dim code = NewCode()
        Dim id = POSTouchPanel.NewID()
        ' The array holds the bytes 0 and 255, to check that the image column keeps every byte
        ' value. Assert.Equal compares arrays element by element.
        Dim image As Byte() = {137, 80, 78, 71, 0, 255, 1, 2}
        Assert.True(New POSTouchPanel With {.CategoryID = id, .CategoryCode = code, .CategoryName = "Drinks " & code,
                                            .CategoryNameEng = "", .CategoryImage = image, .IsActive = "Y", .ListNo = 3,
                                            .IsNew = True}.Save())
        Assert.True(POSTouchPanel.Existe(id))
        Assert.Equal(count + 1, POSTouchPanel.RowCount())

        Dim c As New POSTouchPanel
        c.Load(id)
        Assert.Equal("Drinks " & code, c.CategoryName)
        Assert.Equal(image, c.CategoryImage)
        Assert.Equal("", c.CategoryNameEng)
        Assert.Equal(3, c.ListNo)

        c.CategoryName = "Cold drinks " & code
        c.CategoryImage = New Byte() {}           ' an empty image is saved as NULL
        Assert.True(c.Save())
        Dim again As New POSTouchPanel
        again.Load(id)
        ' Assert.Empty fails on Nothing, so loading the NULL image must give an empty array rather
        ' than Nothing.
        Assert.Empty(again.CategoryImage)
        Assert.Equal("Cold drinks " & code, CStr(POSTouchPanel.GetAllPOSTouchPanel().Rows.Find(id)("CategoryName")))
        Assert.Equal(code, CStr(POSTouchPanel.GetAllPOSTouchPanelSearch().Rows.Find(id)("CategoryCode")))

        Dim other = POSTouchPanel.NewID()
        Assert.True(POSTouchPanel.ExisteByCategoryCode(other, code))
        Assert.False(POSTouchPanel.ExisteByCategoryCode(id, code))
        ' The name is passed with a leading space and still matches, so ExisteByCategoryName
        ' compares trimmed names. As with codes, the record's own id is left out.
        Assert.True(POSTouchPanel.ExisteByCategoryName(other, " Cold drinks " & code))
        Assert.False(POSTouchPanel.ExisteByCategoryName(id, "Cold drinks " & code))
        Assert.Equal(id, POSTouchPanel.ExisteByCategoryCodeOnly(code))
        Assert.Equal("", POSTouchPanel.ExisteByCategoryCodeOnly(NewCode()))

        ' used once a product button is in the category
        Assert.False(POSTouchPanel.UsedCategoryID(id))
        Dim button = POSTouchPanelDT.NewID()
        ' The button points to a random ProductID that matches no product. The save still
        ' succeeds, and this row alone makes the category count as used.
        Assert.True(New POSTouchPanelDT With {.DTID = button, .CategoryID = id, .ProductID = DatabaseFixture.NewKey(), .IsNew = True}.Save())
        Assert.True(POSTouchPanel.UsedCategoryID(id))
        ' Removing the button clears the used flag, so UsedCategoryID looks at the POSTouchPanelDT
        ' rows as they stand now.
        POSTouchPanelDT.Remove(button)
        Assert.False(POSTouchPanel.UsedCategoryID(id))

        POSTouchPanel.Remove(id)
        Assert.False(POSTouchPanel.Existe(id))
        Assert.Equal(count, POSTouchPanel.RowCount())
    End Sub

    <Fact>
    Public Sub POSTouchPanelDT_RecordLife_RemoveByCategoryID()
        Dim category = DatabaseFixture.NewKey()
        Dim otherCategory = DatabaseFixture.NewKey()
        Dim product = DatabaseFixture.NewKey()
        Dim id = POSTouchPanelDT.NewID()
        Dim second = POSTouchPanelDT.NewID()
        Dim elsewhere = POSTouchPanelDT.NewID()
        ' Two buttons share one category and a third sits in another, so the test can show that
        ' RemoveByCategoryID deletes by category and nothing more.
        Assert.True(New POSTouchPanelDT With {.DTID = id, .CategoryID = category, .ProductID = product, .ListNo = 1, .IsNew = True}.Save())
        ' A blank ProductID is accepted and comes back as "".
        Assert.True(New POSTouchPanelDT With {.DTID = second, .CategoryID = category, .ProductID = "", .ListNo = 2, .IsNew = True}.Save())
        Assert.True(New POSTouchPanelDT With {.DTID = elsewhere, .CategoryID = otherCategory, .ProductID = product, .IsNew = True}.Save())

        Dim b As New POSTouchPanelDT
        b.Load(id)
        Assert.Equal(category, b.CategoryID)
        Assert.Equal(product, b.ProductID)
        Assert.Equal(1, b.ListNo)
        ' Saving the loaded instance writes the new ListNo to the same row, as the Find by id
        ' below shows.
        b.ListNo = 9
        Assert.True(b.Save())
        Assert.Equal(9, CInt(POSTouchPanelDT.GetAllPOSTouchPanelDT().Rows.Find(id)("ListNo")))
        Dim blank As New POSTouchPanelDT
        blank.Load(second)
        Assert.Equal("", blank.ProductID)

        ' Removes both rows of the category and leaves elsewhere, whose category differs.
        POSTouchPanelDT.RemoveByCategoryID(category)
        Assert.False(POSTouchPanelDT.Existe(id))
        Assert.False(POSTouchPanelDT.Existe(second))
        Assert.True(POSTouchPanelDT.Existe(elsewhere))
        POSTouchPanelDT.Remove(elsewhere)
        Assert.False(POSTouchPanelDT.Existe(elsewhere))
    End Sub

    <Fact>
    Public Sub POSTransferMoney_RecordLife()
        Dim id = POSTransferMoney.NewID()
        Dim doc = DatabaseFixture.NewKey()
        ' A negative amount of -5.5 is stored as given. BookID "" is saved and loads back as "".
        Assert.True(New POSTransferMoney With {.ID = id, .DocID = doc, .BookID = "", .PromptPay = "0812345678",
                                               .Amount = -5.5D, .Remark = "change", .ListNo = 0, .IsNew = True}.Save())
        Assert.True(POSTransferMoney.Existe(id))

        Dim t As New POSTransferMoney
        t.Load(id)
        Assert.Equal(doc, t.DocID)
        Assert.Equal(-5.5D, t.Amount)
        Assert.Equal("0812345678", t.PromptPay)
        Assert.Equal("", t.BookID)

        t.Amount = 0D                              ' zero is saved as NULL and loads as 0
        t.Remark = "float"
        Assert.True(t.Save())
        ' GetAllPOSTransferMoney hands back the raw DBNull rather than converting it, unlike Load.
        Assert.IsType(Of DBNull)(POSTransferMoney.GetAllPOSTransferMoney().Rows.Find(id)("Amount"))
        ' The instance starts with Amount 1, so the 0 below proves that Load overwrites it from
        ' the NULL column instead of leaving the old value.
        Dim again As New POSTransferMoney With {.Amount = 1D}
        again.Load(id)
        Assert.Equal(0D, again.Amount)
        Assert.Equal("float", again.Remark)

        POSTransferMoney.Remove(id)
        Assert.False(POSTransferMoney.Existe(id))
    End Sub

    <Fact>
    Public Sub CQCheque_RecordLife_RemoveByDocID()
        Dim doc = DatabaseFixture.NewKey()
        Dim id = CQCheque.NewID()
        Dim second = CQCheque.NewID()
        ' A BranchName of one space loads back as "", and AmtRemain, never set, loads as 0. ListNo
        ' is a Short, hence the S suffix.
        Assert.True(New CQCheque With {.CQID = id, .DocID = doc, .BankID = DatabaseFixture.NewKey(), .ChqNo = "0001234",
                                       .ChqDate = New Date(2026, 2, 28), .ChqTotal = 1500.25D, .AmtPay = 1500.25D,
                                       .BranchName = " ", .ListNo = 1S, .IsNew = True}.Save())
        ' A second cheque on the same DocID, with only its number set, so RemoveByDocID must
        ' delete both.
        Assert.True(New CQCheque With {.CQID = second, .DocID = doc, .ChqNo = "0001235", .ListNo = 2S, .IsNew = True}.Save())
        Assert.True(CQCheque.Existe(id))

        Dim c As New CQCheque
        c.Load(id)
        Assert.Equal("0001234", c.ChqNo)
        Assert.Equal(New Date(2026, 2, 28), c.ChqDate)
        Assert.Equal(1500.25D, c.ChqTotal)
        Assert.Equal(0D, c.AmtRemain)
        Assert.Equal("", c.BranchName)
        Assert.Equal(1S, c.ListNo)

        ' The instance filled by Load saves as an update of the existing row.
        c.AmtRemain = 100D
        Assert.True(c.Save())
        Assert.Equal(100D, CDec(CQCheque.GetAllCQCheque().Rows.Find(id)("AmtRemain")))

        CQCheque.RemoveByDocID(doc)
        Assert.False(CQCheque.Existe(id))
        Assert.False(CQCheque.Existe(second))
    End Sub

    <Fact>
    Public Sub CQTransfer_RecordLife_RemoveByDocID()
        Dim doc = DatabaseFixture.NewKey()
        Dim id = CQTransfer.NewID()
        Dim kept = CQTransfer.NewID()
        ' TFDate carries a time of day, which must round-trip exactly.
        Assert.True(New CQTransfer With {.TFID = id, .TFDate = New Date(2026, 6, 1, 14, 0, 0), .DocID = doc,
                                         .BookID = DatabaseFixture.NewKey(), .Total = 2000D, .Fee = 15D, .ListNo = 1S, .IsNew = True}.Save())
        ' kept belongs to another document, so it must survive RemoveByDocID(doc).
        Assert.True(New CQTransfer With {.TFID = kept, .DocID = DatabaseFixture.NewKey(), .Total = 1D, .IsNew = True}.Save())
        Assert.True(CQTransfer.Existe(id))

        Dim t As New CQTransfer
        t.Load(id)
        Assert.Equal(New Date(2026, 6, 1, 14, 0, 0), t.TFDate)
        Assert.Equal(2000D, t.Total)
        Assert.Equal(15D, t.Fee)
        Assert.Equal("", t.Remark)

        ' Fee is set to 0 and saved together with the remark. Only the remark is checked
        ' afterwards.
        t.Fee = 0D
        t.Remark = "no fee"
        Assert.True(t.Save())
        Assert.Equal("no fee", CStr(CQTransfer.GetAllCQTransfer().Rows.Find(id)("Remark")))

        CQTransfer.RemoveByDocID(doc)
        Assert.False(CQTransfer.Existe(id))
        Assert.True(CQTransfer.Existe(kept))
        CQTransfer.Remove(kept)
        Assert.False(CQTransfer.Existe(kept))
    End Sub

    <Fact>
    Public Sub VATTrans_RecordLife_MonthTotals_RemoveByDocID()
        ' A random year from 2100 to 2899 makes it unlikely that other records fall into the same
        ' month totals. Next(0, 800) never returns 800.
        Dim year = CShort(2100 + New Random().Next(0, 800))
        Dim doc = DatabaseFixture.NewKey()
        Dim before = VATTrans.GetAllSOTransMonthSearch(year.ToString())
        Dim beforeRow = before.Rows.Find(3S)
        ' March's sales VAT already stored for that year, or 0 when there is none. The later
        ' checks compare against this base instead of an absolute total.
        Dim beforeAmt = If(beforeRow Is Nothing, 0D, CDec(beforeRow("VatAmt")))

        Dim id = VATTrans.NewID()
        ' The first March sales record: base 100 at rate 7, VAT 7.
        Assert.True(New VATTrans With {.TaxID = id, .TaxCode = NewCode(), .TaxDate = New Date(year, 3, 15), .TaxYear = year,
                                       .TaxMonth = 3S, .TaxType = "S", .DocID = doc, .VatBase = 100D, .VatRate = 7D,
                                       .VatAmt = 7D, .ListNo = 1S, .IsNew = True}.Save())
        ' A second sales record on the same document, with base 200 and VAT 14, so March should
        ' rise by 7 + 14 = 21.
        Assert.True(New VATTrans With {.TaxID = VATTrans.NewID(), .TaxYear = year, .TaxMonth = 3S, .TaxType = "S", .DocID = doc,
                                       .VatBase = 200D, .VatAmt = 14D, .IsNew = True}.Save())
        Dim purchase = VATTrans.NewID()
        ' A purchase record of type "P" in April on a different document. It must appear only in
        ' the purchase totals.
        Assert.True(New VATTrans With {.TaxID = purchase, .TaxYear = year, .TaxMonth = 4S, .TaxType = "P", .DocID = DatabaseFixture.NewKey(),
                                       .VatBase = 50D, .VatAmt = 3.5D, .IsNew = True}.Save())
        Assert.True(VATTrans.Existe(id))

        Dim v As New VATTrans
        v.Load(id)
        Assert.Equal(year, v.TaxYear)
        Assert.Equal(3S, v.TaxMonth)
        Assert.Equal(7D, v.VatAmt)
        ' VatEffect was never set and loads as "".
        Assert.Equal("", v.VatEffect)
        v.Remark = "March"
        Assert.True(v.Save())
        Assert.Equal("March", CStr(VATTrans.GetAllVATTrans().Rows.Find(id)("Remark")))

        ' sales months of the year: March holds both sales records; purchases stay apart
        Dim sales = VATTrans.GetAllSOTransMonthSearch(year.ToString())
        ' The month table is keyed by TaxMonth as a Short, hence 3S. Its VatAmt sums the type "S"
        ' records of that month.
        Assert.Equal(beforeAmt + 21D, CDec(sales.Rows.Find(3S)("VatAmt")))
        ' No sales were written for April, so that month has no row at all rather than a row
        ' holding zero.
        Assert.Null(sales.Rows.Find(4S))
        Dim purchases = VATTrans.GetAllPOTransMonthSearch(year.ToString())
        Assert.Equal(3.5D, CDec(purchases.Rows.Find(4S)("VatAmt")))
        Assert.Null(purchases.Rows.Find(3S))

        ' Both sales records share doc, so this one call removes them and March returns to its
        ' earlier total.
        VATTrans.RemoveByDocID(doc)
        Assert.False(VATTrans.Existe(id))
        Dim after = VATTrans.GetAllSOTransMonthSearch(year.ToString()).Rows.Find(3S)
        Assert.Equal(beforeAmt, If(after Is Nothing, 0D, CDec(after("VatAmt"))))
        ' The purchase has its own DocID, so it is removed by TaxID.
        VATTrans.Remove(purchase)
        Assert.False(VATTrans.Existe(purchase))
    End Sub

End Class
