''' <summary>
''' Master data of money (banks, bank books and their types, bank notes, credit cards, vouchers),
''' of the organisation (company, settings, version, running numbers, print forms) and of its staff
''' (projects, departments, employees), through the library's own classes against the stand-in.
''' </summary>
Public Class MoneyOrgStaffTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' Taking the fixture makes xUnit create DatabaseFixture before the tests run. That sets
    ''' DatabaseUtilities.ConnectionString before any class below opens a connection.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>
    ''' Makes a short code from a prefix and the first eight characters of a new GUID, for example
    ''' "BK-" followed by eight hex digits. Codes therefore differ on every run against the shared
    ''' database.
    ''' </summary>
    Private Shared Function NewCode(prefix As String) As String
        Return prefix & "-" & DatabaseFixture.NewKey().Substring(0, 8)
    End Function

    ''' <summary>
    ''' One fixed time for all tests, with no fraction of a second, so dates read back can be
    ''' compared with Assert.Equal directly.
    ''' </summary>
    Private Shared ReadOnly Stamp As New Date(2026, 3, 4, 10, 20, 30)

    <Fact>
    Public Sub Bank_RecordLife_WithImage()
        ' The new id, code and name keep this record apart from every other test's rows. The count
        ' is taken before the insert so that it can be checked after the save and again after the
        ' remove.
        Dim id = DatabaseFixture.NewKey(), code = NewCode("BK"), name = NewCode("Bank")
        Dim before = CMBank.RowCount()
        ' The image contains a zero byte and a 255 byte, so the round trip must keep binary data
        ' whole.
        Dim image As Byte() = {1, 2, 3, 0, 255}

        ' IsNew = True makes Save insert a row. Save returns True when it succeeds.
        Assert.True(New CMBank With {.BankID = id, .BankCode = code, .BankName = name, .BankNameEng = name & " Eng",
                                     .BankImage = image, .Remark = "r", .CreateBy = "tester", .CreateDate = Stamp, .IsNew = True}.Save())
        ' A fresh object is filled from the row by id, so the asserts see what the database kept
        ' rather than what was set on the saved object.
        Dim b As New CMBank() : b.Load(id)
        Assert.Equal(code, b.BankCode) : Assert.Equal(name & " Eng", b.BankNameEng)
        Assert.Equal(image, b.BankImage) : Assert.Equal(Stamp, b.CreateDate)
        Assert.Equal(before + 1, CMBank.RowCount())

        ' A loaded object saves as an update to its own row. The reload shows the new name and
        ' modify date under the same id.
        b.BankName = name & " 2" : b.ModifyDate = Stamp.AddDays(1)
        Assert.True(b.Save())
        Dim reloaded As New CMBank() : reloaded.Load(id)
        Assert.Equal(name & " 2", reloaded.BankName) : Assert.Equal(Stamp.AddDays(1), reloaded.ModifyDate)

        ' Rows.Find by id works on both returned tables, so each one has the id as its primary
        ' key. The search table also carries BankCode.
        Assert.NotNull(CMBank.GetAllCMBank().Rows.Find(id))
        Dim found = CMBank.GetAllCMBankSearch().Rows.Find(id)
        Assert.Equal(code, CStr(found("BankCode")))
        Assert.True(CMBank.Existe(id))
        Assert.Equal(name & " 2", CMBank.GetBankNameByBankID(id))
        ' An id with no record gives an empty string, not Nothing.
        Assert.Equal("", CMBank.GetBankNameByBankID(DatabaseFixture.NewKey()))

        ' The record itself is no duplicate of its own code or names; another record is.
        Assert.False(CMBank.ExisteByBankCode(id, code))
        ' A new id stands for a different record, so the saved code counts as taken.
        Assert.True(CMBank.ExisteByBankCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMBank.ExisteByBankName(id, name & " 2"))
        ' The name with a blank before and after still matches the saved name. Surrounding blanks
        ' are dropped before names are compared.
        Assert.True(CMBank.ExisteByBankName(DatabaseFixture.NewKey(), " " & name & " 2 "))
        Assert.True(CMBank.ExisteByBankNameEng(DatabaseFixture.NewKey(), name & " Eng"))
        Assert.False(CMBank.ExisteByBankNameEng(id, name & " Eng"))
        ' The code-only check returns the id of the record that holds the code instead of True or
        ' False.
        Assert.Equal(id, CMBank.ExisteByBankCodeOnly(code))
        ' As in SQL Server, trailing blanks do not count.
        Assert.True(CMBank.ExisteByBankCode(DatabaseFixture.NewKey(), code & " "))
        ' The trailing blank still finds the same record's id.
        Assert.Equal(id, CMBank.ExisteByBankCodeOnly(code & " "))
        ' A code that no record holds gives an empty string.
        Assert.Equal("", CMBank.ExisteByBankCodeOnly(NewCode("none")))

        ' After Remove, Existe is False and the count is back to where it started, so exactly one
        ' row was added and then taken away.
        CMBank.Remove(id)
        Assert.False(CMBank.Existe(id))
        Assert.Equal(before, CMBank.RowCount())
    End Sub

    <Fact>
    Public Sub Bank_UsedByBankBook_AndBlankFieldsComeBackEmpty()
        Dim bankID = DatabaseFixture.NewKey()
        ' Blank strings, an empty image and the 1900 date go to the database as NULL.
        Assert.True(New CMBank With {.BankID = bankID, .BankCode = NewCode("BK"), .BankName = "  ", .IsNew = True}.Save())
        ' The object starts with stale values. This proves that Load overwrites every field: NULL
        ' columns become empty strings, an empty array and the placeholder date rather than
        ' keeping the old values.
        Dim b As New CMBank With {.BankName = "stale", .Remark = "stale", .BankImage = {9}, .CreateDate = Stamp}
        b.Load(bankID)
        Assert.Equal("", b.BankName) : Assert.Equal("", b.Remark) : Assert.Empty(b.BankImage)
        ' The NULL date comes back as the placeholder that DateIsNullOrEmpty treats as empty.
        Assert.Equal(New Date(1900, 1, 1), b.CreateDate)
        ' The name lookup gives an empty string for a NULL name, the same as for a missing record.
        Assert.Equal("", CMBank.GetBankNameByBankID(bankID))

        ' UsedBankID becomes True once a bank book refers to the bank and False again when the
        ' book is gone. The check therefore reads the current rows.
        Assert.False(CMBank.UsedBankID(bankID))
        Dim bookID = DatabaseFixture.NewKey()
        Assert.True(New CMBankBook With {.BookID = bookID, .BookCode = NewCode("BB"), .BankID = bankID, .IsNew = True}.Save())
        Assert.True(CMBank.UsedBankID(bankID))
        CMBankBook.Remove(bookID)
        Assert.False(CMBank.UsedBankID(bankID))
        ' The bank is removed after the book that referred to it.
        CMBank.Remove(bankID)
    End Sub

    <Fact>
    Public Sub BankBookType_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("BT"), name = NewCode("Savings")
        Dim before = CMBankBookType.RowCount()
        Dim created As New CMBankBookType With {.TypeID = id, .TypeCode = code, .TypeName = name, .TypeNameEng = name & " E", .IsNew = True}
        Assert.True(created.Save())
        ' Saved again, the same new object updates its row.
        created.Remark = "first" : Assert.True(created.Save())
        ' A fresh object is loaded each time, so values left on the saved object cannot hide what
        ' the row holds.
        Dim t As New CMBankBookType() : t.Load(id)
        Assert.Equal(name, t.TypeName) : Assert.Equal("first", t.Remark)
        t.Remark = "current" : Assert.True(t.Save())
        ' The second update replaces the first remark on the same row. It does not add a row, as
        ' the count check below confirms.
        t = New CMBankBookType() : t.Load(id) : Assert.Equal("current", t.Remark)

        ' Two saves of the new object and one of the loaded object leave exactly one row more than
        ' before.
        Assert.Equal(before + 1, CMBankBookType.RowCount())
        Assert.NotNull(CMBankBookType.GetAllCMBankBookType().Rows.Find(id))
        Assert.True(CMBankBookType.Existe(id))
        Assert.Equal(name, CMBankBookType.GetTypeNameByTypeID(id))
        ' Code, name and English name each follow the same duplicate rule: another id with the
        ' value is a duplicate, the record's own id is not.
        Assert.True(CMBankBookType.ExisteByTypeCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMBankBookType.ExisteByTypeCode(id, code))
        Assert.True(CMBankBookType.ExisteByTypeName(DatabaseFixture.NewKey(), name))
        Assert.False(CMBankBookType.ExisteByTypeName(id, name))
        Assert.True(CMBankBookType.ExisteByTypeNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMBankBookType.ExisteByTypeCodeOnly(code))
        Assert.Equal("", CMBankBookType.ExisteByTypeCodeOnly(NewCode("none")))
        ' No record refers to the new type, so it is not used.
        Assert.False(CMBankBookType.UsedTypeID(id))

        CMBankBookType.Remove(id)
        Assert.False(CMBankBookType.Existe(id))
        Assert.Equal(before, CMBankBookType.RowCount())
    End Sub

    <Fact>
    Public Sub BankBook_RecordLife_WithPromptPay()
        Dim bankID = DatabaseFixture.NewKey(), bankName = NewCode("Bank")
        ' A bank is saved first so that the book's search row can show that bank's name.
        Assert.True(New CMBank With {.BankID = bankID, .BankCode = NewCode("BK"), .BankName = bankName, .IsNew = True}.Save())
        Dim id = DatabaseFixture.NewKey(), code = NewCode("BB"), name = NewCode("Book"), pp = NewCode("PP")
        Dim before = CMBankBook.RowCount()
        Assert.True(New CMBankBook With {.BookID = id, .BookCode = code, .BookName = name, .BookNameEng = name & " E", .BankID = bankID,
                                         .BranchName = "Main", .PromptPay = pp, .CreateDate = Stamp, .IsNew = True}.Save())
        Dim b As New CMBankBook() : b.Load(id)
        Assert.Equal(bankID, b.BankID) : Assert.Equal(pp, b.PromptPay) : Assert.Equal("Main", b.BranchName)
        ' Only BranchName changes; the reload shows the new branch under the same id.
        b.BranchName = "North" : Assert.True(b.Save())
        b = New CMBankBook() : b.Load(id) : Assert.Equal("North", b.BranchName)

        Assert.Equal(before + 1, CMBankBook.RowCount())
        Assert.NotNull(CMBankBook.GetAllCMBankBook().Rows.Find(id))
        ' The search table brings in BankName from the bank record, looked up through the book's
        ' BankID.
        Dim row = CMBankBook.GetAllCMBankBookSearch().Rows.Find(id)
        Assert.Equal(code, CStr(row("BookCode"))) : Assert.Equal(bankName, CStr(row("BankName")))
        Assert.True(CMBankBook.Existe(id))
        Assert.Equal(name, CMBankBook.GetBookNameByBookID(id))
        Assert.True(CMBankBook.ExisteByBookCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMBankBook.ExisteByBookCode(id, code))
        ' PromptPay is checked like a code. Another record with the same value is a duplicate, the
        ' record itself is not, and a value no book holds matches nothing.
        Assert.True(CMBankBook.ExisteByPromptPay(DatabaseFixture.NewKey(), pp))
        Assert.False(CMBankBook.ExisteByPromptPay(id, pp))
        Assert.False(CMBankBook.ExisteByPromptPay(DatabaseFixture.NewKey(), NewCode("PP")))
        Assert.True(CMBankBook.ExisteByBookName(DatabaseFixture.NewKey(), name))
        Assert.False(CMBankBook.ExisteByBookName(id, name))
        Assert.True(CMBankBook.ExisteByBookNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMBankBook.ExisteByBookCodeOnly(code))
        Assert.Equal("", CMBankBook.ExisteByBookCodeOnly(NewCode("none")))
        Assert.False(CMBankBook.UsedBookID(id))
        ' A book with no money movements has a balance of zero, not Nothing.
        Assert.Equal(0D, CMBankBook.GetBalanceByBookID(id))

        CMBankBook.Remove(id)
        Assert.False(CMBankBook.Existe(id))
        Assert.Equal(before, CMBankBook.RowCount())
        ' The bank goes last, after the book that refers to it.
        CMBank.Remove(bankID)
    End Sub

    <Fact>
    Public Sub BankBook_Balance_MoneyInLessMoneyOut_AndUsed()
        Dim bookID = DatabaseFixture.NewKey()
        ' A book with no bank is enough to carry money movements.
        Assert.True(New CMBankBook With {.BookID = bookID, .BookCode = NewCode("BB"), .BookName = NewCode("Book"), .IsNew = True}.Save())

        ' A customer's transfer in (less the bank's fee), a vendor's transfer out (plus the fee),
        ' a cheque received, a cheque paid, and a PromptPay payment taken at the till.
        Dim tfIn = DatabaseFixture.NewKey(), tfOut = DatabaseFixture.NewKey()
        ' With only this incoming transfer, the balance is 1000 - 10 = 990, and the book already
        ' counts as used.
        Assert.True(New CQTransfer With {.TFID = tfIn, .TFDate = Stamp, .DocID = DatabaseFixture.NewKey(), .CustID = DatabaseFixture.NewKey(),
                                         .BookID = bookID, .Total = 1000D, .Fee = 10D, .IsNew = True}.Save())
        Assert.True(CMBankBook.UsedBookID(bookID))
        Assert.Equal(990D, CMBankBook.GetBalanceByBookID(bookID))
        ' VendorID makes this an outgoing transfer, so 300 plus the fee of 5 is taken off: 305.
        Assert.True(New CQTransfer With {.TFID = tfOut, .TFDate = Stamp, .DocID = DatabaseFixture.NewKey(), .VendorID = DatabaseFixture.NewKey(),
                                         .BookID = bookID, .Total = 300D, .Fee = 5D, .IsNew = True}.Save())
        Dim chqIn = DatabaseFixture.NewKey(), chqOut = DatabaseFixture.NewKey()
        ' A cheque with CustID adds its total of 200.50 to the balance.
        Assert.True(New CQCheque With {.CQID = chqIn, .DocID = DatabaseFixture.NewKey(), .CustID = DatabaseFixture.NewKey(), .BookID = bookID,
                                       .ChqNo = "1001", .ChqDate = Stamp, .ChqTotal = 200.5D, .IsNew = True}.Save())
        ' A cheque with VendorID takes its total of 50.25 off the balance.
        Assert.True(New CQCheque With {.CQID = chqOut, .DocID = DatabaseFixture.NewKey(), .VendorID = DatabaseFixture.NewKey(), .BookID = bookID,
                                       .ChqNo = "2002", .ChqDate = Stamp, .ChqTotal = 50.25D, .IsNew = True}.Save())
        Dim pos = DatabaseFixture.NewKey()
        ' A till transfer adds its Amount of 75. ListNo is set to 1.
        Assert.True(New POSTransferMoney With {.ID = pos, .DocID = DatabaseFixture.NewKey(), .BookID = bookID, .Amount = 75D, .ListNo = 1, .IsNew = True}.Save())
        ' 990 - 305 + 200.50 - 50.25 + 75 = 910.25, so all five movements on the book are summed
        ' into one balance.
        Assert.Equal(990D - 305D + 200.5D - 50.25D + 75D, CMBankBook.GetBalanceByBookID(bookID))

        ' Once every movement is removed, the book is unused and its balance is zero again. The
        ' balance is therefore computed from current rows, not stored.
        CQTransfer.Remove(tfIn) : CQTransfer.Remove(tfOut) : CQCheque.Remove(chqIn) : CQCheque.Remove(chqOut) : POSTransferMoney.Remove(pos)
        Assert.False(CMBankBook.UsedBookID(bookID))
        Assert.Equal(0D, CMBankBook.GetBalanceByBookID(bookID))
        CMBankBook.Remove(bookID)
    End Sub

    <Fact>
    Public Sub BankNote_RecordLife_WithImage()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("BN"), name = NewCode("Note")
        Dim before = CMBankNote.RowCount()
        ' 1000 bytes cycling through every value from 0 to 255 check that a longer image
        ' round-trips unchanged.
        Dim image = New Byte(999) {}
        For i = 0 To image.Length - 1 : image(i) = CByte(i Mod 256) : Next
        Assert.True(New CMBankNote With {.BankNoteID = id, .BankNoteCode = code, .BankNoteName = name, .BankNoteNameEng = name & " E",
                                         .BankNoteImage = image, .BankNoteValue = 500D, .IsNew = True}.Save())
        Dim n As New CMBankNote() : n.Load(id)
        Assert.Equal(image, n.BankNoteImage) : Assert.Equal(500D, n.BankNoteValue)
        ' The empty image is saved as NULL. On reload it comes back as an empty array, not
        ' Nothing, while the new value of 1000 is kept.
        n.BankNoteValue = 1000D : n.BankNoteImage = New Byte() {} : Assert.True(n.Save())
        n = New CMBankNote() : n.Load(id)
        Assert.Equal(1000D, n.BankNoteValue) : Assert.Empty(n.BankNoteImage)

        Assert.Equal(before + 1, CMBankNote.RowCount())
        Assert.NotNull(CMBankNote.GetAllCMBankNote().Rows.Find(id))
        ' The search table returns BankNoteValue as a number that CDec reads back as 1000.
        Assert.Equal(1000D, CDec(CMBankNote.GetAllCMBankNoteSearch().Rows.Find(id)("BankNoteValue")))
        Assert.True(CMBankNote.Existe(id))
        Assert.Equal(name, CMBankNote.GetBankNoteNameByBankNoteID(id))
        Assert.True(CMBankNote.ExisteByBankNoteCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMBankNote.ExisteByBankNoteCode(id, code))
        Assert.True(CMBankNote.ExisteByBankNoteName(DatabaseFixture.NewKey(), name))
        Assert.False(CMBankNote.ExisteByBankNoteName(id, name))
        Assert.True(CMBankNote.ExisteByBankNoteNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMBankNote.ExisteByBankNoteCodeOnly(code))
        Assert.Equal("", CMBankNote.ExisteByBankNoteCodeOnly(NewCode("none")))
        Assert.False(CMBankNote.UsedBankNoteID(id))

        CMBankNote.Remove(id)
        Assert.False(CMBankNote.Existe(id))
        Assert.Equal(before, CMBankNote.RowCount())
    End Sub

    <Fact>
    Public Sub CreditCard_RecordLife_WithImage()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("CC"), name = NewCode("Card")
        Dim before = CMCreditCard.RowCount()
        Dim image As Byte() = {7, 7, 0, 7}
        Assert.True(New CMCreditCard With {.CardID = id, .CardCode = code, .CardName = name, .CardNameEng = name & " E",
                                           .CardImage = image, .FeeRate = 2.75D, .IsNew = True}.Save())
        Dim c As New CMCreditCard() : c.Load(id)
        Assert.Equal(image, c.CardImage) : Assert.Equal(2.75D, c.FeeRate)
        ' A rate with four decimal places must reload unchanged, so FeeRate keeps at least that
        ' precision.
        c.FeeRate = 3.1234D : Assert.True(c.Save())
        c = New CMCreditCard() : c.Load(id) : Assert.Equal(3.1234D, c.FeeRate)

        Assert.Equal(before + 1, CMCreditCard.RowCount())
        Assert.NotNull(CMCreditCard.GetAllCMCreditCard().Rows.Find(id))
        Assert.NotNull(CMCreditCard.GetAllCMCreditCardSearch().Rows.Find(id))
        Assert.True(CMCreditCard.Existe(id))
        Assert.Equal(name, CMCreditCard.GetCardNameByCardID(id))
        Assert.True(CMCreditCard.ExisteByCardCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMCreditCard.ExisteByCardCode(id, code))
        Assert.True(CMCreditCard.ExisteByCardName(DatabaseFixture.NewKey(), name))
        Assert.False(CMCreditCard.ExisteByCardName(id, name))
        Assert.True(CMCreditCard.ExisteByCardNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMCreditCard.ExisteByCardCodeOnly(code))
        Assert.Equal("", CMCreditCard.ExisteByCardCodeOnly(NewCode("none")))
        Assert.False(CMCreditCard.UsedCardID(id))

        CMCreditCard.Remove(id)
        Assert.False(CMCreditCard.Existe(id))
        Assert.Equal(before, CMCreditCard.RowCount())
    End Sub

    <Fact>
    Public Sub Voucher_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("VC"), name = NewCode("Gift")
        Dim before = CMVoucher.RowCount()
        ' VoucherType and IsCancel are strings such as "1" and "N", not numbers or Booleans. The
        ' expiry date is one year after the issue date.
        Assert.True(New CMVoucher With {.VoucherID = id, .VoucherCode = code, .VoucherName = name, .VoucherNameEng = name & " E", .VoucherType = "1",
                                        .VoucherValue = 100D, .VoucherImage = {4, 5, 6}, .IssueDate = Stamp, .ExpiryDate = Stamp.AddYears(1),
                                        .IsCancel = "N", .IsNew = True}.Save())
        Dim v As New CMVoucher() : v.Load(id)
        ' The expiry date reloads exactly, along with the value and the cancel flag.
        Assert.Equal(100D, v.VoucherValue) : Assert.Equal(Stamp.AddYears(1), v.ExpiryDate) : Assert.Equal("N", v.IsCancel)
        Assert.Equal(New Byte() {4, 5, 6}, v.VoucherImage)
        ' Changing only IsCancel from "N" to "Y" is saved as an update and reloads as "Y".
        v.IsCancel = "Y" : Assert.True(v.Save())
        v = New CMVoucher() : v.Load(id) : Assert.Equal("Y", v.IsCancel)

        Assert.Equal(before + 1, CMVoucher.RowCount())
        Assert.NotNull(CMVoucher.GetAllCMVoucher().Rows.Find(id))
        ' The search table carries VoucherCode, read back by the voucher's id.
        Assert.Equal(code, CStr(CMVoucher.GetAllCMVoucherSearch().Rows.Find(id)("VoucherCode")))
        Assert.True(CMVoucher.Existe(id))
        Assert.Equal(name, CMVoucher.GetVoucherNameByVoucherID(id))
        Assert.True(CMVoucher.ExisteByVoucherCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMVoucher.ExisteByVoucherCode(id, code))
        Assert.True(CMVoucher.ExisteByVoucherName(DatabaseFixture.NewKey(), name))
        Assert.False(CMVoucher.ExisteByVoucherName(id, name))
        Assert.True(CMVoucher.ExisteByVoucherNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMVoucher.ExisteByVoucherCodeOnly(code))
        Assert.Equal("", CMVoucher.ExisteByVoucherCodeOnly(NewCode("none")))
        ' No record refers to the new voucher, so it is not used.
        Assert.False(CMVoucher.UsedVoucherID(id))

        CMVoucher.Remove(id)
        Assert.False(CMVoucher.Existe(id))
        Assert.Equal(before, CMVoucher.RowCount())
    End Sub

    <Fact>
    Public Sub Org_RecordLife_AndCompanyLookups()
        ' Only this test writes CMOrg, the company's one row.
        Assert.Equal(0, CMOrg.RowCount())
        ' With no company row, the company lookups return "N/A".
        Assert.Equal("N/A", CMOrg.GetCompanyName())
        Dim id = DatabaseFixture.NewKey(), code = NewCode("ORG")
        Dim logo As Byte() = {0, 1, 2, 3}
        Assert.True(New CMOrg With {.OrgID = id, .OrgCode = code, .OrgName = "Lorbe Dor", .OrgNameEng = "Lorbe Dor Co.", .TaxID = "0105551234567",
                                    .BranchNo = "00000", .OrgAddr1 = "1 Road", .OrgLogo = logo, .IsNew = True}.Save())
        Dim o As New CMOrg() : o.Load(id)
        ' OrgAddr2 was never set, so it reads back as an empty string.
        Assert.Equal("Lorbe Dor", o.OrgName) : Assert.Equal(logo, o.OrgLogo) : Assert.Equal("", o.OrgAddr2)
        ' Each company lookup reads the single company row, so it shows this record's values while
        ' the row exists.
        Assert.Equal("Lorbe Dor", CMOrg.GetCompanyName())
        Assert.Equal("Lorbe Dor Co.", CMOrg.GetCompanyNameEng())
        Assert.Equal("0105551234567", CMOrg.GetCompanyTaxID())

        ' An empty English name is stored as NULL. GetCompanyNameEng then returns an empty string,
        ' not "N/A", because a company row still exists.
        o.OrgNameEng = "" : o.OrgTel = "02-000" : Assert.True(o.Save())
        o = New CMOrg() : o.Load(id)
        Assert.Equal("02-000", o.OrgTel)
        Assert.Equal("", CMOrg.GetCompanyNameEng())

        ' The count goes from 0 to exactly 1 because this test is the only one that writes company
        ' rows.
        Assert.Equal(1, CMOrg.RowCount())
        Assert.NotNull(CMOrg.GetAllCMOrg().Rows.Find(id))
        Assert.True(CMOrg.Existe(id))
        Assert.True(CMOrg.ExisteByOrgCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMOrg.ExisteByOrgCode(id, code))
        Assert.Equal(id, CMOrg.ExisteByOrgCodeOnly(code))
        Assert.Equal("", CMOrg.ExisteByOrgCodeOnly(NewCode("none")))

        CMOrg.Remove(id)
        Assert.False(CMOrg.Existe(id))
        Assert.Equal(0, CMOrg.RowCount())
        ' With the row gone, the tax-id lookup falls back to "N/A", as the name lookup did at the
        ' start.
        Assert.Equal("N/A", CMOrg.GetCompanyTaxID())
    End Sub

    <Fact>
    Public Sub Option_SettingsRowLife()
        Dim id = DatabaseFixture.NewKey()
        Dim before = CMOption.RowCount()
        ' The settings row mixes strings, decimals and integers in one record. SenderEmail is left
        ' unset to check that it reads back empty.
        Assert.True(New CMOption With {.OptionID = id, .DisplayLang = "TH", .VatRate = 7D, .DecimalQty = 2, .DecimalPrice = 2,
                                       .CostMethod = "AVG", .SMTPPort = 587, .LineUserID = "U123", .EReceiptKeepDays = 30,
                                       .ModifyDate = Stamp, .IsNew = True}.Save())
        Dim o As New CMOption() : o.Load(id)
        Assert.Equal("TH", o.DisplayLang) : Assert.Equal(7D, o.VatRate) : Assert.Equal(587, o.SMTPPort)
        Assert.Equal("U123", o.LineUserID) : Assert.Equal(30, o.EReceiptKeepDays) : Assert.Equal("", o.SenderEmail)
        ' ModifyDate reloads as exactly the fixed time that was saved.
        Assert.Equal(Stamp, o.ModifyDate)
        ' Two fields change in one Save, and both reload with their new values.
        o.VatRate = 10D : o.DisplayLang = "EN" : Assert.True(o.Save())
        o = New CMOption() : o.Load(id)
        Assert.Equal(10D, o.VatRate) : Assert.Equal("EN", o.DisplayLang)

        Assert.Equal(before + 1, CMOption.RowCount())
        Assert.NotNull(CMOption.GetAllCMOption().Rows.Find(id))
        Assert.True(CMOption.Existe(id))
        CMOption.Remove(id)
        Assert.False(CMOption.Existe(id))
        Assert.Equal(before, CMOption.RowCount())
    End Sub

    <Fact>
    Public Sub Version_RecordLife_AndDBVersion()
        ' Only this test writes CMVersion.
        Assert.Equal("", CMVersion.GetDBVersion())
        Dim id = DatabaseFixture.NewKey()
        ' The version is saved with a trailing blank.
        Assert.True(New CMVersion With {.VerID = id, .DBVersion = "1.0.0 ", .IsNew = True}.Save())
        ' GetDBVersion returns the version trimmed: "1.0.0".
        Assert.Equal("1.0.0", CMVersion.GetDBVersion())
        Dim v As New CMVersion() : v.Load(id)
        v.DBVersion = "1.2.3" : Assert.True(v.Save())
        v = New CMVersion() : v.Load(id)
        Assert.Equal("1.2.3", v.DBVersion)
        ' GetDBVersion follows the updated row, returning "1.2.3".
        Assert.Equal("1.2.3", CMVersion.GetDBVersion())
        Assert.NotNull(CMVersion.GetAllCMVersion().Rows.Find(id))
        Assert.True(CMVersion.Existe(id))
        CMVersion.Remove(id)
        Assert.False(CMVersion.Existe(id))
        ' With no version row, GetDBVersion gives an empty string.
        Assert.Equal("", CMVersion.GetDBVersion())
    End Sub

    <Fact>
    Public Sub Running_DocumentNumberLife()
        ' RunningID is an Integer rather than a GUID string, so a random number from 100000 up to
        ' Integer.MaxValue - 1 is drawn as this test's key.
        Dim id = New Random().Next(100000, Integer.MaxValue)
        Dim before = CMRunning.RowCount()
        Assert.True(New CMRunning With {.RunningID = id, .ModuleName = "PO", .MenuName = "POOrder", .PrefixChar = "PO", .FormatDate = "yyMM",
                                        .ShowYear = 1, .SeparateChar = "-", .CountChar = 4, .LastNumber = 0, .IsRunning = "Y", .IsNew = True}.Save())
        Dim r As New CMRunning() : r.Load(id)
        ' Integer fields such as CountChar and LastNumber reload as the same numbers.
        Assert.Equal(id, r.RunningID) : Assert.Equal("PO", r.PrefixChar) : Assert.Equal(4, r.CountChar) : Assert.Equal(0, r.LastNumber)
        ' Raising LastNumber from 0 to 17 and reloading shows that Save writes the counter, while
        ' FormatDate stays "yyMM".
        r.LastNumber = 17 : Assert.True(r.Save())
        r = New CMRunning() : r.Load(id)
        Assert.Equal(17, r.LastNumber) : Assert.Equal("yyMM", r.FormatDate)

        Assert.Equal(before + 1, CMRunning.RowCount())
        Assert.NotNull(CMRunning.GetAllCMRunning().Rows.Find(id))
        Assert.True(CMRunning.Existe(id))
        CMRunning.Remove(id)
        Assert.False(CMRunning.Existe(id))
        Assert.Equal(before, CMRunning.RowCount())
    End Sub

    <Fact>
    Public Sub FormLayout_RecordLife_ByMenu_AndReceiptAsInvoice()
        Dim menuID = DatabaseFixture.NewKey()
        Dim invoice = DatabaseFixture.NewKey(), slip = DatabaseFixture.NewKey(), inactive = DatabaseFixture.NewKey()
        ' A 3000-character layout checks that long text is stored and reloaded whole.
        Dim layout = New String("x"c, 3000)
        Assert.True(New CMFormLayout With {.FormID = invoice, .FormName = "Invoice A4", .FormLayout = layout, .FormFlag = "Invoice",
                                           .MenuID = menuID, .IsActive = "Y", .IsNew = True}.Save())
        ' The slip is active but has no Invoice flag.
        Assert.True(New CMFormLayout With {.FormID = slip, .FormName = "Slip", .MenuID = menuID, .IsActive = "Y", .IsNew = True}.Save())
        ' This form has the Invoice flag but no IsActive, so it counts as inactive.
        Assert.True(New CMFormLayout With {.FormID = inactive, .FormName = "Old", .FormFlag = "Invoice", .MenuID = menuID, .IsNew = True}.Save())

        Dim f As New CMFormLayout() : f.Load(invoice)
        Assert.Equal(layout, f.FormLayout) : Assert.Equal(menuID, f.MenuID)
        ' Changing only PrinterName updates the same form, and the long layout is kept.
        f.PrinterName = "Printer 1" : Assert.True(f.Save())
        f = New CMFormLayout() : f.Load(invoice) : Assert.Equal("Printer 1", f.PrinterName)

        Assert.NotNull(CMFormLayout.GetAllCMFormLayout().Rows.Find(slip))
        Assert.True(CMFormLayout.Existe(inactive))
        ' Only active forms of the menu are listed; only an active "Invoice" form prints as an invoice.
        Dim byMenu = CMFormLayout.GetAllCMFormLayoutByMenuID(menuID)
        ' Two of the three forms of the menu are listed: the invoice and the slip.
        Assert.Equal(2, byMenu.Rows.Count)
        Assert.NotNull(byMenu.Rows.Find(invoice)) : Assert.Null(byMenu.Rows.Find(inactive))
        Assert.True(CMFormLayout.ReceiptAsInvoice(invoice))
        ' An active form is not enough, and the next line shows that the flag alone is not enough
        ' either.
        Assert.False(CMFormLayout.ReceiptAsInvoice(slip))
        Assert.False(CMFormLayout.ReceiptAsInvoice(inactive))

        CMFormLayout.Remove(slip)
        Assert.False(CMFormLayout.Existe(slip))
        ' RemoveByMenuID deletes every remaining form of the menu, active or not.
        CMFormLayout.RemoveByMenuID(menuID)
        Assert.False(CMFormLayout.Existe(invoice)) : Assert.False(CMFormLayout.Existe(inactive))
        ' With the forms gone, the menu lists no rows rather than failing.
        Assert.Equal(0, CMFormLayout.GetAllCMFormLayoutByMenuID(menuID).Rows.Count)
    End Sub

    <Fact>
    Public Sub Project_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("PJ"), name = NewCode("Project")
        Dim before = CMProject.RowCount()
        ' The project is saved with no Remark.
        Assert.True(New CMProject With {.ProjectID = id, .ProjectCode = code, .ProjectName = name, .ProjectNameEng = name & " E", .IsNew = True}.Save())
        Dim p As New CMProject() : p.Load(id)
        ' The unset Remark reads back as an empty string.
        Assert.Equal(name, p.ProjectName) : Assert.Equal("", p.Remark)
        ' The remark set later is saved as an update to the same row.
        p.Remark = "phase 2" : Assert.True(p.Save())
        p = New CMProject() : p.Load(id) : Assert.Equal("phase 2", p.Remark)

        Assert.Equal(before + 1, CMProject.RowCount())
        Assert.NotNull(CMProject.GetAllCMProject().Rows.Find(id))
        Assert.NotNull(CMProject.GetAllCMProjectSearch().Rows.Find(id))
        Assert.True(CMProject.Existe(id))
        Assert.Equal(name, CMProject.GetProjectNameByProjectID(id))
        Assert.True(CMProject.ExisteByProjectCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProject.ExisteByProjectCode(id, code))
        Assert.True(CMProject.ExisteByProjectName(DatabaseFixture.NewKey(), name))
        Assert.False(CMProject.ExisteByProjectName(id, name))
        Assert.True(CMProject.ExisteByProjectNameEng(DatabaseFixture.NewKey(), name & " E"))
        Assert.Equal(id, CMProject.ExisteByProjectCodeOnly(code))
        Assert.Equal("", CMProject.ExisteByProjectCodeOnly(NewCode("none")))

        ' A stock adjustment of the project makes it used.
        Assert.False(CMProject.UsedProjectID(id))
        Dim docID = DatabaseFixture.NewKey()
        ' The adjustment is linked to the project only through ProjectID.
        Assert.True(New ICAdjust With {.DocID = docID, .DocCode = NewCode("AJ"), .DocDate = Stamp, .ProjectID = id, .IsNew = True}.Save())
        Assert.True(CMProject.UsedProjectID(id))
        ' Removing the document frees the project again, so the used check reads current
        ' documents.
        ICAdjust.Remove(docID)
        Assert.False(CMProject.UsedProjectID(id))

        ' The project can be removed once nothing refers to it.
        CMProject.Remove(id)
        Assert.False(CMProject.Existe(id))
        Assert.Equal(before, CMProject.RowCount())
    End Sub

    <Fact>
    Public Sub Department_RecordLife_UsedByEmployee()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("DP"), name = NewCode("Sales")
        Dim before = CMDepartment.RowCount()
        Assert.True(New CMDepartment With {.DeptID = id, .DeptCode = code, .DeptName = name, .DeptNameEng = name & " E", .IsNew = True}.Save())
        Dim d As New CMDepartment() : d.Load(id)
        Assert.Equal(name & " E", d.DeptNameEng)
        ' Only the English name changes. After the update, the English-name check below finds the
        ' new value.
        d.DeptNameEng = name & " Dept" : Assert.True(d.Save())
        d = New CMDepartment() : d.Load(id) : Assert.Equal(name & " Dept", d.DeptNameEng)

        Assert.Equal(before + 1, CMDepartment.RowCount())
        Assert.NotNull(CMDepartment.GetAllCMDepartment().Rows.Find(id))
        Assert.NotNull(CMDepartment.GetAllCMDepartmentSearch().Rows.Find(id))
        Assert.True(CMDepartment.Existe(id))
        Assert.Equal(name, CMDepartment.GetDeptNameByDeptID(id))
        Assert.True(CMDepartment.ExisteByDeptCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMDepartment.ExisteByDeptCode(id, code))
        Assert.True(CMDepartment.ExisteByDeptName(DatabaseFixture.NewKey(), name))
        Assert.False(CMDepartment.ExisteByDeptName(id, name))
        ' A new id finds the updated English name, so the check reads the saved row.
        Assert.True(CMDepartment.ExisteByDeptNameEng(DatabaseFixture.NewKey(), name & " Dept"))
        Assert.Equal(id, CMDepartment.ExisteByDeptCodeOnly(code))
        Assert.Equal("", CMDepartment.ExisteByDeptCodeOnly(NewCode("none")))

        Assert.False(CMDepartment.UsedDeptID(id))
        Dim empID = DatabaseFixture.NewKey()
        ' An employee with only an id, code and department saves. Its DeptID is enough to mark the
        ' department as used.
        Assert.True(New CMEmployee With {.EmpID = empID, .EmpCode = NewCode("EM"), .DeptID = id, .IsNew = True}.Save())
        Assert.True(CMDepartment.UsedDeptID(id))
        ' With the employee removed, the department is unused again.
        CMEmployee.Remove(empID)
        Assert.False(CMDepartment.UsedDeptID(id))

        CMDepartment.Remove(id)
        Assert.False(CMDepartment.Existe(id))
        Assert.Equal(before, CMDepartment.RowCount())
    End Sub

    <Fact>
    Public Sub Employee_RecordLife_WithImages_UsedByUserLogin()
        Dim deptID = DatabaseFixture.NewKey(), deptName = NewCode("Dept")
        ' The department is saved first so that the employee's search row can show its name.
        Assert.True(New CMDepartment With {.DeptID = deptID, .DeptCode = NewCode("DP"), .DeptName = deptName, .IsNew = True}.Save())
        Dim id = DatabaseFixture.NewKey(), code = NewCode("EM"), name = NewCode("Somchai")
        Dim before = CMEmployee.RowCount()
        ' The signature has a zero byte in the middle, so binary data must pass through it whole.
        Dim photo As Byte() = {10, 20, 30}, signature As Byte() = {40, 0, 50, 60}
        Assert.True(New CMEmployee With {.EmpID = id, .EmpCode = code, .EmpName = name, .EmpNameEng = name & " E", .EmpShortName = "Chai",
                                         .EmpTel = "081", .EmpImage = photo, .EmpSignature = signature, .StartDate = Stamp, .DeptID = deptID,
                                         .IsNew = True}.Save())
        Dim e As New CMEmployee() : e.Load(id)
        Assert.Equal(photo, e.EmpImage) : Assert.Equal(signature, e.EmpSignature)
        ' EndDate was never set and comes back as the placeholder empty date.
        Assert.Equal(Stamp, e.StartDate) : Assert.Equal(New Date(1900, 1, 1), e.EndDate)
        Assert.Equal(deptID, e.DeptID) : Assert.Equal("", e.EmpAddr1)
        ' Clearing only the signature must leave the photo untouched. The reload shows the
        ' signature empty and the photo unchanged.
        e.EndDate = Stamp.AddYears(2) : e.EmpSignature = New Byte() {} : Assert.True(e.Save())
        e = New CMEmployee() : e.Load(id)
        Assert.Equal(Stamp.AddYears(2), e.EndDate) : Assert.Empty(e.EmpSignature) : Assert.Equal(photo, e.EmpImage)

        Assert.Equal(before + 1, CMEmployee.RowCount())
        Assert.NotNull(CMEmployee.GetAllCMEmployee().Rows.Find(id))
        Dim row = CMEmployee.GetAllCMEmployeeSearch().Rows.Find(id)
        ' The search table brings in DeptName, looked up through the employee's DeptID.
        Assert.Equal(code, CStr(row("EmpCode"))) : Assert.Equal(deptName, CStr(row("DeptName")))
        Assert.True(CMEmployee.Existe(id))
        Assert.Equal(name, CMEmployee.GetEmpNameByEmpID(id))
        Assert.True(CMEmployee.ExisteByEmpCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMEmployee.ExisteByEmpCode(id, code))
        Assert.True(CMEmployee.ExisteByEmpName(DatabaseFixture.NewKey(), name))
        Assert.False(CMEmployee.ExisteByEmpName(id, name))
        Assert.True(CMEmployee.ExisteByEmpNameEng(DatabaseFixture.NewKey(), name & " E"))
        ' The code-only check returns the employee's id for the saved code.
        Assert.Equal(id, CMEmployee.ExisteByEmpCodeOnly(code))
        Assert.Equal("", CMEmployee.ExisteByEmpCodeOnly(NewCode("none")))

        ' A user login of the employee makes the employee used.
        Assert.False(CMEmployee.UsedEmpID(id))
        Dim userID = DatabaseFixture.NewKey()
        ' The login points at the employee through EmpID.
        Assert.True(New AMUserLogin With {.UserID = userID, .EmpID = id, .UserName = NewCode("user"), .IsNew = True}.Save())
        Assert.True(CMEmployee.UsedEmpID(id))
        AMUserLogin.Remove(userID)
        Assert.False(CMEmployee.UsedEmpID(id))
        ' So does a stock issue, or a stock receipt, that the employee made.
        Dim issue = ICIssue.NewID()
        ' IssueEmpID is the field that ties the issue to the employee.
        Assert.True(New ICIssue With {.DocID = issue, .DocCode = NewCode("ISS"), .DocDate = Stamp, .IssueEmpID = id, .IsNew = True}.Save())
        Assert.True(CMEmployee.UsedEmpID(id))
        ICIssue.Remove(issue)
        Assert.False(CMEmployee.UsedEmpID(id))
        Dim receipt = ICReceipt.NewID()
        ' For a receipt, the link is through ReceiptEmpID.
        Assert.True(New ICReceipt With {.DocID = receipt, .DocCode = NewCode("REC"), .DocDate = Stamp, .ReceiptEmpID = id, .IsNew = True}.Save())
        Assert.True(CMEmployee.UsedEmpID(id))
        ICReceipt.Remove(receipt)
        ' After all three linked records are removed, the employee counts as unused again.
        Assert.False(CMEmployee.UsedEmpID(id))

        ' The employee is removed before its department, so nothing points at a removed
        ' department.
        CMEmployee.Remove(id)
        Assert.False(CMEmployee.Existe(id))
        Assert.Equal(before, CMEmployee.RowCount())
        ' The department goes last, and no other records from this test remain.
        CMDepartment.Remove(deptID)
    End Sub

End Class
