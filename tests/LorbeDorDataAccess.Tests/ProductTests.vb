''' <summary>
''' Product master data: products, their barcodes, descriptions and units, and the look-up records
''' (brand, category, color, group, model, size) that products point to. Every test uses fresh ids
''' and codes.
''' </summary>
Friend Module ProductTestData

    ''' <summary>
    ''' No class of the library writes CMProductMultiUnit (the back office keeps it); the tests add
    ''' their rows with a parameterised INSERT.
    ''' </summary>
    Public Sub AddMultiUnit(productID As String, unitID As String, unitRate As Decimal, forBuy As String)
        ' The four placeholders bind by position, so the argument order must match the column
        ' list.
        DatabaseFixture.Execute("INSERT INTO CMProductMultiUnit (ProductID, UnitID, UnitRate, ForBuy) VALUES (@p0, @p1, @p2, @p3)",
                                productID, unitID, unitRate, forBuy)
    End Sub

    ''' <summary>
    ''' Saves a unit with code "U" plus a new key, name "name key" and ratio 1, and returns its id.
    ''' That name format is why the product tests expect "Piece " &amp; unitID as the default unit
    ''' name.
    ''' </summary>
    Public Function NewUnit(name As String) As String
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New CMProductUnit With {.UnitID = id, .UnitCode = "U" & id, .UnitName = name & " " & id, .UnitRatio = 1D, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>
    ''' Each optional id defaults to "", which saves the product with no link of that kind. Tests
    ''' pass one id to make a product that refers to a single look-up record, which turns that
    ''' record's Used check true.
    ''' </summary>
    Public Function NewProduct(Optional unitID As String = "", Optional categoryID As String = "", Optional brandID As String = "",
                               Optional groupID As String = "", Optional modelID As String = "", Optional sizeID As String = "",
                               Optional colorID As String = "") As String
        ' Code and name are built from the new key, so each product gets a code and a name of its
        ' own.
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New CMProduct With {.ProductID = id, .ProductCode = "P" & id, .ProductName = "Product " & id,
            .UnitID = unitID, .CategoryID = categoryID, .BrandID = brandID, .GroupID = groupID, .ModelID = modelID,
            .SizeID = sizeID, .ColorID = colorID, .IsNew = True}.Save())
        Return id
    End Function

End Module

