''' <summary>
''' Stock module: the inventory documents (adjustments, opening stock, issues, receipts, serial
''' numbers, stock movements), the transfer of sales into stock, and stock on hand.
''' Tests in this class run one after another; other classes may run alongside, so every test uses
''' its own ids, codes, products and sales document types.
''' </summary>
Public Class StockTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' The fixture argument is taken so xUnit can supply the shared DatabaseFixture, but it is not
    ''' stored; the tests reach the database through DatabaseFixture's shared members instead.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Every id and code in these tests comes from here, so records of different tests never share
    ''' a key, even when other test classes run alongside.
    ''' </summary>
    Private Shared Function NewKey() As String
        Return DatabaseFixture.NewKey()
    End Function

    ''' <summary>
    ''' Builds a readable unique code such as the prefix, a hyphen and the first eight characters of
    ''' a fresh key; Substring throws ArgumentOutOfRangeException if NewKey ever returns fewer than
    ''' eight characters.
    ''' </summary>
    Private Shared Function Code(prefix As String) As String
        Return prefix & "-" & NewKey().Substring(0, 8)
    End Function

    <Fact>
    Public Sub ICAdjust_DocumentLife()
        ' The row count is read before any insert so that the test can check one header was added
        ' and, at the end, that every row it wrote was removed again.
        Dim before = ICAdjust.RowCount()
        Dim docID = ICAdjust.NewID()
        Dim docCode = Code("ADJ")
        ' IsNew = True makes this first Save an insert; the objects filled by Load later are saved
        ' without it, and the test expects those saves to overwrite the stored row.
        Dim doc As New ICAdjust With {.DocID = docID, .DocCode = docCode, .DocDate = New Date(2026, 3, 4, 10, 30, 0),
            .DeptID = "", .ProjectID = "PRJ1", .Total = 31.5D, .Remark = "Stock count", .CreateBy = "tester",
            .CreateDate = New Date(2026, 3, 4, 11, 0, 0), .IsNew = True}
        Assert.True(doc.Save())
        ' The line total of 31.5 is 3 × 10.5, which matches the header Total; the blank ShelfID
        ' checks that an empty string survives the round trip.
        Dim line1 As New ICAdjustDT With {.DTID = ICAdjustDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Nut",
            .UnitID = "PCS", .WHID = "WH1", .ShelfID = "", .AmtQty = 3D, .AmtPrice = 10.5D, .AmtTotal = 31.5D, .ListNo = 1, .IsNew = True}
        ' The second line sets almost nothing and has a negative quantity, so Save must cope with
        ' unset fields and with stock being taken out.
        Dim line2 As New ICAdjustDT With {.DTID = ICAdjustDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Bolt",
            .AmtQty = -2D, .ListNo = 2, .IsNew = True}
        Assert.True(line1.Save())
        Assert.True(line2.Save())
        ' Only the header table is counted; the two lines do not change ICAdjust.RowCount.
        Assert.Equal(before + 1, ICAdjust.RowCount())

        Dim loaded As New ICAdjust
        loaded.Load(docID)
        Assert.Equal(docCode, loaded.DocCode)
        Assert.Equal(New Date(2026, 3, 4, 10, 30, 0), loaded.DocDate)
        Assert.Equal("", loaded.DeptID)          ' blank saved as NULL, loaded back as ""
        Assert.Equal("PRJ1", loaded.ProjectID)
        Assert.Equal(31.5D, loaded.Total)
        Assert.Equal("Stock count", loaded.Remark)
        Assert.Equal("tester", loaded.CreateBy)
        ' ModifyDate was never set on insert, so it comes back as the default date that the Load
        ' method gives a missing value.
        Assert.Equal(New Date(1900, 1, 1), loaded.ModifyDate)
        Dim l As New ICAdjustDT
        l.Load(line1.DTID)
        Assert.Equal(docID, l.DocID)
        Assert.Equal("Nut", l.ProductName)
        Assert.Equal("WH1", l.WHID)
        Assert.Equal("", l.ShelfID)
        Assert.Equal(3D, l.AmtQty)
        Assert.Equal(10.5D, l.AmtPrice)
        Assert.Equal(1, l.ListNo)

        ' Header and line are changed and saved separately; each Save writes only its own record.
        loaded.Remark = "Recount"
        loaded.ModifyBy = "checker"
        loaded.ModifyDate = New Date(2026, 3, 5, 9, 0, 0)
        Assert.True(loaded.Save())
        l.AmtQty = 4D
        l.AmtTotal = 42D
        Assert.True(l.Save())
        Dim again As New ICAdjust
        again.Load(docID)
        Assert.Equal("Recount", again.Remark)
        Assert.Equal(New Date(2026, 3, 5, 9, 0, 0), again.ModifyDate)
        Dim l2 As New ICAdjustDT
        l2.Load(line1.DTID)
        Assert.Equal(4D, l2.AmtQty)
        Assert.Equal(42D, l2.AmtTotal)

        ' Rows.Find works only when the returned DataTable has a primary key on the id column;
        ' without one, ADO.NET throws MissingPrimaryKeyException instead of returning Nothing.
        Assert.NotNull(ICAdjust.GetAllICAdjust().Rows.Find(docID))
        ' The search table is keyed by DocID too and must carry a DocCode column, or the indexer
        ' throws.
        Assert.Equal(docCode, CStr(ICAdjust.GetAllICAdjustSearch().Rows.Find(docID)("DocCode")))
        Assert.NotNull(ICAdjustDT.GetAllICAdjustDT().Rows.Find(line2.DTID))
        Assert.True(ICAdjust.Existe(docID))
        Assert.True(ICAdjustDT.Existe(line2.DTID))
        Assert.False(ICAdjust.ExisteByDocCode(docID, docCode))        ' the record itself is no duplicate
        Assert.True(ICAdjust.ExisteByDocCode(NewKey(), docCode))      ' another record with this code is
        ' ExisteByDocCodeOnly returns the id of the document that holds the code, and an empty
        ' string when no document has it, as the next line checks.
        Assert.Equal(docID, ICAdjust.ExisteByDocCodeOnly(docCode))
        Assert.Equal("", ICAdjust.ExisteByDocCodeOnly(Code("NONE")))

        ' Remove deletes a single line by its id; the other line of the same document must stay,
        ' as the next two checks show.
        ICAdjustDT.Remove(line2.DTID)
        Assert.False(ICAdjustDT.Existe(line2.DTID))
        Assert.True(ICAdjustDT.Existe(line1.DTID))
        ' RemoveByDocID clears every line still tied to the document, and then the header goes,
        ' which brings the count back to its starting value.
        ICAdjustDT.RemoveByDocID(docID)
        Assert.False(ICAdjustDT.Existe(line1.DTID))
        ICAdjust.Remove(docID)
        Assert.False(ICAdjust.Existe(docID))
        Assert.Equal(before, ICAdjust.RowCount())
    End Sub

    <Fact>
    Public Sub ICBegin_DocumentLife()
        Dim before = ICBegin.RowCount()
        Dim docID = ICBegin.NewID()
        Dim docCode = Code("BEG")
        ' This time DeptID is set and ProjectID is blank, the reverse of the adjustment test, so
        ' both columns are checked for the empty case.
        Dim doc As New ICBegin With {.DocID = docID, .DocCode = docCode, .DocDate = New Date(2026, 1, 1),
            .DeptID = "DEP1", .ProjectID = "", .Total = 500D, .Remark = "Opening", .CreateBy = "tester", .IsNew = True}
        Assert.True(doc.Save())
        Dim line1 As New ICBeginDT With {.DTID = ICBeginDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Flour",
            .UnitID = "KG", .WHID = "WH1", .ShelfID = "S1", .AmtQty = 50D, .AmtPrice = 10D, .AmtTotal = 500D, .ListNo = 1, .IsNew = True}
        ' The second line sets no unit or amounts; its reload further down shows unset text
        ' loading as "" and an unset quantity as 0.
        Dim line2 As New ICBeginDT With {.DTID = ICBeginDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Salt",
            .ListNo = 2, .IsNew = True}
        Assert.True(line1.Save())
        Assert.True(line2.Save())
        Assert.Equal(before + 1, ICBegin.RowCount())

        Dim loaded As New ICBegin
        loaded.Load(docID)
        Assert.Equal(docCode, loaded.DocCode)
        Assert.Equal(New Date(2026, 1, 1), loaded.DocDate)
        Assert.Equal("DEP1", loaded.DeptID)
        Assert.Equal("", loaded.ProjectID)
        Assert.Equal(500D, loaded.Total)
        Assert.Equal("Opening", loaded.Remark)
        Dim l As New ICBeginDT
        l.Load(line1.DTID)
        Assert.Equal(docID, l.DocID)
        Assert.Equal("Flour", l.ProductName)
        Assert.Equal("S1", l.ShelfID)
        Assert.Equal(50D, l.AmtQty)
        Assert.Equal(500D, l.AmtTotal)
        Dim blank As New ICBeginDT
        blank.Load(line2.DTID)
        Assert.Equal("", blank.UnitID)
        Assert.Equal(0D, blank.AmtQty)
        Assert.Equal(2, blank.ListNo)

        ' Only ModifyBy is set on the update; ModifyDate is left alone and is not checked here.
        loaded.Total = 520D
        loaded.ModifyBy = "checker"
        Assert.True(loaded.Save())
        l.AmtQty = 52D
        Assert.True(l.Save())
        Dim again As New ICBegin
        again.Load(docID)
        Assert.Equal(520D, again.Total)
        Assert.Equal("checker", again.ModifyBy)
        Dim l2 As New ICBeginDT
        l2.Load(line1.DTID)
        Assert.Equal(52D, l2.AmtQty)

        Assert.NotNull(ICBegin.GetAllICBegin().Rows.Find(docID))
        Assert.Equal(docCode, CStr(ICBegin.GetAllICBeginSearch().Rows.Find(docID)("DocCode")))
        Assert.NotNull(ICBeginDT.GetAllICBeginDT().Rows.Find(line1.DTID))
        Assert.True(ICBegin.Existe(docID))
        Assert.True(ICBeginDT.Existe(line1.DTID))
        ' The same duplicate-code rules as for adjustments: a record never clashes with its own
        ' code, but any other id does.
        Assert.False(ICBegin.ExisteByDocCode(docID, docCode))
        Assert.True(ICBegin.ExisteByDocCode(NewKey(), docCode))
        Assert.Equal(docID, ICBegin.ExisteByDocCodeOnly(docCode))
        Assert.Equal("", ICBegin.ExisteByDocCodeOnly(Code("NONE")))

        ' Cleanup follows the same order: one line by id, the rest by document, and then the
        ' header.
        ICBeginDT.Remove(line2.DTID)
        Assert.False(ICBeginDT.Existe(line2.DTID))
        ICBeginDT.RemoveByDocID(docID)
        Assert.False(ICBeginDT.Existe(line1.DTID))
        ICBegin.Remove(docID)
        Assert.False(ICBegin.Existe(docID))
        Assert.Equal(before, ICBegin.RowCount())
    End Sub

    <Fact>
    Public Sub ICIssue_DocumentLife()
        Dim before = ICIssue.RowCount()
        Dim docID = ICIssue.NewID()
        Dim docCode = Code("ISS")
        ' Issues carry IssueEmpID and DocType as well, and an empty Remark that must load back as
        ' "".
        Dim doc As New ICIssue With {.DocID = docID, .DocCode = docCode, .DocDate = New Date(2026, 2, 10, 8, 15, 0),
            .DeptID = "DEP2", .ProjectID = "PRJ2", .IssueEmpID = "EMP7", .DocType = "USE", .Total = 75D,
            .Remark = "", .CreateBy = "tester", .IsNew = True}
        Assert.True(doc.Save())
        Dim line1 As New ICIssueDT With {.DTID = ICIssueDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Paper",
            .UnitID = "BOX", .WHID = "WH2", .AmtQty = 5D, .AmtPrice = 15D, .AmtTotal = 75D, .ListNo = 1, .IsNew = True}
        ' This line has only its ids, product and list number; it must still save and be found by
        ' GetAllICIssueDT further down.
        Dim line2 As New ICIssueDT With {.DTID = ICIssueDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ListNo = 2, .IsNew = True}
        Assert.True(line1.Save())
        Assert.True(line2.Save())
        Assert.Equal(before + 1, ICIssue.RowCount())

        Dim loaded As New ICIssue
        loaded.Load(docID)
        Assert.Equal(docCode, loaded.DocCode)
        Assert.Equal(New Date(2026, 2, 10, 8, 15, 0), loaded.DocDate)
        Assert.Equal("EMP7", loaded.IssueEmpID)
        Assert.Equal("USE", loaded.DocType)
        Assert.Equal(75D, loaded.Total)
        Assert.Equal("", loaded.Remark)
        Dim l As New ICIssueDT
        l.Load(line1.DTID)
        Assert.Equal(docID, l.DocID)
        Assert.Equal("Paper", l.ProductName)
        Assert.Equal("BOX", l.UnitID)
        Assert.Equal(5D, l.AmtQty)
        Assert.Equal(15D, l.AmtPrice)

        ' DocType and Remark change together, and the test expects a single Save to persist both.
        loaded.DocType = "LOSS"
        loaded.Remark = "Damaged"
        Assert.True(loaded.Save())
        l.AmtQty = 6D
        l.AmtTotal = 90D
        Assert.True(l.Save())
        Dim again As New ICIssue
        again.Load(docID)
        Assert.Equal("LOSS", again.DocType)
        Assert.Equal("Damaged", again.Remark)
        Dim l2 As New ICIssueDT
        l2.Load(line1.DTID)
        Assert.Equal(6D, l2.AmtQty)
        Assert.Equal(90D, l2.AmtTotal)

        Assert.NotNull(ICIssue.GetAllICIssue().Rows.Find(docID))
        Assert.Equal(docCode, CStr(ICIssue.GetAllICIssueSearch().Rows.Find(docID)("DocCode")))
        ' The bare second line is looked up here, so GetAllICIssueDT returns lines with unset
        ' fields too.
        Assert.NotNull(ICIssueDT.GetAllICIssueDT().Rows.Find(line2.DTID))
        Assert.True(ICIssue.Existe(docID))
        Assert.True(ICIssueDT.Existe(line1.DTID))
        Assert.False(ICIssue.ExisteByDocCode(docID, docCode))
        Assert.True(ICIssue.ExisteByDocCode(NewKey(), docCode))
        Assert.Equal(docID, ICIssue.ExisteByDocCodeOnly(docCode))
        Assert.Equal("", ICIssue.ExisteByDocCodeOnly(Code("NONE")))

        ICIssueDT.Remove(line2.DTID)
        Assert.False(ICIssueDT.Existe(line2.DTID))
        ICIssueDT.RemoveByDocID(docID)
        Assert.False(ICIssueDT.Existe(line1.DTID))
        ICIssue.Remove(docID)
        Assert.False(ICIssue.Existe(docID))
        Assert.Equal(before, ICIssue.RowCount())
    End Sub

    <Fact>
    Public Sub ICReceipt_DocumentLife()
        Dim before = ICReceipt.RowCount()
        Dim docID = ICReceipt.NewID()
        Dim docCode = Code("REC")
        ' DocIDRef gets a fresh key rather than any saved document's id; the test expects it to
        ' save and load back unchanged.
        Dim refID = NewKey()
        Dim doc As New ICReceipt With {.DocID = docID, .DocCode = docCode, .DocDate = New Date(2026, 4, 1, 14, 0, 0),
            .DocIDRef = refID, .DeptID = "DEP3", .ProjectID = "", .ReceiptEmpID = "EMP3", .Total = 120D,
            .Remark = "From supplier", .CreateBy = "tester", .IsNew = True}
        Assert.True(doc.Save())
        Dim line1 As New ICReceiptDT With {.DTID = ICReceiptDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Ink",
            .UnitID = "BTL", .WHID = "WH1", .ShelfID = "S9", .AmtQty = 12D, .AmtPrice = 10D, .AmtTotal = 120D, .ListNo = 1, .IsNew = True}
        ' Like the issue test, the second receipt line holds only ids, product and list number.
        Dim line2 As New ICReceiptDT With {.DTID = ICReceiptDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ListNo = 2, .IsNew = True}
        Assert.True(line1.Save())
        Assert.True(line2.Save())
        Assert.Equal(before + 1, ICReceipt.RowCount())

        Dim loaded As New ICReceipt
        loaded.Load(docID)
        Assert.Equal(docCode, loaded.DocCode)
        Assert.Equal(refID, loaded.DocIDRef)
        Assert.Equal("EMP3", loaded.ReceiptEmpID)
        Assert.Equal("", loaded.ProjectID)
        Assert.Equal(120D, loaded.Total)
        Assert.Equal(New Date(2026, 4, 1, 14, 0, 0), loaded.DocDate)
        Dim l As New ICReceiptDT
        l.Load(line1.DTID)
        Assert.Equal(docID, l.DocID)
        Assert.Equal("Ink", l.ProductName)
        Assert.Equal("S9", l.ShelfID)
        Assert.Equal(12D, l.AmtQty)

        loaded.ReceiptEmpID = "EMP4"
        ' Clearing a non-empty Remark on update must store it as empty, and the reload further
        ' down checks that it reads "".
        loaded.Remark = ""
        Assert.True(loaded.Save())
        ' Price and total change together, 11 × 12 = 132, since Save stores AmtTotal as given.
        l.AmtPrice = 11D
        l.AmtTotal = 132D
        Assert.True(l.Save())
        Dim again As New ICReceipt
        again.Load(docID)
        Assert.Equal("EMP4", again.ReceiptEmpID)
        Assert.Equal("", again.Remark)
        Dim l2 As New ICReceiptDT
        l2.Load(line1.DTID)
        Assert.Equal(11D, l2.AmtPrice)
        Assert.Equal(132D, l2.AmtTotal)

        Assert.NotNull(ICReceipt.GetAllICReceipt().Rows.Find(docID))
        Assert.Equal(docCode, CStr(ICReceipt.GetAllICReceiptSearch().Rows.Find(docID)("DocCode")))
        Assert.NotNull(ICReceiptDT.GetAllICReceiptDT().Rows.Find(line2.DTID))
        Assert.True(ICReceipt.Existe(docID))
        Assert.True(ICReceiptDT.Existe(line1.DTID))
        Assert.False(ICReceipt.ExisteByDocCode(docID, docCode))
        Assert.True(ICReceipt.ExisteByDocCode(NewKey(), docCode))
        Assert.Equal(docID, ICReceipt.ExisteByDocCodeOnly(docCode))
        Assert.Equal("", ICReceipt.ExisteByDocCodeOnly(Code("NONE")))

        ICReceiptDT.Remove(line2.DTID)
        Assert.False(ICReceiptDT.Existe(line2.DTID))
        ICReceiptDT.RemoveByDocID(docID)
        Assert.False(ICReceiptDT.Existe(line1.DTID))
        ICReceipt.Remove(docID)
        Assert.False(ICReceipt.Existe(docID))
        Assert.Equal(before, ICReceipt.RowCount())
    End Sub

    <Fact>
    Public Sub ICSerial_SerialNumbersOfADocumentsLines()
        ' The document and line ids are fresh keys with no saved document behind them; serial rows
        ' are saved and removed on their own.
        Dim docID = NewKey()
        Dim otherDocID = NewKey()
        Dim lineID = NewKey()
        ' ListNo is a Short here (1S), unlike the Integer list numbers of the document lines.
        Dim s1 As New ICSerial With {.DTID = ICSerial.NewID(), .DocID = docID, .DTIDRef = lineID, .SerialNo = "SN-0001",
            .ExpireDate = New Date(2028, 6, 30), .Remark = "boxed", .ListNo = 1S, .IsNew = True}
        Dim s2 As New ICSerial With {.DTID = ICSerial.NewID(), .DocID = docID, .DTIDRef = lineID, .SerialNo = "SN-0002",
            .ListNo = 2S, .IsNew = True}
        ' A serial of another document, with no DTIDRef, shows that RemoveByDocID further down
        ' deletes only rows of the given document.
        Dim other As New ICSerial With {.DTID = ICSerial.NewID(), .DocID = otherDocID, .SerialNo = "SN-0003", .ListNo = 1S, .IsNew = True}
        Assert.True(s1.Save())
        Assert.True(s2.Save())
        Assert.True(other.Save())

        Dim loaded As New ICSerial
        loaded.Load(s1.DTID)
        Assert.Equal(docID, loaded.DocID)
        Assert.Equal(lineID, loaded.DTIDRef)
        Assert.Equal("SN-0001", loaded.SerialNo)
        Assert.Equal(New Date(2028, 6, 30), loaded.ExpireDate)
        Assert.Equal("boxed", loaded.Remark)
        Assert.Equal(1S, loaded.ListNo)
        Dim blank As New ICSerial
        blank.Load(s2.DTID)
        Assert.Equal(New Date(1900, 1, 1), blank.ExpireDate)   ' empty date saved as NULL
        Assert.Equal("", blank.Remark)
        Assert.Equal(2S, blank.ListNo)

        ' Both the serial number and the expiry date change, and the reload checks that one Save
        ' keeps both.
        loaded.SerialNo = "SN-0001A"
        loaded.ExpireDate = New Date(2029, 1, 31)
        Assert.True(loaded.Save())
        Dim again As New ICSerial
        again.Load(s1.DTID)
        Assert.Equal("SN-0001A", again.SerialNo)
        Assert.Equal(New Date(2029, 1, 31), again.ExpireDate)

        Assert.NotNull(ICSerial.GetAllICSerial().Rows.Find(s2.DTID))
        Assert.True(ICSerial.Existe(s1.DTID))
        ICSerial.Remove(s2.DTID)
        Assert.False(ICSerial.Existe(s2.DTID))
        ' This removes s1, the last serial left under docID, while the other document's serial
        ' survives.
        ICSerial.RemoveByDocID(docID)
        Assert.False(ICSerial.Existe(s1.DTID))
        Assert.True(ICSerial.Existe(other.DTID))                ' another document's serials stay
        ' The other serial is removed by id so the test leaves no rows behind.
        ICSerial.Remove(other.DTID)
        Assert.False(ICSerial.Existe(other.DTID))
    End Sub

    <Fact>
    Public Sub ICTrans_StockMovementLife()
        Dim docID = ICTrans.NewID()
        ' EffectsStock holds the sign of the movement; "+" here is turned into "-" further down
        ' and read back.
        Dim doc As New ICTrans With {.DocID = docID, .DocType = "ICReceipt", .DocCode = Code("MOV"), .DocDate = New Date(2026, 5, 2, 9, 0, 0),
            .DeptID = "DEP1", .ProjectID = "", .EmpID = "EMP1", .EffectsStock = "+", .Total = 40D, .Remark = "Goods in",
            .CreateBy = "tester", .CreateDate = New Date(2026, 5, 2, 9, 5, 0), .IsNew = True}
        Assert.True(doc.Save())
        Dim line1 As New ICTransDT With {.DTID = ICTransDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ProductName = "Cup",
            .UnitID = "PCS", .WHID = "WH1", .ShelfID = "", .AmtQty = 8D, .AmtPrice = 5D, .AmtTotal = 40D, .ListNo = 1, .IsNew = True}
        ' The bare second line is removed first further down, which shows Remove acting on one
        ' line only.
        Dim line2 As New ICTransDT With {.DTID = ICTransDT.NewID(), .DocID = docID, .ProductID = NewKey(), .ListNo = 2, .IsNew = True}
        Assert.True(line1.Save())
        Assert.True(line2.Save())

        Dim loaded As New ICTrans
        loaded.Load(docID)
        Assert.Equal("ICReceipt", loaded.DocType)
        Assert.Equal(doc.DocCode, loaded.DocCode)
        Assert.Equal(New Date(2026, 5, 2, 9, 0, 0), loaded.DocDate)
        Assert.Equal("EMP1", loaded.EmpID)
        Assert.Equal("+", loaded.EffectsStock)
        Assert.Equal("", loaded.ProjectID)
        Assert.Equal(40D, loaded.Total)
        Assert.Equal(New Date(2026, 5, 2, 9, 5, 0), loaded.CreateDate)
        Dim l As New ICTransDT
        l.Load(line1.DTID)
        Assert.Equal(docID, l.DocID)
        Assert.Equal("Cup", l.ProductName)
        Assert.Equal("", l.ShelfID)
        Assert.Equal(8D, l.AmtQty)
        Assert.Equal(1, l.ListNo)

        loaded.Remark = "Goods in, checked"
        ' The sign is a plain stored value, so Save accepts the change of direction without
        ' touching the lines.
        loaded.EffectsStock = "-"
        Assert.True(loaded.Save())
        l.AmtQty = 9D
        Assert.True(l.Save())
        Dim again As New ICTrans
        again.Load(docID)
        Assert.Equal("Goods in, checked", again.Remark)
        Assert.Equal("-", again.EffectsStock)
        Dim l2 As New ICTransDT
        l2.Load(line1.DTID)
        Assert.Equal(9D, l2.AmtQty)

        Assert.NotNull(ICTrans.GetAllICTrans().Rows.Find(docID))
        Assert.NotNull(ICTransDT.GetAllICTransDT().Rows.Find(line2.DTID))
        Assert.True(ICTrans.Existe(docID))
        ' A key that was never saved is reported as missing.
        Assert.False(ICTrans.Existe(NewKey()))
        Assert.True(ICTransDT.Existe(line1.DTID))

        ICTransDT.Remove(line2.DTID)
        Assert.False(ICTransDT.Existe(line2.DTID))
        ' RemoveByDocID takes the remaining first line, and then the header is removed.
        ICTransDT.RemoveByDocID(docID)
        Assert.False(ICTransDT.Existe(line1.DTID))
        ICTrans.Remove(docID)
        Assert.False(ICTrans.Existe(docID))
    End Sub

    ''' <summary>Writes one movement (header and one line) through ICTrans / ICTransDT.</summary>
    Private Shared Function AddMovement(effectsStock As String, productID As String, qty As Decimal) As String
        ' Only what ProductInStock needs is filled in: a header with the given sign and one line
        ' with product and quantity.
        Dim docID = ICTrans.NewID()
        Assert.True(New ICTrans With {.DocID = docID, .DocType = "TEST", .DocCode = Code("MOV"), .DocDate = New Date(2026, 6, 1),
            .EffectsStock = effectsStock, .IsNew = True}.Save())
        ' The line is tied to the header through DocID; the header's id is returned so a caller
        ' can leave the whole document out of a stock sum.
        Assert.True(New ICTransDT With {.DTID = ICTransDT.NewID(), .DocID = docID, .ProductID = productID, .AmtQty = qty,
            .ListNo = 1, .IsNew = True}.Save())
        Return docID
    End Function

    <Fact>
    Public Sub ProductInStock_SumsSignedMovementsLeavingOutTheGivenDocument()
        ' Each product is a fresh key, so only the movements written here count towards its stock.
        Dim productID = NewKey()
        Dim otherProductID = NewKey()
        Dim received = AddMovement("+", productID, 10D)
        Dim issued = AddMovement("-", productID, 3.5D)
        AddMovement("N", productID, 100D)              ' a line that does not move stock
        AddMovement("+", otherProductID, 7D)

        ' 10 in, 3.5 out gives 6.5; the 100 under sign "N" adds nothing, and the other product's 7
        ' is not counted.
        Assert.Equal(6.5D, CMProduct.ProductInStock("", productID))
        Assert.Equal(-3.5D, CMProduct.ProductInStock(received, productID))    ' the document's own line left out
        ' Leaving out the issue removes its -3.5 and leaves only the +10 receipt.
        Assert.Equal(10D, CMProduct.ProductInStock(issued, productID))
        ' The other product's single receipt of 7 is summed apart from the first product.
        Assert.Equal(7D, CMProduct.ProductInStock("", otherProductID))
        Assert.Equal(0D, CMProduct.ProductInStock("", NewKey()))             ' no movements at all
    End Sub

    ''' <summary>Writes a sales document with one line straight into SOSale / SOSaleDT; returns the line's id.</summary>
    Private Shared Function AddSale(docID As String, docType As String, productID As String, qty As Decimal,
                                    Optional isCanceled As String = "N", Optional stockEffect As String = "Y",
                                    Optional isCalStock As String = "Y") As String
        ' The sale is written with raw SQL rather than through a business class; the arguments
        ' follow the @p0 to @p8 order of the statement.
        Dim dtID = NewKey()
        ' GrandTotal is qty × 20, so a sale of 5 gives 100, which shows up below as the
        ' transferred header's Total.
        DatabaseFixture.Execute(
            "INSERT INTO SOSale (DocID, DocType, DocCode, DocDate, EmpID, StockEffect, GrandTotal, IsCanceled, Remark) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
            docID, docType, Code("SO"), New Date(2026, 7, 1, 12, 0, 0), "EMP9", stockEffect, qty * 20D, isCanceled, "sale")
        ' IsCalStock on the line, with IsCanceled and StockEffect on the header, are the three
        ' flags the transfer test switches off one at a time.
        DatabaseFixture.Execute(
            "INSERT INTO SOSaleDT (DTID, DocID, ProductID, ProductName, UnitID, WHID, IsCalStock, AmtQty, AmtPrice, AmtTotal, ListNo) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
            dtID, docID, productID, "Sold item", "PCS", "WH1", isCalStock, qty, 20D, qty * 20D, 1S)
        Return dtID
    End Function

    ''' <summary>
    ''' Only AmtQty changes; AmtTotal and the header's GrandTotal keep their old values.
    ''' </summary>
    Private Shared Sub SetSaleQty(dtID As String, qty As Decimal)
        DatabaseFixture.Execute("UPDATE SOSaleDT SET AmtQty = @p0 WHERE DTID = @p1", qty, dtID)
    End Sub

    <Fact>
    Public Sub TransferDataFromSaleOrder_CopiesSalesOfTheGivenTypesIntoStock()
        ' Document types of this test's own, so sales written by other tests are not touched.
        Dim tag = NewKey().Substring(0, 8)
        ' Each type carries the same eight-character tag, so the transfer calls below match only
        ' this test's sales.
        Dim cashType = "CASH-" & tag, creditType = "CREDIT-" & tag, incType = "INC-" & tag, decType = "DEC-" & tag
        Dim otherType = "QUOTE-" & tag
        Dim productID = NewKey()
        Dim cashDoc = NewKey(), creditDoc = NewKey(), incDoc = NewKey(), decDoc = NewKey()
        Dim cancelledDoc = NewKey(), noStockDoc = NewKey(), serviceDoc = NewKey(), otherDoc = NewKey()
        ' The same product appears in every sale, so a single ProductInStock sum shows which sales
        ' were copied.
        Dim cashLine = AddSale(cashDoc, cashType, productID, 5D)
        AddSale(creditDoc, creditType, productID, 2D)
        AddSale(incDoc, incType, productID, 1D)
        Dim decLine = AddSale(decDoc, decType, productID, 3D)
        ' The cancelled, non-stock and IsCalStock "N" sales use the cash type with quantities 40,
        ' 50 and 60; if any were copied, the sum would land far from -5.
        AddSale(cancelledDoc, cashType, productID, 40D, isCanceled:="Y")
        AddSale(noStockDoc, cashType, productID, 50D, stockEffect:="N")
        Dim serviceLine = AddSale(serviceDoc, cashType, productID, 60D, isCalStock:="N")
        AddSale(otherDoc, otherType, productID, 7D)

        Assert.False(CMProduct.IsCalculatedStock())        ' this test's sales wait to be transferred
        ' The four type arguments decide the sign: the asserts below expect "-" for the first
        ' three and "+" for the fourth.
        Assert.True(ICTrans.TransferDataFromSaleOrder(cashType, creditType, incType, decType))

        Dim cash As New ICTrans
        ' The copied movement keeps the sale's DocID as its own id, and its line keeps the sale
        ' line's DTID, so both load by the sale's keys.
        cash.Load(cashDoc)
        Assert.Equal(cashType, cash.DocType)
        Assert.Equal(New Date(2026, 7, 1, 12, 0, 0), cash.DocDate)
        Assert.Equal("EMP9", cash.EmpID)
        Assert.Equal("-", cash.EffectsStock)
        ' Total comes from GrandTotal: 5 × 20 = 100.
        Assert.Equal(100D, cash.Total)
        Dim dec As New ICTrans
        dec.Load(decDoc)
        Assert.Equal("+", dec.EffectsStock)
        Dim line As New ICTransDT
        line.Load(cashLine)
        Assert.Equal(cashDoc, line.DocID)
        Assert.Equal(productID, line.ProductID)
        Assert.Equal("Sold item", line.ProductName)
        Assert.Equal(5D, line.AmtQty)
        Assert.Equal(100D, line.AmtTotal)
        Assert.True(ICTrans.Existe(creditDoc))
        Assert.True(ICTrans.Existe(incDoc))
        Assert.True(ICTransDT.Existe(decLine))
        ' None of the three flagged sales is copied, and the sale of a type that was not passed
        ' waits as well.
        Assert.False(ICTrans.Existe(cancelledDoc))
        Assert.False(ICTrans.Existe(noStockDoc))
        Assert.False(ICTransDT.Existe(serviceLine))
        Assert.False(ICTrans.Existe(otherDoc))
        Assert.Equal(-5D, CMProduct.ProductInStock("", productID))       ' -5 -2 -1 +3
        ' Leaving out the cash sale removes its -5 and leaves -2 - 1 + 3 = 0.
        Assert.Equal(0D, CMProduct.ProductInStock(cashDoc, productID))

        ' A second run after an edit copies the documents afresh instead of adding them twice.
        SetSaleQty(cashLine, 6D)
        ' With the cash line now at 6, the sum becomes -6 - 2 - 1 + 3 = -6; getting -6 rather than
        ' a figure that still counts the old 5 shows the earlier copy was replaced.
        Assert.True(ICTrans.TransferDataFromSaleOrder(cashType, creditType, incType, decType))
        Assert.Equal(-6D, CMProduct.ProductInStock("", productID))

        ' The remaining sale waits until its own type is transferred; left-out types match nothing.
        Assert.False(CMProduct.IsCalculatedStock())
        ' The other type is passed as the first argument, so its sale moves stock with the "-"
        ' sign.
        Assert.True(ICTrans.TransferDataFromSaleOrder(otherType, Nothing, Nothing, Nothing))
        Assert.True(ICTrans.Existe(otherDoc))
        ' The sale of 7 comes out of stock: -6 - 7 = -13.
        Assert.Equal(-13D, CMProduct.ProductInStock("", productID))
        ' Once every sale of this test that qualifies has been copied, the flag is expected to
        ' turn True; the three flagged sales that were never copied do not keep it False.
        Assert.True(CMProduct.IsCalculatedStock())
    End Sub

End Class
