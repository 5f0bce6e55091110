''' <summary>
''' Customers, vendors and members: each class's record life through the library's own
''' calls, plus the rules they branch on. Every test uses fresh ids and codes, and counts are
''' compared before and after, because all test classes share one database.
''' </summary>
Public Class PeopleTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' xUnit hands the shared DatabaseFixture in through IClassFixture. The body keeps no reference
    ''' to it, because every test reaches the database through the fixture's shared members NewKey
    ''' and Execute.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    ''' <summary>A fresh short code (codes are compared as given, so each test gets its own).</summary>
    Private Shared Function NewCode(prefix As String) As String
        ' Guid format "N" gives 32 hex digits with no hyphens, and the first 10 are kept. So
        ' NewCode("CT") yields "CT" plus 10 hex digits, 12 characters in all. A prefix that ends
        ' in a space, such as "Retail ", yields a readable name instead.
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 10)
    End Function

    ''' <summary>
    ''' One fixed timestamp is reused wherever a test sets CreateDate or ModifyDate, so the value
    ''' read back after Load can be compared exactly with the value that was saved.
    ''' </summary>
    Private Shared ReadOnly Stamp As New Date(2026, 3, 4, 10, 20, 30)

    ''' <summary>
    ''' A customer type goes through insert, load, update, the table and name lookups, the duplicate
    ''' checks, the used check and removal, each step checked through the library's own reads.
    ''' </summary>
    <Fact>
    Public Sub CustType_RecordLife()
        ' Each id comes from the fixture and each code and name from NewCode, so no other test or
        ' earlier run holds the same values and the duplicate checks below only meet this record.
        Dim id = DatabaseFixture.NewKey(), code = NewCode("CT"), name = NewCode("Retail ")
        Dim before = CMCustType.RowCount()
        ' With IsNew set, Save must add a row and return True, so the count taken just before must
        ' grow by exactly one.
        Assert.True(New CMCustType With {.TypeID = id, .TypeCode = code, .TypeName = name, .TypeNameEng = name & " EN",
                                         .Remark = "first", .CreateBy = "tester", .CreateDate = Stamp, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMCustType.RowCount())
        Assert.True(CMCustType.Existe(id))

        Dim t As New CMCustType
        ' Load fills a fresh object from the stored row; the checks that follow show the code, the
        ' English name and CreateDate all making the round trip unchanged.
        t.Load(id)
        Assert.Equal(code, t.TypeCode)
        Assert.Equal(name & " EN", t.TypeNameEng)
        Assert.Equal(Stamp, t.CreateDate)

        t.Remark = "second"
        ' The loaded object is changed and saved again. Reloading into the new object t2 proves
        ' the change reached the stored row rather than living only in t.
        Assert.True(t.Save())
        Dim t2 As New CMCustType
        t2.Load(id)
        Assert.Equal("second", t2.Remark)

        ' Rows.Find looks rows up by the DataTable's primary key, so GetAllCMCustType must return
        ' a table keyed on TypeID; the search table on the next line is read the same way.
        Assert.Equal(code, CStr(CMCustType.GetAllCMCustType().Rows.Find(id)("TypeCode")))
        Assert.Equal(name, CStr(CMCustType.GetAllCMCustTypeSearch().Rows.Find(id)("TypeName")))
        ' The name lookup returns TypeName, not the English name saved beside it.
        Assert.Equal(name, CMCustType.GetTypeNameByTypeID(id))
        ' ExisteByTypeCodeOnly returns the owning TypeID for a known code, and an empty string
        ' when no row has the code, as the next line shows with a code nobody saved.
        Assert.Equal(id, CMCustType.ExisteByTypeCodeOnly(code))
        Assert.Equal("", CMCustType.ExisteByTypeCodeOnly(NewCode("none")))

        ' The record itself is no duplicate; another record with the same code or name is.
        Dim other = DatabaseFixture.NewKey()
        ' ExisteByTypeCode takes the id being edited and the code. A match on that same id is not
        ' a duplicate, so a record can be saved again with its own code.
        Assert.False(CMCustType.ExisteByTypeCode(id, code))
        ' The same code checked for a different, unsaved id counts as taken, which is the answer a
        ' second record with this code would get.
        Assert.True(CMCustType.ExisteByTypeCode(other, code))
        Assert.False(CMCustType.ExisteByTypeName(id, name))
        ' The name padded with spaces on both sides still matches, so the name checks ignore
        ' surrounding spaces; the code checks above are only given unpadded codes.
        Assert.True(CMCustType.ExisteByTypeName(other, "  " & name & " "))
        Assert.False(CMCustType.ExisteByTypeNameEng(id, name & " EN"))
        Assert.True(CMCustType.ExisteByTypeNameEng(other, name & " EN"))

        ' A customer of this type makes it used.
        Assert.False(CMCustType.UsedTypeID(id))
        ' The customer carries only its key, a code and the type, which is enough for Save to
        ' succeed and for the type to count as used.
        Dim custID = DatabaseFixture.NewKey()
        Assert.True(New CMCustomer With {.CustID = custID, .CustCode = NewCode("C"), .TypeID = id, .IsNew = True}.Save())
        ' UsedTypeID reads the live rows: it becomes True once the customer exists and goes back
        ' to False as soon as CMCustomer.Remove deletes it.
        Assert.True(CMCustType.UsedTypeID(id))
        CMCustomer.Remove(custID)
        Assert.False(CMCustType.UsedTypeID(id))

        ' After removal, Existe, the full table and the name lookup all stop finding the type:
        ' Find returns Nothing and the name lookup returns an empty string.
        CMCustType.Remove(id)
        Assert.False(CMCustType.Existe(id))
        Assert.Null(CMCustType.GetAllCMCustType().Rows.Find(id))
        Assert.Equal("", CMCustType.GetTypeNameByTypeID(id))
    End Sub

    ''' <summary>
    ''' A customer's record life, together with its type, its contacts and shipment addresses, and a
    ''' cheque that refers to it.
    ''' </summary>
    <Fact>
    Public Sub Customer_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("CU"), name = NewCode("Customer ")
        Dim typeID = DatabaseFixture.NewKey(), typeName = NewCode("Wholesale ")
        ' The type is saved first, so the search query further down can show its TypeName beside
        ' the customer's own columns.
        Assert.True(New CMCustType With {.TypeID = typeID, .TypeCode = NewCode("CT"), .TypeName = typeName, .IsNew = True}.Save())
        Dim taxID = NewCode("TAX")
        Dim before = CMCustomer.RowCount()
        ' Remark is two spaces and so counts as blank. BranchNo is set so the tax-ID checks below
        ' have a branch to compare against.
        Dim c As New CMCustomer With {.CustID = id, .CustCode = code, .CustType = "1", .CustName = name, .CustNameEng = name & " Ltd",
            .CustShortName = "Short", .CustAddr1 = "1 Main Road", .CustTel = "021234567", .CustTaxID = taxID, .TypeID = typeID,
            .CreditAmt = 1500.5D, .CreditDay = 30, .PriceLevel = 2, .BranchNo = "00000", .Remark = "  ",
            .CreateDate = Stamp, .IsNew = True}
        Assert.True(c.Save())
        Assert.Equal(before + 1, CMCustomer.RowCount())
        Assert.True(CMCustomer.Existe(id))

        ' A blank field is saved as NULL and loads back as "" (over whatever the object held).
        Dim l As New CMCustomer With {.Remark = "old", .CustFax = "old"}
        ' The preset "old" values on Remark and CustFax show that Load overwrites every field,
        ' including the ones stored as NULL.
        l.Load(id)
        Assert.Equal(code, l.CustCode)
        Assert.Equal(name & " Ltd", l.CustNameEng)
        ' CreditAmt keeps its decimal part exactly, and CreditDay and PriceLevel come back as the
        ' whole numbers that were saved.
        Assert.Equal(1500.5D, l.CreditAmt)
        Assert.Equal(30, l.CreditDay)
        Assert.Equal(2, l.PriceLevel)
        Assert.Equal(typeID, l.TypeID)
        Assert.Equal("", l.Remark)
        Assert.Equal("", l.CustFax)
        ' ModifyDate was never set before the first save. Load gives back the fixed default date
        ' named in the assertion, not the empty Date of a new object.
        Assert.Equal(New Date(1900, 1, 1), l.ModifyDate)

        l.CustTel = "029999999"
        ' The update sets ModifyDate to the day after Stamp, and the reload checks that it
        ' survives alongside the changed phone number.
        l.ModifyDate = Stamp.AddDays(1)
        Assert.True(l.Save())
        Dim l2 As New CMCustomer
        l2.Load(id)
        Assert.Equal("029999999", l2.CustTel)
        Assert.Equal(Stamp.AddDays(1), l2.ModifyDate)

        Assert.Equal(name, CStr(CMCustomer.GetAllCMCustomer().Rows.Find(id)("CustName")))
        ' The search table joins the type, so its row holds the type's TypeName as well as the
        ' customer's code.
        Dim row = CMCustomer.GetAllCMCustomerSearch().Rows.Find(id)
        Assert.Equal(code, CStr(row("CustCode")))
        Assert.Equal(typeName, CStr(row("TypeName")))
        Assert.Equal(name, CMCustomer.GetCustNameByCustID(id))
        Assert.Equal(id, CMCustomer.ExisteByCustCodeOnly(code))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMCustomer.ExisteByCustCode(id, code))
        Assert.True(CMCustomer.ExisteByCustCode(other, code))
        Assert.False(CMCustomer.ExisteByCustName(id, name))
        ' Trailing spaces on the name still match the saved name when another id is checked.
        Assert.True(CMCustomer.ExisteByCustName(other, name & "  "))
        Assert.False(CMCustomer.ExisteByCustNameEng(id, name & " Ltd"))
        Assert.True(CMCustomer.ExisteByCustNameEng(other, name & " Ltd"))

        ' The same tax ID is a duplicate at the same branch only, and never for the record itself.
        Assert.False(CMCustomer.ExisteByCustTaxID(id, taxID, "00000"))
        Assert.True(CMCustomer.ExisteByCustTaxID(other, taxID, "00000"))
        ' The same tax ID at a different branch is no duplicate. On the next line, a tax ID nobody
        ' saved is no duplicate at the saved branch either.
        Assert.False(CMCustomer.ExisteByCustTaxID(other, taxID, "00001"))
        Assert.False(CMCustomer.ExisteByCustTaxID(other, NewCode("TAX"), "00000"))

        ' Default contact and shipment: none yet, then the one marked 'Y'.
        Assert.Equal("", CMCustomer.GetDefaultContactID(id))
        Assert.Equal("", CMCustomer.GetDefaultShipmentID(id))
        ' Contact B is the default though it is listed second, while shipment Depot is the default
        ' and listed first. The lookups therefore follow the 'Y' flag, not ListNo order.
        Dim c1 = DatabaseFixture.NewKey(), c2 = DatabaseFixture.NewKey()
        Assert.True(New CMCustomerContact With {.ContactID = c1, .CustID = id, .ContactName = "A", .IsDefault = "N", .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New CMCustomerContact With {.ContactID = c2, .CustID = id, .ContactName = "B", .IsDefault = "Y", .ListNo = 2, .IsNew = True}.Save())
        Dim s1 = DatabaseFixture.NewKey(), s2 = DatabaseFixture.NewKey()
        Assert.True(New CMCustomerShipment With {.ShipmentID = s1, .CustID = id, .ShipmentName = "Depot", .IsDefault = "Y", .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New CMCustomerShipment With {.ShipmentID = s2, .CustID = id, .ShipmentName = "Shop", .IsDefault = "N", .ListNo = 2, .IsNew = True}.Save())
        Assert.Equal(c2, CMCustomer.GetDefaultContactID(id))
        Assert.Equal(s1, CMCustomer.GetDefaultShipmentID(id))

        ' Its own contacts and addresses do not make a customer used; a cheque naming it does.
        Assert.False(CMCustomer.UsedCustID(id))
        ' The cheque carries only its key, the customer and a fresh cheque number.
        Dim cqID = DatabaseFixture.NewKey()
        Assert.True(New CQCheque With {.CQID = cqID, .CustID = id, .ChqNo = NewCode("Q"), .IsNew = True}.Save())
        ' UsedCustID follows the cheque: True while it exists, and False again once
        ' CQCheque.Remove has deleted it.
        Assert.True(CMCustomer.UsedCustID(id))
        CQCheque.Remove(cqID)
        Assert.False(CMCustomer.UsedCustID(id))

        ' Cleanup runs from the children up: contacts and shipments, then the customer, then its
        ' type. This way no saved row is left naming an id that has been removed.
        CMCustomerContact.RemoveByCustID(id)
        CMCustomerShipment.RemoveByCustID(id)
        CMCustomer.Remove(id)
        CMCustType.Remove(typeID)
        Assert.False(CMCustomer.Existe(id))
        ' After removal, the default-contact and name lookups fall back to empty strings, the same
        ' answer as before any contact existed.
        Assert.Equal("", CMCustomer.GetDefaultContactID(id))
        Assert.Equal("", CMCustomer.GetCustNameByCustID(id))
    End Sub

    ''' <summary>
    ''' Customer contacts: two are saved under one customer and one under a different customer key,
    ''' so that removal by customer can be shown to stay within one customer.
    ''' </summary>
    <Fact>
    Public Sub CustomerContact_RecordLife()
        ' otherCust is never saved as a customer, yet the contact Carl is still saved under it
        ' below.
        Dim custID = DatabaseFixture.NewKey(), otherCust = DatabaseFixture.NewKey(), custCode = NewCode("CU")
        Assert.True(New CMCustomer With {.CustID = custID, .CustCode = custCode, .CustName = "Contact owner", .IsNew = True}.Save())
        Dim id = DatabaseFixture.NewKey(), id2 = DatabaseFixture.NewKey(), keep = DatabaseFixture.NewKey()
        Dim before = CMCustomerContact.RowCount()
        Assert.True(New CMCustomerContact With {.ContactID = id, .CustID = custID, .ContactName = "Anna", .ContactTel = "0811111111",
            .ContactEmail = "anna@example.com", .PositionName = "Buyer", .IsDefault = "Y", .ListNo = 3, .IsNew = True}.Save())
        ' Ben leaves IsDefault and the contact details unset; only a name and a ListNo are given.
        Assert.True(New CMCustomerContact With {.ContactID = id2, .CustID = custID, .ContactName = "Ben", .ListNo = 4, .IsNew = True}.Save())
        Assert.True(New CMCustomerContact With {.ContactID = keep, .CustID = otherCust, .ContactName = "Carl", .ListNo = 1, .IsNew = True}.Save())
        ' Three contacts were saved, so the count must be exactly three above the earlier reading.
        Assert.Equal(before + 3, CMCustomerContact.RowCount())
        Assert.True(CMCustomerContact.Existe(id))

        ' The remark preset to "old" must become an empty string, because Anna was saved without a
        ' remark.
        Dim c As New CMCustomerContact With {.ContactRemark = "old"}
        c.Load(id)
        Assert.Equal(custID, c.CustID)
        Assert.Equal("Anna", c.ContactName)
        Assert.Equal("Buyer", c.PositionName)
        ' ListNo is compared as a Short, the same as the value saved earlier.
        Assert.Equal(CShort(3), c.ListNo)
        Assert.Equal("", c.ContactRemark)

        c.ContactTel = "0822222222"
        Assert.True(c.Save())
        Dim c2 As New CMCustomerContact
        c2.Load(id)
        ' The reload into c2 proves the changed phone number reached the stored row.
        Assert.Equal("0822222222", c2.ContactTel)

        Assert.Equal("Anna", CStr(CMCustomerContact.GetAllCMCustomerContact().Rows.Find(id)("ContactName")))
        Dim row = CMCustomerContact.GetAllCMCustomerContactSearch().Rows.Find(id)
        Assert.Equal("Anna", CStr(row("ContactName")))
        ' The search table joins the owning customer, so the contact's row also carries that
        ' customer's CustCode.
        Assert.Equal(custCode, CStr(row("CustCode")))
        ' No table of this database refers to a customer contact.
        Assert.False(CMCustomerContact.UsedContactID(id))

        ' Remove deletes a single contact by its own key and leaves Anna, of the same customer, in
        ' place.
        CMCustomerContact.Remove(id2)
        Assert.False(CMCustomerContact.Existe(id2))
        Assert.True(CMCustomerContact.Existe(id))

        ' RemoveByCustID removes that customer's contacts only.
        CMCustomerContact.RemoveByCustID(custID)
        Assert.False(CMCustomerContact.Existe(id))
        Assert.True(CMCustomerContact.Existe(keep))
        ' Carl belongs to another key, so RemoveByCustID left it and the test removes it by its
        ' own key before removing the owner customer.
        CMCustomerContact.Remove(keep)
        CMCustomer.Remove(custID)
    End Sub

    ''' <summary>
    ''' Shipment addresses follow the same life as contacts: save, load, update, both tables, the
    ''' used check, and removal by customer and by key.
    ''' </summary>
    <Fact>
    Public Sub CustomerShipment_RecordLife()
        Dim custID = DatabaseFixture.NewKey(), otherCust = DatabaseFixture.NewKey(), custCode = NewCode("CU")
        Assert.True(New CMCustomer With {.CustID = custID, .CustCode = custCode, .CustName = "Shipment owner", .IsNew = True}.Save())
        Dim id = DatabaseFixture.NewKey(), keep = DatabaseFixture.NewKey()
        Dim before = CMCustomerShipment.RowCount()
        ' The address lines, contact name and phone are all kept on the shipment row itself.
        Assert.True(New CMCustomerShipment With {.ShipmentID = id, .CustID = custID, .ShipmentName = "Warehouse", .ShipmentAddr1 = "9 Dock St",
            .ShipmentAddr2 = "Port", .ContactName = "Dan", .ContactTel = "021112222", .IsDefault = "Y", .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New CMCustomerShipment With {.ShipmentID = keep, .CustID = otherCust, .ShipmentName = "Elsewhere", .ListNo = 1, .IsNew = True}.Save())
        Assert.Equal(before + 2, CMCustomerShipment.RowCount())
        Assert.True(CMCustomerShipment.Existe(id))

        Dim s As New CMCustomerShipment With {.ShipmentRemark = "old"}
        ' Load replaces the preset ShipmentRemark with an empty string, since none was stored.
        s.Load(id)
        Assert.Equal("Warehouse", s.ShipmentName)
        Assert.Equal("Port", s.ShipmentAddr2)
        Assert.Equal("Dan", s.ContactName)
        Assert.Equal(CShort(1), s.ListNo)
        Assert.Equal("", s.ShipmentRemark)

        ' ShipmentAddr3 was empty at insert; setting it and saving must change the stored row, as
        ' the reload into s2 checks.
        s.ShipmentAddr3 = "District 4"
        Assert.True(s.Save())
        Dim s2 As New CMCustomerShipment
        s2.Load(id)
        Assert.Equal("District 4", s2.ShipmentAddr3)

        Assert.Equal("Warehouse", CStr(CMCustomerShipment.GetAllCMCustomerShipment().Rows.Find(id)("ShipmentName")))
        Dim row = CMCustomerShipment.GetAllCMCustomerShipmentSearch().Rows.Find(id)
        Assert.Equal("9 Dock St", CStr(row("ShipmentAddr1")))
        ' The search row carries the owning customer's CustCode next to the address.
        Assert.Equal(custCode, CStr(row("CustCode")))
        ' No table of this database refers to a shipment address.
        Assert.False(CMCustomerShipment.UsedShipmentID(id))

        ' RemoveByCustID deletes only custID's shipments. The one under otherCust survives until
        ' it is removed by its own key.
        CMCustomerShipment.RemoveByCustID(custID)
        Assert.False(CMCustomerShipment.Existe(id))
        Assert.True(CMCustomerShipment.Existe(keep))
        CMCustomerShipment.Remove(keep)
        Assert.False(CMCustomerShipment.Existe(keep))
        CMCustomer.Remove(custID)
    End Sub

    ''' <summary>
    ''' Member types add privileges, a price level, three discount rates and a points flag to the
    ''' usual type life.
    ''' </summary>
    <Fact>
    Public Sub MemberType_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("MT"), name = NewCode("Gold ")
        Dim before = CMMemberType.RowCount()
        ' DiscountBirthday has a fractional part, so a fraction has to survive the round trip as
        ' well as the whole rates.
        Assert.True(New CMMemberType With {.TypeID = id, .TypeCode = code, .TypeName = name, .TypeNameEng = name & " EN",
            .PrivilegesType = "D", .PriceLevel = 3, .DiscountRegular = 5D, .DiscountBirthMonth = 10D, .DiscountBirthday = 12.5D,
            .IsCollectPoints = "Y", .IsNew = True}.Save())
        Assert.Equal(before + 1, CMMemberType.RowCount())
        Assert.True(CMMemberType.Existe(id))

        ' The remark is preset to "old" and must be cleared by Load, since none was saved.
        Dim t As New CMMemberType With {.Remark = "old"}
        t.Load(id)
        Assert.Equal(code, t.TypeCode)
        Assert.Equal(3, t.PriceLevel)
        Assert.Equal(5D, t.DiscountRegular)
        Assert.Equal(10D, t.DiscountBirthMonth)
        Assert.Equal(12.5D, t.DiscountBirthday)
        Assert.Equal("Y", t.IsCollectPoints)
        Assert.Equal("", t.Remark)

        t.DiscountRegular = 7.25D
        ' The changed regular discount, also fractional, is saved over the same row and read back
        ' through t2.
        Assert.True(t.Save())
        Dim t2 As New CMMemberType
        t2.Load(id)
        Assert.Equal(7.25D, t2.DiscountRegular)

        Assert.Equal(code, CStr(CMMemberType.GetAllCMMemberType().Rows.Find(id)("TypeCode")))
        Assert.Equal(name, CStr(CMMemberType.GetAllCMMemberTypeSearch().Rows.Find(id)("TypeName")))
        Assert.Equal(name, CMMemberType.GetTypeNameByTypeID(id))
        Assert.Equal(id, CMMemberType.ExisteByTypeCodeOnly(code))
        Assert.Equal("", CMMemberType.ExisteByTypeCodeOnly(NewCode("none")))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMMemberType.ExisteByTypeCode(id, code))
        Assert.True(CMMemberType.ExisteByTypeCode(other, code))
        Assert.False(CMMemberType.ExisteByTypeName(id, name))
        ' Member type names are checked here without any padding.
        Assert.True(CMMemberType.ExisteByTypeName(other, name))
        Assert.False(CMMemberType.ExisteByTypeNameEng(id, name & " EN"))
        Assert.True(CMMemberType.ExisteByTypeNameEng(other, name & " EN"))

        ' A member of this type makes it used.
        Assert.False(CMMemberType.UsedTypeID(id))
        Dim memberID = DatabaseFixture.NewKey()
        ' A member carrying only its key, a code and the type makes the type used; removing that
        ' member clears the flag again.
        Assert.True(New CMMember With {.MemberID = memberID, .MemberCode = NewCode("M"), .TypeID = id, .IsNew = True}.Save())
        Assert.True(CMMemberType.UsedTypeID(id))
        CMMember.Remove(memberID)
        Assert.False(CMMemberType.UsedTypeID(id))

        CMMemberType.Remove(id)
        Assert.False(CMMemberType.Existe(id))
    End Sub

    ''' <summary>
    ''' Members: photo bytes, card code, card ID, dates and credit, plus a sale row that refers to
    ''' the member.
    ''' </summary>
    <Fact>
    Public Sub Member_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("ME"), name = NewCode("Member "), card = NewCode("CARD"), cardID = NewCode("ID")
        Dim typeID = DatabaseFixture.NewKey(), typeName = NewCode("Silver ")
        Assert.True(New CMMemberType With {.TypeID = typeID, .TypeCode = NewCode("MT"), .TypeName = typeName, .IsNew = True}.Save())
        Dim photo As Byte() = {1, 2, 3, 0, 255, 128, 7}
        Dim before = CMMember.RowCount()
        ' BirthDay is given directly, while IssueDate and ExpireDate are derived from Stamp.
        Assert.True(New CMMember With {.MemberID = id, .MemberCode = code, .MemberName = name, .MemberNameEng = name & " EN",
            .MemberTel = "0891234567", .MemberCardID = cardID, .MemberSex = "F", .MemberImage = photo, .TypeID = typeID,
            .CardCode = card, .BirthDay = New Date(1990, 5, 17), .IssueDate = Stamp, .ExpireDate = Stamp.AddYears(2),
            .CreditAmt = 2000D, .CreditDay = 15, .IsActive = "Y", .IsNew = True}.Save())
        Assert.Equal(before + 1, CMMember.RowCount())
        Assert.True(CMMember.Existe(id))

        ' The photo makes the round trip byte for byte.
        Dim m As New CMMember With {.Remark = "old"}
        m.Load(id)
        ' Assert.Equal on two byte arrays compares them element by element, so this checks the
        ' content, not the reference.
        Assert.Equal(photo, m.MemberImage)
        Assert.Equal(code, m.MemberCode)
        Assert.Equal(card, m.CardCode)
        Assert.Equal(New Date(1990, 5, 17), m.BirthDay)
        Assert.Equal(Stamp.AddYears(2), m.ExpireDate)
        Assert.Equal(2000D, m.CreditAmt)
        Assert.Equal(15, m.CreditDay)
        Assert.Equal("", m.Remark)

        ' An empty photo is stored as NULL and loads back as an empty array.
        m.MemberImage = New Byte() {}
        m.MemberTel = "0890000000"
        Assert.True(m.Save())
        ' m2 starts out holding the old photo, so an empty result proves Load replaced it instead
        ' of keeping the preset.
        Dim m2 As New CMMember With {.MemberImage = photo}
        m2.Load(id)
        ' Assert.Empty needs a collection that is not Nothing, so Load must return an empty array
        ' here.
        Assert.Empty(m2.MemberImage)
        Assert.Equal("0890000000", m2.MemberTel)

        Assert.Equal(name, CStr(CMMember.GetAllCMMember().Rows.Find(id)("MemberName")))
        Dim row = CMMember.GetAllCMMemberSearch().Rows.Find(id)
        Assert.Equal(code, CStr(row("MemberCode")))
        Assert.Equal(typeName, CStr(row("TypeName")))
        Assert.Equal(name, CMMember.GetMemberNameByMemberID(id))
        Assert.Equal(id, CMMember.ExisteByMemberCodeOnly(code))
        Assert.Equal("", CMMember.ExisteByMemberCodeOnly(NewCode("none")))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMMember.ExisteByMemberCode(id, code))
        Assert.True(CMMember.ExisteByMemberCode(other, code))
        Assert.False(CMMember.ExisteByMemberName(id, name))
        ' A leading space on the name still matches the saved name for another id.
        Assert.True(CMMember.ExisteByMemberName(other, " " & name))
        Assert.False(CMMember.ExisteByMemberNameEng(id, name & " EN"))
        Assert.True(CMMember.ExisteByMemberNameEng(other, name & " EN"))
        ' Card code and card ID follow the same rule as the other checks: never a duplicate of the
        ' record itself, a duplicate for another id holding the same value, and no duplicate for a
        ' value nobody saved.
        Assert.False(CMMember.ExisteByCardCode(id, card))
        Assert.True(CMMember.ExisteByCardCode(other, card))
        Assert.False(CMMember.ExisteByCardCode(other, NewCode("CARD")))
        Assert.False(CMMember.ExisteByMemberCardID(id, cardID))
        Assert.True(CMMember.ExisteByMemberCardID(other, cardID))
        Assert.False(CMMember.ExisteByMemberCardID(other, NewCode("ID")))
        ' A sale that names the member makes it used.
        Assert.False(CMMember.UsedMemberID(id))
        Dim sale = DatabaseFixture.NewKey()
        ' Execute runs SQL directly, binding the values after the text to @p0 and @p1 in order;
        ' only DocID and MemberID are inserted.
        DatabaseFixture.Execute("INSERT INTO SOSale (DocID, MemberID) VALUES (@p0, @p1)", sale, id)
        Assert.True(CMMember.UsedMemberID(id))
        ' The sale row is deleted by its DocID straight after the check, because nothing else in
        ' the test would remove it.
        DatabaseFixture.Execute("DELETE FROM SOSale WHERE DocID = @p0", sale)

        ' The member is removed before its type, then Existe and the name lookup confirm it is
        ' gone.
        CMMember.Remove(id)
        CMMemberType.Remove(typeID)
        Assert.False(CMMember.Existe(id))
        Assert.Equal("", CMMember.GetMemberNameByMemberID(id))
    End Sub

    ''' <summary>
    ''' Points rules: two ranges with amounts and multipliers are saved, loaded, updated, listed and
    ''' cleared.
    ''' </summary>
    <Fact>
    Public Sub Points_RecordLife()
        Dim id = DatabaseFixture.NewKey(), id2 = DatabaseFixture.NewKey()
        ' DayAvailable is stored as the text list given. The birthday multiplier is switched on
        ' with a value of 2, and the month multiplier is switched off.
        Assert.True(New CMPoints With {.ID = id, .BeginDate = New Date(2026, 1, 1), .EndDate = New Date(2026, 6, 30),
            .DayAvailable = "1,2,3,4,5", .AmountPerPoint = 25D, .ValuePerPoint = 0.5D, .IsMultiplyBirthday = "Y",
            .MultiplyBirthday = 2, .IsMultiplyMonthBirth = "N", .ListNo = 1, .IsNew = True}.Save())
        ' The second rule uses a month multiplier of 3 and leaves DayAvailable and Remark unset.
        Assert.True(New CMPoints With {.ID = id2, .BeginDate = New Date(2026, 7, 1), .EndDate = New Date(2026, 12, 31),
            .AmountPerPoint = 20D, .ValuePerPoint = 1D, .IsMultiplyMonthBirth = "Y", .MultiplyMonthBirth = 3, .ListNo = 2, .IsNew = True}.Save())
        Assert.True(CMPoints.Existe(id))

        ' MultiplyMonthBirth is preset to 9. The first rule never set it, so Load must reset it to
        ' 0, as checked below.
        Dim p As New CMPoints With {.Remark = "old", .MultiplyMonthBirth = 9}
        p.Load(id)
        Assert.Equal(New Date(2026, 6, 30), p.EndDate)
        Assert.Equal("1,2,3,4,5", p.DayAvailable)
        Assert.Equal(25D, p.AmountPerPoint)
        Assert.Equal(0.5D, p.ValuePerPoint)
        Assert.Equal(2, p.MultiplyBirthday)
        Assert.Equal(0, p.MultiplyMonthBirth)
        Assert.Equal(1, p.ListNo)
        Assert.Equal("", p.Remark)

        p.AmountPerPoint = 50D
        Assert.True(p.Save())
        Dim p2 As New CMPoints
        p2.Load(id)
        Assert.Equal(50D, p2.AmountPerPoint)

        ' GetAllCMPoints is keyed on ID, and its row for the second rule shows the month
        ' multiplier that was saved.
        Dim all = CMPoints.GetAllCMPoints()
        Assert.Equal(3, CInt(all.Rows.Find(id2)("MultiplyMonthBirth")))
        Assert.NotNull(all.Rows.Find(id))

        ' Remove deletes one rule by ID and leaves the other in place.
        CMPoints.Remove(id2)
        Assert.False(CMPoints.Existe(id2))
        Assert.True(CMPoints.Existe(id))

        ' RemoveAll clears every rule.
        Assert.True(New CMPoints With {.ID = id2, .ListNo = 2, .IsNew = True}.Save())
        CMPoints.RemoveAll()
        Assert.False(CMPoints.Existe(id))
        Assert.False(CMPoints.Existe(id2))
        ' Zero rows afterwards means RemoveAll is not limited to the ids made in this test; it
        ' empties every rule in the shared database.
        Assert.Equal(0, CMPoints.GetAllCMPoints().Rows.Count)
    End Sub

    ''' <summary>
    ''' A vendor type goes through the same life as a customer type: insert, load, update, lookups,
    ''' duplicate checks, the used check and removal.
    ''' </summary>
    <Fact>
    Public Sub VendorType_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("VT"), name = NewCode("Supplier ")
        Dim before = CMVendorType.RowCount()
        Assert.True(New CMVendorType With {.TypeID = id, .TypeCode = code, .TypeName = name, .TypeNameEng = name & " EN",
                                           .Remark = "first", .IsNew = True}.Save())
        Assert.Equal(before + 1, CMVendorType.RowCount())
        Assert.True(CMVendorType.Existe(id))

        ' CreateBy is preset to "old". The type was saved without CreateBy, so Load gives an empty
        ' string, while the non-blank Remark "first" comes back.
        Dim t As New CMVendorType With {.CreateBy = "old"}
        t.Load(id)
        Assert.Equal(code, t.TypeCode)
        Assert.Equal("first", t.Remark)
        Assert.Equal("", t.CreateBy)

        t.Remark = "second"
        Assert.True(t.Save())
        Dim t2 As New CMVendorType
        t2.Load(id)
        ' The reload into t2 proves the updated remark was stored.
        Assert.Equal("second", t2.Remark)

        Assert.Equal(code, CStr(CMVendorType.GetAllCMVendorType().Rows.Find(id)("TypeCode")))
        Assert.Equal(name, CStr(CMVendorType.GetAllCMVendorTypeSearch().Rows.Find(id)("TypeName")))
        Assert.Equal(name, CMVendorType.GetTypeNameByTypeID(id))
        Assert.Equal(id, CMVendorType.ExisteByTypeCodeOnly(code))
        Assert.Equal("", CMVendorType.ExisteByTypeCodeOnly(NewCode("none")))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMVendorType.ExisteByTypeCode(id, code))
        Assert.True(CMVendorType.ExisteByTypeCode(other, code))
        Assert.False(CMVendorType.ExisteByTypeName(id, name))
        Assert.True(CMVendorType.ExisteByTypeName(other, name))
        Assert.False(CMVendorType.ExisteByTypeNameEng(id, name & " EN"))
        Assert.True(CMVendorType.ExisteByTypeNameEng(other, name & " EN"))

        ' A vendor of this type makes it used.
        Assert.False(CMVendorType.UsedTypeID(id))
        Dim vendorID = DatabaseFixture.NewKey()
        ' A vendor carrying only its key, a code and the type makes the type used until
        ' CMVendor.Remove deletes it.
        Assert.True(New CMVendor With {.VendorID = vendorID, .VendorCode = NewCode("V"), .TypeID = id, .IsNew = True}.Save())
        Assert.True(CMVendorType.UsedTypeID(id))
        CMVendor.Remove(vendorID)
        Assert.False(CMVendorType.UsedTypeID(id))

        CMVendorType.Remove(id)
        Assert.False(CMVendorType.Existe(id))
    End Sub

    ''' <summary>
    ''' A vendor's record life, including a blank branch number, tax ID and card ID checks, a
    ''' default contact and a purchase order that refers to it.
    ''' </summary>
    <Fact>
    Public Sub Vendor_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("VE"), name = NewCode("Vendor ")
        Dim typeID = DatabaseFixture.NewKey(), typeName = NewCode("Maker ")
        Assert.True(New CMVendorType With {.TypeID = typeID, .TypeCode = NewCode("VT"), .TypeName = typeName, .IsNew = True}.Save())
        Dim taxID = NewCode("TAX"), cardID = NewCode("ID")
        Dim before = CMVendor.RowCount()
        ' BranchNo "  " is blank: saved as NULL, which the tax-ID check reads as "".
        Assert.True(New CMVendor With {.VendorID = id, .VendorCode = code, .VendorType = "2", .VendorName = name, .VendorNameEng = name & " Co",
            .VendorAddr1 = "5 Mill Lane", .VendorTel = "023334444", .VendorTaxID = taxID, .VendorCardID = cardID, .TypeID = typeID,
            .CreditAmt = 9999.99D, .CreditDay = 45, .BranchNo = "  ", .CreateDate = Stamp, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMVendor.RowCount())
        Assert.True(CMVendor.Existe(id))

        ' BranchNo and Remark are preset to "old", and both load as empty strings: the blank
        ' branch was saved as NULL, and no remark was set.
        Dim v As New CMVendor With {.BranchNo = "old", .Remark = "old"}
        v.Load(id)
        Assert.Equal(code, v.VendorCode)
        Assert.Equal("2", v.VendorType)
        Assert.Equal(9999.99D, v.CreditAmt)
        Assert.Equal(45, v.CreditDay)
        ' CreateDate set at insert comes back equal to Stamp.
        Assert.Equal(Stamp, v.CreateDate)
        Assert.Equal("", v.BranchNo)
        Assert.Equal("", v.Remark)

        v.VendorFax = "025556666"
        Assert.True(v.Save())
        Dim v2 As New CMVendor
        v2.Load(id)
        Assert.Equal("025556666", v2.VendorFax)

        Assert.Equal(name, CStr(CMVendor.GetAllCMVendor().Rows.Find(id)("VendorName")))
        Dim row = CMVendor.GetAllCMVendorSearch().Rows.Find(id)
        Assert.Equal(code, CStr(row("VendorCode")))
        Assert.Equal(typeName, CStr(row("TypeName")))
        Assert.Equal(name, CMVendor.GetVendorNameByVendorID(id))
        Assert.Equal(id, CMVendor.ExisteByVendorCodeOnly(code))
        Assert.Equal("", CMVendor.ExisteByVendorCodeOnly(NewCode("none")))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMVendor.ExisteByVendorCode(id, code))
        Assert.True(CMVendor.ExisteByVendorCode(other, code))
        Assert.False(CMVendor.ExisteByVendorName(id, name))
        ' A trailing space on the name still matches the saved name when another id is checked.
        Assert.True(CMVendor.ExisteByVendorName(other, name & " "))
        Assert.False(CMVendor.ExisteByVendorNameEng(id, name & " Co"))
        Assert.True(CMVendor.ExisteByVendorNameEng(other, name & " Co"))
        ' Tax ID with its branch (the stored NULL branch matches ""), and card ID, through the text queries.
        Assert.False(CMVendor.ExisteByVendorTaxID(id, taxID, ""))
        ' Because the stored branch is blank, passing an empty string matches for another id,
        ' while branch "00001" on the next line does not.
        Assert.True(CMVendor.ExisteByVendorTaxID(other, taxID, ""))
        Assert.False(CMVendor.ExisteByVendorTaxID(other, taxID, "00001"))
        ' The card ID check follows the same pattern: not for the record itself, yes for another
        ' id with the same card ID, and no for a new value.
        Assert.False(CMVendor.ExisteByVendorCardID(id, cardID))
        Assert.True(CMVendor.ExisteByVendorCardID(other, cardID))
        Assert.False(CMVendor.ExisteByVendorCardID(other, NewCode("ID")))

        ' Default contact: none yet, then the one marked 'Y'.
        Assert.Equal("", CMVendor.GetDefaultContactID(id))
        Dim c1 = DatabaseFixture.NewKey(), c2 = DatabaseFixture.NewKey()
        ' Here the default contact is also first by ListNo, unlike the customer case where the
        ' default was listed second.
        Assert.True(New CMVendorContact With {.ContactID = c1, .VendorID = id, .ContactName = "Eve", .IsDefault = "Y", .ListNo = 1, .IsNew = True}.Save())
        Assert.True(New CMVendorContact With {.ContactID = c2, .VendorID = id, .ContactName = "Fay", .IsDefault = "N", .ListNo = 2, .IsNew = True}.Save())
        Assert.Equal(c1, CMVendor.GetDefaultContactID(id))

        ' Its own contacts do not make a vendor used; a purchase order naming it does.
        Assert.False(CMVendor.UsedVendorID(id))
        ' The purchase order carries only its key, a code and the vendor, which is enough for Save
        ' and for UsedVendorID to turn True.
        Dim docID = DatabaseFixture.NewKey()
        Assert.True(New POOrder With {.DocID = docID, .DocCode = NewCode("PO"), .VendorID = id, .IsNew = True}.Save())
        Assert.True(CMVendor.UsedVendorID(id))
        POOrder.Remove(docID)
        Assert.False(CMVendor.UsedVendorID(id))

        ' The vendor's contacts are removed first, then the vendor, then its type, and the
        ' default-contact lookup then finds nothing.
        CMVendorContact.RemoveByVendorID(id)
        CMVendor.Remove(id)
        CMVendorType.Remove(typeID)
        Assert.False(CMVendor.Existe(id))
        Assert.Equal("", CMVendor.GetDefaultContactID(id))
    End Sub

    ''' <summary>
    ''' Vendor contacts: one under the saved vendor and one under a vendor key that has no vendor
    ''' row.
    ''' </summary>
    <Fact>
    Public Sub VendorContact_RecordLife()
        Dim vendorID = DatabaseFixture.NewKey(), otherVendor = DatabaseFixture.NewKey(), vendorCode = NewCode("VE")
        Assert.True(New CMVendor With {.VendorID = vendorID, .VendorCode = vendorCode, .VendorName = "Contact owner", .IsNew = True}.Save())
        Dim id = DatabaseFixture.NewKey(), keep = DatabaseFixture.NewKey()
        Dim before = CMVendorContact.RowCount()
        Assert.True(New CMVendorContact With {.ContactID = id, .VendorID = vendorID, .ContactName = "Gus", .ContactTel = "0861111111",
            .ContactEmail = "gus@example.com", .PositionName = "Sales", .IsDefault = "Y", .ListNo = 5, .IsNew = True}.Save())
        Assert.True(New CMVendorContact With {.ContactID = keep, .VendorID = otherVendor, .ContactName = "Hal", .ListNo = 1, .IsNew = True}.Save())
        Assert.Equal(before + 2, CMVendorContact.RowCount())
        Assert.True(CMVendorContact.Existe(id))

        ' The remark is preset to "old" and must be cleared by Load.
        Dim c As New CMVendorContact With {.ContactRemark = "old"}
        c.Load(id)
        Assert.Equal(vendorID, c.VendorID)
        Assert.Equal("Gus", c.ContactName)
        Assert.Equal(CShort(5), c.ListNo)
        Assert.Equal("", c.ContactRemark)

        c.PositionName = "Manager"
        Assert.True(c.Save())
        Dim c2 As New CMVendorContact
        c2.Load(id)
        ' The reload proves the new position name was stored.
        Assert.Equal("Manager", c2.PositionName)

        Assert.Equal("Gus", CStr(CMVendorContact.GetAllCMVendorContact().Rows.Find(id)("ContactName")))
        Dim row = CMVendorContact.GetAllCMVendorContactSearch().Rows.Find(id)
        Assert.Equal("Gus", CStr(row("ContactName")))
        ' The search table joins the owning vendor, so the contact's row also carries the
        ' VendorCode.
        Assert.Equal(vendorCode, CStr(row("VendorCode")))

        ' A purchase order naming the contact makes it used.
        Assert.False(CMVendorContact.UsedContactID(id))
        Dim docID = DatabaseFixture.NewKey()
        ' The order names both the vendor and the contact. UsedContactID is True while the order
        ' exists and False once POOrder.Remove has deleted it.
        Assert.True(New POOrder With {.DocID = docID, .DocCode = NewCode("PO"), .VendorID = vendorID, .ContactID = id, .IsNew = True}.Save())
        Assert.True(CMVendorContact.UsedContactID(id))
        POOrder.Remove(docID)
        Assert.False(CMVendorContact.UsedContactID(id))

        ' RemoveByVendorID removes that vendor's contacts only.
        CMVendorContact.RemoveByVendorID(vendorID)
        Assert.False(CMVendorContact.Existe(id))
        Assert.True(CMVendorContact.Existe(keep))
        ' The contact under the other vendor key survived RemoveByVendorID, so it is removed by
        ' its own key and checked gone.
        CMVendorContact.Remove(keep)
        Assert.False(CMVendorContact.Existe(keep))
        CMVendor.Remove(vendorID)
    End Sub

    ''' <summary>
    ''' Transport entries: insert, load, update, lookups, duplicate checks, the used check and
    ''' removal.
    ''' </summary>
    <Fact>
    Public Sub Transport_RecordLife()
        Dim id = DatabaseFixture.NewKey(), code = NewCode("TR"), name = NewCode("Truck ")
        Dim before = CMTransport.RowCount()
        ' CreateBy and CreateDate are set at insert and read back after Load below.
        Assert.True(New CMTransport With {.TransportID = id, .TransportCode = code, .TransportName = name, .TransportNameEng = name & " EN",
                                          .CreateBy = "tester", .CreateDate = Stamp, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMTransport.RowCount())
        Assert.True(CMTransport.Existe(id))

        Dim t As New CMTransport With {.Remark = "old"}
        ' Load replaces the preset remark "old" with an empty string, since none was saved.
        t.Load(id)
        Assert.Equal(code, t.TransportCode)
        Assert.Equal("tester", t.CreateBy)
        Assert.Equal(Stamp, t.CreateDate)
        Assert.Equal("", t.Remark)

        t.Remark = "by road"
        Assert.True(t.Save())
        Dim t2 As New CMTransport
        t2.Load(id)
        Assert.Equal("by road", t2.Remark)

        Assert.Equal(code, CStr(CMTransport.GetAllCMTransport().Rows.Find(id)("TransportCode")))
        Assert.Equal(name, CStr(CMTransport.GetAllCMTransportSearch().Rows.Find(id)("TransportName")))
        Assert.Equal(name, CMTransport.GetTransportNameByTransportID(id))
        Assert.Equal(id, CMTransport.ExisteByTransportCodeOnly(code))
        Assert.Equal("", CMTransport.ExisteByTransportCodeOnly(NewCode("none")))

        Dim other = DatabaseFixture.NewKey()
        Assert.False(CMTransport.ExisteByTransportCode(id, code))
        Assert.True(CMTransport.ExisteByTransportCode(other, code))
        Assert.False(CMTransport.ExisteByTransportName(id, name))
        Assert.True(CMTransport.ExisteByTransportName(other, name))
        Assert.False(CMTransport.ExisteByTransportNameEng(id, name & " EN"))
        Assert.True(CMTransport.ExisteByTransportNameEng(other, name & " EN"))

        ' A purchase order shipped by this transport makes it used.
        Assert.False(CMTransport.UsedTransportID(id))
        Dim docID = DatabaseFixture.NewKey()
        ' The purchase order carries only its key, a code and the TransportID; no vendor is needed
        ' for Save to succeed.
        Assert.True(New POOrder With {.DocID = docID, .DocCode = NewCode("PO"), .TransportID = id, .IsNew = True}.Save())
        Assert.True(CMTransport.UsedTransportID(id))
        POOrder.Remove(docID)
        Assert.False(CMTransport.UsedTransportID(id))

        ' After removal, Existe turns False and the name lookup returns an empty string.
        CMTransport.Remove(id)
        Assert.False(CMTransport.Existe(id))
        Assert.Equal("", CMTransport.GetTransportNameByTransportID(id))
    End Sub

End Class