Public Class CMProductTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' xUnit supplies the shared fixture. The tests use its Shared members, so nothing is kept
    ''' here.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub ProductLife_SaveLoadUpdateListLookUpsPricesRemove()
        Dim unitID = NewUnit("Piece")
        Dim id = DatabaseFixture.NewKey()
        Dim code = "P" & id
        ' The count is read before the insert, to check that exactly one row is added.
        Dim before = CMProduct.RowCount()

        ' ProductBarCode, PriceSale, PriceLevel2 and PriceLevel9 are set here to be read back
        ' later through the look-up methods rather than through Load.
        Dim p As New CMProduct With {.ProductID = id, .ProductCode = code, .ProductName = "Soap " & id,
            .ProductNameEng = "Soap Eng " & id, .ProductNameBill = "Soap bill", .ProductNamePOS = "Soap POS",
            .ProductBarCode = "B" & id, .UnitID = unitID, .StdCost = 7.5D, .PriceSale = 10.5D, .PriceLevel1 = 9.25D,
            .PriceLevel2 = 8D, .PriceLevel9 = 1.125D, .MinQty = 2D, .IsCalStock = "Y", .IsSell = "Y", .WarrantyPeriod = 12,
            .WarrantyUnit = "M", .Remark = "first", .CreateBy = "tester", .CreateDate = New Date(2026, 1, 2, 3, 4, 5), .IsNew = True}
        Assert.True(p.Save())
        Assert.Equal(before + 1, CMProduct.RowCount())

        Dim loaded As New CMProduct
        loaded.Load(id)
        Assert.Equal(id, loaded.ProductID)
        Assert.Equal(code, loaded.ProductCode)
        Assert.Equal("Soap Eng " & id, loaded.ProductNameEng)
        Assert.Equal("Soap POS", loaded.ProductNamePOS)
        Assert.Equal(unitID, loaded.UnitID)
        Assert.Equal(7.5D, loaded.StdCost)
        Assert.Equal(9.25D, loaded.PriceLevel1)
        Assert.Equal(2D, loaded.MinQty)
        Assert.Equal("Y", loaded.IsCalStock)
        ' IsSerialNo is not set, yet it loads as "N".
        Assert.Equal("N", loaded.IsSerialNo)
        Assert.Equal(12, loaded.WarrantyPeriod)
        Assert.Equal(New Date(2026, 1, 2, 3, 4, 5), loaded.CreateDate)

        loaded.ProductName = "Soap renamed " & id
        loaded.ModifyDate = New Date(2026, 2, 3)
        ' Saving the loaded instance updates the same row, as the reload and the name look-up
        ' below show.
        Assert.True(loaded.Save())
        Dim again As New CMProduct
        again.Load(id)
        Assert.Equal("Soap renamed " & id, again.ProductName)
        Assert.Equal(New Date(2026, 2, 3), again.ModifyDate)
        ' GetProductNameByProductID reads the stored name, so it already reflects the rename.
        Assert.Equal("Soap renamed " & id, CMProduct.GetProductNameByProductID(id))

        Dim all = CMProduct.GetAllCMProduct()
        ' Both tables must be keyed by ProductID for Rows.Find to work.
        Assert.Equal(code, CStr(all.Rows.Find(id)("ProductCode")))
        Dim search = CMProduct.GetAllCMProductSearch()
        Assert.Equal(code, CStr(search.Rows.Find(id)("ProductCode")))

        Assert.True(CMProduct.Existe(id))
        ' A fresh key stands for another product. The code is taken by this product, so the check
        ' is True. With the product's own id it is left out, and the check is False.
        Assert.True(CMProduct.ExisteByProductCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProduct.ExisteByProductCode(id, code))
        Assert.Equal(id, CMProduct.ExisteByProductCodeOnly(code))
        ' Two leading spaces and a trailing space still match, so the name is compared after
        ' trimming.
        Assert.True(CMProduct.ExisteByProductName(DatabaseFixture.NewKey(), "  Soap renamed " & id & " "))
        Assert.False(CMProduct.ExisteByProductName(id, "Soap renamed " & id))
        Assert.True(CMProduct.ExisteByProductNameEng(DatabaseFixture.NewKey(), "Soap Eng " & id))
        Assert.False(CMProduct.ExisteByProductNameEng(id, "Soap Eng " & id))

        ' Levels 1, 2 and 9 return PriceLevel1, PriceLevel2 and PriceLevel9. Level 0 returns
        ' PriceSale, 10.5.
        Assert.Equal(9.25D, CMProduct.GetProductPrice(id, 1))
        Assert.Equal(8D, CMProduct.GetProductPrice(id, 2))
        Assert.Equal(1.125D, CMProduct.GetProductPrice(id, 9))
        Assert.Equal(10.5D, CMProduct.GetProductPrice(id, 0))

        ' DefaultUnitID looks the product up by its code, not its id. GetDefaultUnitName takes the
        ' id and returns the unit name in the form NewUnit gave it.
        Assert.Equal(unitID, CMProduct.DefaultUnitID(code))
        Assert.Equal("Piece " & unitID, CMProduct.GetDefaultUnitName(id))
        ' IsCalStock "Y" makes the product stock-controlled.
        Assert.True(CMProduct.IsStockControl(id))
        ' Nothing refers to the new product yet.
        Assert.False(CMProduct.UsedProductID(id))

        CMProduct.Remove(id)
        Assert.False(CMProduct.Existe(id))
    End Sub

    <Fact>
    Public Sub ProductLookUps_MatchNothing()
        ' A new key that no record holds. Each look-up on it is expected to return "", 0 or False
        ' instead of throwing.
        Dim nobody = DatabaseFixture.NewKey()
        Assert.Equal("", CMProduct.ExisteByProductCodeOnly("no such code " & nobody))
        Assert.Equal("", CMProduct.ExisteByProductBarCodeOnly("no such barcode " & nobody))
        Assert.Equal("", CMProduct.GetProductNameByProductID(nobody))
        Assert.Equal(0D, CMProduct.GetProductPrice(nobody, 1))
        Assert.Equal("", CMProduct.DefaultUnitID("no such code " & nobody))
        Assert.Equal("", CMProduct.GetDefaultUnitName(nobody))
        Assert.False(CMProduct.IsStockControl(nobody))
        ' A product saved with every link blank has no default unit name and no purchase unit, and
        ' any unit has a rate of 0 for it.
        Dim noUnit = NewProduct()
        Assert.Equal("", CMProduct.GetDefaultUnitName(noUnit))
        Assert.Equal("", CMProduct.GetPurUnitID(noUnit))
        Assert.Equal(0D, CMProduct.GetUnitRate(noUnit, nobody))
    End Sub

    <Fact>
    Public Sub BlankFieldsAndImage_RoundTrip()
        Dim id = DatabaseFixture.NewKey()
        ' The array includes 0 and 255, to check that every byte value survives.
        Dim image As Byte() = {1, 2, 3, 0, 255, 128}
        ' A ProductNameEng of three spaces and an IsSell of one space are saved, and every other
        ' field stays unset.
        Assert.True(New CMProduct With {.ProductID = id, .ProductCode = "P" & id, .ProductName = "Blank " & id,
            .ProductNameEng = "   ", .IsSell = " ", .ProductImage = image, .IsNew = True}.Save())
        Dim p As New CMProduct
        p.Load(id)
        Assert.Equal("", p.ProductNameEng)
        Assert.Equal("", p.Remark)
        ' A blank IsSell loads as "", whereas IsCalVat, never set, loads as "N".
        Assert.Equal("", p.IsSell)
        Assert.Equal("N", p.IsCalVat)
        Assert.Equal(0D, p.PriceSale)
        Assert.Equal(0, p.WarrantyPeriod)
        ' An unset CreateDate loads as this fixed default date, not as Date.MinValue.
        Assert.Equal(New Date(1900, 1, 1), p.CreateDate)
        Assert.Equal(image, p.ProductImage)
        ' PriceLevel3 was never set, so the price for level 3 is 0.
        Assert.Equal(0D, CMProduct.GetProductPrice(id, 3))

        ' An emptied image, saved and loaded again, comes back empty. The name is checked again to
        ' show that the update kept the other fields.
        p.ProductImage = New Byte() {}
        Assert.True(p.Save())
        Dim again As New CMProduct
        again.Load(id)
        Assert.Equal("Blank " & id, again.ProductName)
        Assert.Empty(again.ProductImage)
    End Sub

    <Fact>
    Public Sub Barcodes_FindTheProductByAnyOfItsBarcodes()
        Dim id = DatabaseFixture.NewKey()
        Dim mainCode = "M" & id
        Dim extraCode = "X" & id
        ' The main barcode lives on the product row. The extra barcode is a CMProductBarcode row
        ' for the same product.
        Assert.True(New CMProduct With {.ProductID = id, .ProductCode = "P" & id, .ProductBarCode = mainCode, .IsNew = True}.Save())
        Assert.True(New CMProductBarcode With {.BCID = DatabaseFixture.NewKey(), .ProductID = id, .BarCode = extraCode, .IsNew = True}.Save())

        ' ExisteByProductBarCodeOnly finds the product id from either barcode, so it searches both
        ' places.
        Assert.Equal(id, CMProduct.ExisteByProductBarCodeOnly(mainCode))
        Assert.Equal(id, CMProduct.ExisteByProductBarCodeOnly(extraCode))
        Dim other = DatabaseFixture.NewKey()
        ' Both barcodes count as taken when checked for another id, and neither counts when
        ' checked for the product itself. A barcode held nowhere gives False.
        Assert.True(CMProduct.ExisteByProductBarCode(other, mainCode))
        Assert.True(CMProduct.ExisteByProductBarCode(other, extraCode))
        Assert.False(CMProduct.ExisteByProductBarCode(id, mainCode))
        Assert.False(CMProduct.ExisteByProductBarCode(id, extraCode))
        Assert.False(CMProduct.ExisteByProductBarCode(other, "none " & id))
    End Sub

    <Fact>
    Public Sub MultiUnits_NoteUnitPurchaseUnitRateAndValidity()
        ' Three units: piece is the product's base unit, and box and pack become its multi-units
        ' with rates 12 and 6.
        Dim piece = NewUnit("Piece")
        Dim box = NewUnit("Box")
        Dim pack = NewUnit("Pack")
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New CMProduct With {.ProductID = id, .ProductCode = "P" & id, .UnitID = piece, .IsCalStock = "N", .IsNew = True}.Save())
        ' Box is marked for buying ("Y"); pack is not.
        AddMultiUnit(id, box, 12D, "Y")
        AddMultiUnit(id, pack, 6D, "N")

        Dim boxName = CMProductUnit.GetUnitNameByUnitID(box)
        Dim packName = CMProductUnit.GetUnitNameByUnitID(pack)
        ' GetNoteUnit splits a base quantity, larger units first. 25 = 2 × 12 boxes, and the
        ' remainder of 1 is shown with the base name passed in, "pcs". The n0 format gives group
        ' separators and no decimals in the current culture.
        Assert.Equal($"{2D:n0} {boxName} {1D:n0} pcs", CMProduct.GetNoteUnit(id, 25D, "pcs"))
        ' 24 = 2 × 12 leaves no remainder, so the remainder part is left out.
        Assert.Equal($"{2D:n0} {boxName}", CMProduct.GetNoteUnit(id, 24D, "pcs"))
        ' 7 is less than one box, so 1 pack of 6 is taken and 1 pcs remains.
        Assert.Equal($"{1D:n0} {packName} {1D:n0} pcs", CMProduct.GetNoteUnit(id, 7D, "pcs"))
        ' 5 fits neither unit, so only the base quantity is written.
        Assert.Equal($"{5D:n0} pcs", CMProduct.GetNoteUnit(id, 5D, "pcs"))

        ' The purchase unit is the multi-unit marked ForBuy "Y".
        Assert.Equal(box, CMProduct.GetPurUnitID(id))
        Assert.Equal(12D, CMProduct.GetUnitRate(id, box))
        Assert.Equal(6D, CMProduct.GetUnitRate(id, pack))
        ' The base unit piece has no multi-unit row, so its rate is 0. IsValidUnitCode accepts box
        ' but not piece.
        Assert.Equal(0D, CMProduct.GetUnitRate(id, piece))
        Assert.True(CMProduct.IsValidUnitCode(id, box))
        Assert.False(CMProduct.IsValidUnitCode(id, piece))
        Assert.False(CMProduct.IsStockControl(id))

        ' DataTable.Select filters the search table to this product and sorts by UnitRate in
        ' ascending order, so pack (6) comes before box (12). The rows also carry UnitName from
        ' the unit record.
        Dim rows = CMProductUnit.GetAllCMProductMultiUnitSearch().Select("ProductID = '" & id & "'", "UnitRate")
        Assert.Equal(2, rows.Length)
        Assert.Equal(pack, CStr(rows(0)("UnitID")))
        Assert.Equal(6D, CDec(rows(0)("UnitRate")))
        Assert.Equal(boxName, CStr(rows(1)("UnitName")))
        Assert.Equal(12D, CDec(rows(1)("UnitRate")))
        ' A multi-unit row on its own marks the box unit as used.
        Assert.True(CMProductUnit.UsedUnitID(box))
    End Sub

    <Fact>
    Public Sub UsedProduct_CountsTheLinesThatReferToIt()
        Dim id = NewProduct()
        Assert.False(CMProduct.UsedProductID(id))
        ' A touch-panel button that points to the product marks it as used. The button's category
        ' is a random key with no record behind it.
        Assert.True(New POSTouchPanelDT With {.DTID = DatabaseFixture.NewKey(), .CategoryID = DatabaseFixture.NewKey(), .ProductID = id, .ListNo = 1, .IsNew = True}.Save())
        Assert.True(CMProduct.UsedProductID(id))

        ' A product that stands only on a sales line.
        Dim sold = NewProduct()
        ' A sales line written directly into SOSaleDT is also enough to mark a product as used.
        DatabaseFixture.Execute("INSERT INTO SOSaleDT (DTID, DocID, ProductID) VALUES (@p0, @p1, @p2)", DatabaseFixture.NewKey(), DatabaseFixture.NewKey(), sold)
        Assert.True(CMProduct.UsedProductID(sold))
    End Sub

End Class

Public Class CMProductBarcodeTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub BarcodeLife_SaveLoadUpdateListRemoveByProduct()
        Dim productID = NewProduct()
        ' NewUnit gives this unit a ratio of 1, while the barcode below carries its own UnitRatio
        ' of 12.
        Dim unitID = NewUnit("Dozen")
        Dim id = DatabaseFixture.NewKey()
        Dim before = CMProductBarcode.RowCount()
        ' InputPrice and PriceLevel2 stay unset and load as "" and 0.
        Assert.True(New CMProductBarcode With {.BCID = id, .ProductID = productID, .BarCode = "BC" & id, .UnitID = unitID,
            .UnitRatio = 12D, .Buy = "Y", .Sell = "Y", .Discount = "N", .BeginRange = 1D, .EndRange = 99D,
            .PriceLevel1 = 100.25D, .PriceLevel10 = 50D, .ListNo = 1, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductBarcode.RowCount())

        Dim b As New CMProductBarcode
        b.Load(id)
        Assert.Equal(productID, b.ProductID)
        Assert.Equal("BC" & id, b.BarCode)
        Assert.Equal(12D, b.UnitRatio)
        Assert.Equal("Y", b.Sell)
        Assert.Equal("", b.InputPrice)
        Assert.Equal(100.25D, b.PriceLevel1)
        Assert.Equal(50D, b.PriceLevel10)
        Assert.Equal(0D, b.PriceLevel2)
        Assert.Equal(1, b.ListNo)

        b.BarCode = "BC2" & id
        ' Save on the loaded instance changes the barcode of the same BCID.
        Assert.True(b.Save())
        Dim again As New CMProductBarcode
        again.Load(id)
        Assert.Equal("BC2" & id, again.BarCode)

        Assert.True(CMProductBarcode.Existe(id))
        Assert.Equal("BC2" & id, CStr(CMProductBarcode.GetAllCMProductBarcode().Rows.Find(id)("BarCode")))
        Assert.Equal(productID, CStr(CMProductBarcode.GetAllCMProductBarcodeSearch().Rows.Find(id)("ProductID")))

        Dim second = DatabaseFixture.NewKey()
        ' second belongs to the same product and lone to another, so RemoveByProductID must delete
        ' the first two and keep lone.
        Assert.True(New CMProductBarcode With {.BCID = second, .ProductID = productID, .BarCode = "BC3" & id, .ListNo = 2, .IsNew = True}.Save())
        Dim lone = DatabaseFixture.NewKey()
        Assert.True(New CMProductBarcode With {.BCID = lone, .ProductID = NewProduct(), .BarCode = "BC4" & id, .ListNo = 1, .IsNew = True}.Save())
        CMProductBarcode.RemoveByProductID(productID)
        Assert.False(CMProductBarcode.Existe(id))
        Assert.False(CMProductBarcode.Existe(second))
        Assert.True(CMProductBarcode.Existe(lone))
        CMProductBarcode.Remove(lone)
        Assert.False(CMProductBarcode.Existe(lone))
    End Sub

End Class

Public Class CMProductDescriptionTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub DescriptionLife_SaveLoadUpdateListRemoveByProduct()
        Dim productID = NewProduct()
        Dim id = DatabaseFixture.NewKey()
        ' A description line belongs to its product through ProductID. Several lines of one
        ' product differ by DTID and ListNo.
        Assert.True(New CMProductDescription With {.DTID = id, .ProductID = productID, .Remark = "Line one", .ListNo = 1, .IsNew = True}.Save())
        Dim d As New CMProductDescription
        d.Load(id)
        Assert.Equal(productID, d.ProductID)
        Assert.Equal("Line one", d.Remark)
        Assert.Equal(1, d.ListNo)

        d.Remark = "Line one, changed"
        Assert.True(d.Save())
        Dim again As New CMProductDescription
        again.Load(id)
        Assert.Equal("Line one, changed", again.Remark)
        Assert.True(CMProductDescription.Existe(id))
        Assert.Equal("Line one, changed", CStr(CMProductDescription.GetAllCMProductDescription().Rows.Find(id)("Remark")))

        Dim second = DatabaseFixture.NewKey()
        ' A remark of one space loads as "".
        Assert.True(New CMProductDescription With {.DTID = second, .ProductID = productID, .Remark = " ", .ListNo = 2, .IsNew = True}.Save())
        Dim blank As New CMProductDescription
        blank.Load(second)
        Assert.Equal("", blank.Remark)
        Dim other = DatabaseFixture.NewKey()
        Assert.True(New CMProductDescription With {.DTID = other, .ProductID = NewProduct(), .Remark = "Other", .ListNo = 1, .IsNew = True}.Save())

        ' Deletes both lines of productID and keeps the line of the other product.
        CMProductDescription.RemoveByProductID(productID)
        Assert.False(CMProductDescription.Existe(id))
        Assert.False(CMProductDescription.Existe(second))
        Assert.True(CMProductDescription.Existe(other))
        CMProductDescription.Remove(other)
        Assert.False(CMProductDescription.Existe(other))
    End Sub

End Class

Public Class CMProductUnitTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub UnitLife_SaveLoadUpdateListLookUpsUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "U" & id
        Dim before = CMProductUnit.RowCount()
        ' ModifyDate and Remark stay unset and load as the default date and "".
        Assert.True(New CMProductUnit With {.UnitID = id, .UnitCode = code, .UnitName = "Crate " & id, .UnitNameEng = "Crate Eng " & id,
            .UnitRatio = 24D, .CreateBy = "tester", .CreateDate = New Date(2026, 3, 4), .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductUnit.RowCount())

        Dim u As New CMProductUnit
        u.Load(id)
        Assert.Equal(code, u.UnitCode)
        Assert.Equal("Crate Eng " & id, u.UnitNameEng)
        Assert.Equal(24D, u.UnitRatio)
        Assert.Equal("", u.Remark)
        Assert.Equal(New Date(2026, 3, 4), u.CreateDate)
        Assert.Equal(New Date(1900, 1, 1), u.ModifyDate)

        u.UnitName = "Crate renamed " & id
        Assert.True(u.Save())
        ' GetUnitNameByUnitID reads the stored name and so shows the rename. A key with no unit
        ' behind it gives "".
        Assert.Equal("Crate renamed " & id, CMProductUnit.GetUnitNameByUnitID(id))
        Assert.Equal(code, CStr(CMProductUnit.GetAllCMProductUnit().Rows.Find(id)("UnitCode")))
        Assert.Equal(code, CStr(CMProductUnit.GetAllCMProductUnitSearch().Rows.Find(id)("UnitCode")))

        Assert.True(CMProductUnit.Existe(id))
        Assert.True(CMProductUnit.ExisteByUnitCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductUnit.ExisteByUnitCode(id, code))
        Assert.Equal(id, CMProductUnit.ExisteByUnitCodeOnly(code))
        Assert.Equal("", CMProductUnit.ExisteByUnitCodeOnly("none " & id))
        Assert.Equal("", CMProductUnit.GetUnitNameByUnitID(DatabaseFixture.NewKey()))
        ' Spaces on both sides still match, so unit names are compared after trimming.
        Assert.True(CMProductUnit.ExisteByUnitName(DatabaseFixture.NewKey(), " Crate renamed " & id & " "))
        Assert.False(CMProductUnit.ExisteByUnitName(id, "Crate renamed " & id))
        Assert.True(CMProductUnit.ExisteByUnitNameEng(DatabaseFixture.NewKey(), "Crate Eng " & id))
        Assert.False(CMProductUnit.ExisteByUnitNameEng(id, "Crate Eng " & id))

        Assert.False(CMProductUnit.UsedUnitID(id))
        ' A product whose UnitID is this unit marks the unit as used. Removing the product clears
        ' that again.
        Dim productID = NewProduct(unitID:=id)
        Assert.True(CMProductUnit.UsedUnitID(id))
        CMProduct.Remove(productID)
        Assert.False(CMProductUnit.UsedUnitID(id))
        Dim saleLine = DatabaseFixture.NewKey()
        ' A sales line carrying this UnitID marks the unit as used, and deleting the line clears
        ' it.
        DatabaseFixture.Execute("INSERT INTO SOSaleDT (DTID, DocID, ProductID, UnitID) VALUES (@p0, @p1, @p2, @p3)", saleLine, DatabaseFixture.NewKey(), DatabaseFixture.NewKey(), id)
        Assert.True(CMProductUnit.UsedUnitID(id))
        DatabaseFixture.Execute("DELETE FROM SOSaleDT WHERE DTID = @p0", saleLine)
        Assert.False(CMProductUnit.UsedUnitID(id))
        ' A barcode row with this UnitID also marks the unit as used. The unit is then removed
        ' while the barcode still refers to it.
        Assert.True(New CMProductBarcode With {.BCID = DatabaseFixture.NewKey(), .ProductID = NewProduct(), .BarCode = "B" & id, .UnitID = id, .IsNew = True}.Save())
        Assert.True(CMProductUnit.UsedUnitID(id))

        CMProductUnit.Remove(id)
        Assert.False(CMProductUnit.Existe(id))
    End Sub

End Class

Public Class CMProductBrandTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub BrandLife_SaveLoadUpdateListLookUpsImageUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "BR" & id
        ' The array includes 0, to check that the brand image keeps every byte.
        Dim image As Byte() = {9, 8, 7, 0, 6}
        Dim before = CMProductBrand.RowCount()
        Assert.True(New CMProductBrand With {.BrandID = id, .BrandCode = code, .BrandName = "Acme " & id, .BrandNameEng = "Acme Eng " & id,
            .BrandImage = image, .IsShowScreen = "Y", .ListNo = 3, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductBrand.RowCount())

        Dim b As New CMProductBrand
        b.Load(id)
        Assert.Equal(code, b.BrandCode)
        Assert.Equal("Acme Eng " & id, b.BrandNameEng)
        Assert.Equal(image, b.BrandImage)
        Assert.Equal("Y", b.IsShowScreen)
        Assert.Equal(3, b.ListNo)
        Assert.Equal("", b.Remark)

        b.BrandName = "Acme renamed " & id
        ' An emptied image is saved and loads back as an empty array.
        b.BrandImage = New Byte() {}
        Assert.True(b.Save())
        Dim again As New CMProductBrand
        again.Load(id)
        Assert.Empty(again.BrandImage)
        Assert.Equal("Acme renamed " & id, CMProductBrand.GetBrandNameByBrandID(id))
        Assert.Equal(code, CStr(CMProductBrand.GetAllCMProductBrand().Rows.Find(id)("BrandCode")))
        Assert.Equal(code, CStr(CMProductBrand.GetAllCMProductBrandSearch().Rows.Find(id)("BrandCode")))

        Assert.True(CMProductBrand.Existe(id))
        Assert.True(CMProductBrand.ExisteByBrandCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductBrand.ExisteByBrandCode(id, code))
        Assert.Equal(id, CMProductBrand.ExisteByBrandCodeOnly(code))
        Assert.Equal("", CMProductBrand.ExisteByBrandCodeOnly("none " & id))
        ' A leading space still matches, so brand names are compared after trimming.
        Assert.True(CMProductBrand.ExisteByBrandName(DatabaseFixture.NewKey(), " Acme renamed " & id))
        Assert.False(CMProductBrand.ExisteByBrandName(id, "Acme renamed " & id))
        Assert.True(CMProductBrand.ExisteByBrandNameEng(DatabaseFixture.NewKey(), "Acme Eng " & id))
        Assert.False(CMProductBrand.ExisteByBrandNameEng(id, "Acme Eng " & id))

        Assert.False(CMProductBrand.UsedBrandID(id))
        ' A product with this BrandID marks the brand as used. The product stays after the brand
        ' is removed.
        NewProduct(brandID:=id)
        Assert.True(CMProductBrand.UsedBrandID(id))

        CMProductBrand.Remove(id)
        Assert.False(CMProductBrand.Existe(id))
    End Sub

End Class

Public Class CMProductCategoryTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub CategoryLife_SaveLoadUpdateListLookUpsImageUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "CA" & id
        Dim image As Byte() = {1, 0, 1, 0}
        Dim before = CMProductCategory.RowCount()
        ' A ListNo of 0 is saved and must load back as 0.
        Assert.True(New CMProductCategory With {.CategoryID = id, .CategoryCode = code, .CategoryName = "Drinks " & id,
            .CategoryNameEng = "Drinks Eng " & id, .CategoryImage = image, .IsShowScreen = "Y", .ListNo = 0, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductCategory.RowCount())

        Dim c As New CMProductCategory
        c.Load(id)
        Assert.Equal(code, c.CategoryCode)
        Assert.Equal(image, c.CategoryImage)
        Assert.Equal(0, c.ListNo)
        ' ModifyBy was never set and loads as "".
        Assert.Equal("", c.ModifyBy)

        c.CategoryName = "Drinks renamed " & id
        c.ListNo = 5
        Assert.True(c.Save())
        Dim again As New CMProductCategory
        again.Load(id)
        Assert.Equal(5, again.ListNo)
        Assert.Equal("Drinks renamed " & id, CMProductCategory.GetCategoryNameByCategoryID(id))
        Assert.Equal(code, CStr(CMProductCategory.GetAllCMProductCategory().Rows.Find(id)("CategoryCode")))
        Assert.Equal(code, CStr(CMProductCategory.GetAllCMProductCategorySearch().Rows.Find(id)("CategoryCode")))

        Assert.True(CMProductCategory.Existe(id))
        Assert.True(CMProductCategory.ExisteByCategoryCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductCategory.ExisteByCategoryCode(id, code))
        Assert.Equal(id, CMProductCategory.ExisteByCategoryCodeOnly(code))
        Assert.Equal("", CMProductCategory.ExisteByCategoryCodeOnly("none " & id))
        Assert.True(CMProductCategory.ExisteByCategoryName(DatabaseFixture.NewKey(), "Drinks renamed " & id & " "))
        Assert.False(CMProductCategory.ExisteByCategoryName(id, "Drinks renamed " & id))
        Assert.True(CMProductCategory.ExisteByCategoryNameEng(DatabaseFixture.NewKey(), "Drinks Eng " & id))
        Assert.False(CMProductCategory.ExisteByCategoryNameEng(id, "Drinks Eng " & id))

        Assert.False(CMProductCategory.UsedCategoryID(id))
        ' A product in this category marks it as used, and removing the product clears that.
        Dim productID = NewProduct(categoryID:=id)
        Assert.True(CMProductCategory.UsedCategoryID(id))
        CMProduct.Remove(productID)
        Assert.False(CMProductCategory.UsedCategoryID(id))
        ' A POSTouchPanelDT button whose CategoryID is this id also marks the product category as
        ' used.
        Assert.True(New POSTouchPanelDT With {.DTID = DatabaseFixture.NewKey(), .CategoryID = id, .ProductID = DatabaseFixture.NewKey(), .ListNo = 1, .IsNew = True}.Save())
        Assert.True(CMProductCategory.UsedCategoryID(id))

        CMProductCategory.Remove(id)
        Assert.False(CMProductCategory.Existe(id))
    End Sub

End Class

Public Class CMProductColorTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub ColorLife_SaveLoadUpdateListLookUpsUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "CO" & id
        Dim before = CMProductColor.RowCount()
        Assert.True(New CMProductColor With {.ColorID = id, .ColorCode = code, .ColorName = "Red " & id, .ColorNameEng = "Red Eng " & id,
            .Remark = "warm", .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductColor.RowCount())

        Dim c As New CMProductColor
        c.Load(id)
        Assert.Equal(code, c.ColorCode)
        Assert.Equal("Red Eng " & id, c.ColorNameEng)
        Assert.Equal("warm", c.Remark)

        c.ColorName = "Crimson " & id
        ' Clearing the remark to "" and saving must store it as blank.
        c.Remark = ""
        Assert.True(c.Save())
        Dim again As New CMProductColor
        again.Load(id)
        Assert.Equal("", again.Remark)
        Assert.Equal("Crimson " & id, CMProductColor.GetColorNameByColorID(id))
        Assert.Equal(code, CStr(CMProductColor.GetAllCMProductColor().Rows.Find(id)("ColorCode")))
        Assert.Equal(code, CStr(CMProductColor.GetAllCMProductColorSearch().Rows.Find(id)("ColorCode")))

        Assert.True(CMProductColor.Existe(id))
        Assert.True(CMProductColor.ExisteByColorCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductColor.ExisteByColorCode(id, code))
        Assert.Equal(id, CMProductColor.ExisteByColorCodeOnly(code))
        Assert.Equal("", CMProductColor.ExisteByColorCodeOnly("none " & id))
        ' A leading space still matches, so colour names are compared after trimming.
        Assert.True(CMProductColor.ExisteByColorName(DatabaseFixture.NewKey(), " Crimson " & id))
        Assert.False(CMProductColor.ExisteByColorName(id, "Crimson " & id))
        Assert.True(CMProductColor.ExisteByColorNameEng(DatabaseFixture.NewKey(), "Red Eng " & id))
        Assert.False(CMProductColor.ExisteByColorNameEng(id, "Red Eng " & id))

        Assert.False(CMProductColor.UsedColorID(id))
        NewProduct(colorID:=id)
        Assert.True(CMProductColor.UsedColorID(id))

        CMProductColor.Remove(id)
        Assert.False(CMProductColor.Existe(id))
    End Sub

End Class

Public Class CMProductGroupTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub GroupLife_SaveLoadUpdateListLookUpsImageUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "GR" & id
        Dim image As Byte() = {4, 3, 2, 1}
        Dim before = CMProductGroup.RowCount()
        ' IsShowScreen "N" is saved. CreateBy stays unset and loads as "".
        Assert.True(New CMProductGroup With {.GroupID = id, .GroupCode = code, .GroupName = "Snacks " & id, .GroupNameEng = "Snacks Eng " & id,
            .GroupImage = image, .IsShowScreen = "N", .ListNo = 2, .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductGroup.RowCount())

        Dim g As New CMProductGroup
        g.Load(id)
        Assert.Equal(code, g.GroupCode)
        Assert.Equal(image, g.GroupImage)
        Assert.Equal(2, g.ListNo)
        Assert.Equal("", g.CreateBy)

        g.GroupName = "Snacks renamed " & id
        Assert.True(g.Save())
        ' GetGroupNameByGroupID returns the renamed group name once Save has run.
        Assert.Equal("Snacks renamed " & id, CMProductGroup.GetGroupNameByGroupID(id))
        Assert.Equal(code, CStr(CMProductGroup.GetAllCMProductGroup().Rows.Find(id)("GroupCode")))
        Assert.Equal(code, CStr(CMProductGroup.GetAllCMProductGroupSearch().Rows.Find(id)("GroupCode")))

        Assert.True(CMProductGroup.Existe(id))
        Assert.True(CMProductGroup.ExisteByGroupCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductGroup.ExisteByGroupCode(id, code))
        Assert.Equal(id, CMProductGroup.ExisteByGroupCodeOnly(code))
        Assert.Equal("", CMProductGroup.ExisteByGroupCodeOnly("none " & id))
        ' A leading space still matches, so group names are compared after trimming.
        Assert.True(CMProductGroup.ExisteByGroupName(DatabaseFixture.NewKey(), " Snacks renamed " & id))
        Assert.False(CMProductGroup.ExisteByGroupName(id, "Snacks renamed " & id))
        Assert.True(CMProductGroup.ExisteByGroupNameEng(DatabaseFixture.NewKey(), "Snacks Eng " & id))
        Assert.False(CMProductGroup.ExisteByGroupNameEng(id, "Snacks Eng " & id))

        Assert.False(CMProductGroup.UsedGroupID(id))
        NewProduct(groupID:=id)
        Assert.True(CMProductGroup.UsedGroupID(id))

        CMProductGroup.Remove(id)
        Assert.False(CMProductGroup.Existe(id))
    End Sub

End Class

Public Class CMProductModelTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub ModelLife_SaveLoadUpdateListLookUpsUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "MO" & id
        Dim before = CMProductModel.RowCount()
        ' Only ModifyBy and ModifyDate are set here. A ModifyDate with a time of day must
        ' round-trip, and the unset CreateDate loads as the default date.
        Assert.True(New CMProductModel With {.ModelID = id, .ModelCode = code, .ModelName = "Mk1 " & id, .ModelNameEng = "Mk1 Eng " & id,
            .ModifyBy = "tester", .ModifyDate = New Date(2026, 5, 6, 7, 8, 9), .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductModel.RowCount())

        Dim m As New CMProductModel
        m.Load(id)
        Assert.Equal(code, m.ModelCode)
        Assert.Equal("tester", m.ModifyBy)
        Assert.Equal(New Date(2026, 5, 6, 7, 8, 9), m.ModifyDate)
        Assert.Equal(New Date(1900, 1, 1), m.CreateDate)

        m.ModelName = "Mk2 " & id
        Assert.True(m.Save())
        Assert.Equal("Mk2 " & id, CMProductModel.GetModelNameByModelID(id))
        Assert.Equal(code, CStr(CMProductModel.GetAllCMProductModel().Rows.Find(id)("ModelCode")))
        Assert.Equal(code, CStr(CMProductModel.GetAllCMProductModelSearch().Rows.Find(id)("ModelCode")))

        Assert.True(CMProductModel.Existe(id))
        Assert.True(CMProductModel.ExisteByModelCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductModel.ExisteByModelCode(id, code))
        Assert.Equal(id, CMProductModel.ExisteByModelCodeOnly(code))
        Assert.Equal("", CMProductModel.ExisteByModelCodeOnly("none " & id))
        ' Two trailing spaces still match, so model names are compared after trimming.
        Assert.True(CMProductModel.ExisteByModelName(DatabaseFixture.NewKey(), "Mk2 " & id & "  "))
        Assert.False(CMProductModel.ExisteByModelName(id, "Mk2 " & id))
        Assert.True(CMProductModel.ExisteByModelNameEng(DatabaseFixture.NewKey(), "Mk1 Eng " & id))
        Assert.False(CMProductModel.ExisteByModelNameEng(id, "Mk1 Eng " & id))

        Assert.False(CMProductModel.UsedModelID(id))
        NewProduct(modelID:=id)
        Assert.True(CMProductModel.UsedModelID(id))

        CMProductModel.Remove(id)
        Assert.False(CMProductModel.Existe(id))
    End Sub

End Class

Public Class CMProductSizeTests
    Implements IClassFixture(Of DatabaseFixture)

    Public Sub New(fixture As DatabaseFixture)
    End Sub

    <Fact>
    Public Sub SizeLife_SaveLoadUpdateListLookUpsUsedRemove()
        Dim id = DatabaseFixture.NewKey()
        Dim code = "SI" & id
        Dim before = CMProductSize.RowCount()
        ' Only the code and the two names are set. Everything else keeps its default.
        Assert.True(New CMProductSize With {.SizeID = id, .SizeCode = code, .SizeName = "Large " & id, .SizeNameEng = "Large Eng " & id,
            .IsNew = True}.Save())
        Assert.Equal(before + 1, CMProductSize.RowCount())

        Dim s As New CMProductSize
        s.Load(id)
        Assert.Equal(code, s.SizeCode)
        Assert.Equal("Large Eng " & id, s.SizeNameEng)

        s.SizeName = "X-Large " & id
        Assert.True(s.Save())
        Assert.Equal("X-Large " & id, CMProductSize.GetSizeNameBySizeID(id))
        Assert.Equal(code, CStr(CMProductSize.GetAllCMProductSize().Rows.Find(id)("SizeCode")))
        Assert.Equal(code, CStr(CMProductSize.GetAllCMProductSizeSearch().Rows.Find(id)("SizeCode")))

        Assert.True(CMProductSize.Existe(id))
        Assert.True(CMProductSize.ExisteBySizeCode(DatabaseFixture.NewKey(), code))
        Assert.False(CMProductSize.ExisteBySizeCode(id, code))
        Assert.Equal(id, CMProductSize.ExisteBySizeCodeOnly(code))
        Assert.Equal("", CMProductSize.ExisteBySizeCodeOnly("none " & id))
        ' A leading space still matches, so size names are compared after trimming.
        Assert.True(CMProductSize.ExisteBySizeName(DatabaseFixture.NewKey(), " X-Large " & id))
        Assert.False(CMProductSize.ExisteBySizeName(id, "X-Large " & id))
        Assert.True(CMProductSize.ExisteBySizeNameEng(DatabaseFixture.NewKey(), "Large Eng " & id))
        Assert.False(CMProductSize.ExisteBySizeNameEng(id, "Large Eng " & id))

        Assert.False(CMProductSize.UsedSizeID(id))
        ' A product with this SizeID marks the size as used, and the size is then removed while
        ' the product remains.
        NewProduct(sizeID:=id)
        Assert.True(CMProductSize.UsedSizeID(id))

        CMProductSize.Remove(id)
        Assert.False(CMProductSize.Existe(id))
    End Sub

End Class
