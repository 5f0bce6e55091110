CREATE TABLE CMProduct (
    ProductID nvarchar(50) NOT NULL PRIMARY KEY,
    ProductCode nvarchar(50) NULL,
    ProductName nvarchar(200) NULL,
    ProductNameEng nvarchar(200) NULL,
    ProductNameBill nvarchar(200) NULL,
    ProductNamePOS nvarchar(200) NULL,
    ProductBarCode nvarchar(50) NULL,
    ProductImage image NULL,
    CategoryID nvarchar(50) NULL,
    GroupID nvarchar(50) NULL,
    BrandID nvarchar(50) NULL,
    ModelID nvarchar(50) NULL,
    SizeID nvarchar(50) NULL,
    ColorID nvarchar(50) NULL,
    UnitID nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    StdCost decimal(18,4) NULL,
    PriceSale decimal(18,4) NULL,
    PriceLevel1 decimal(18,4) NULL,
    PriceLevel2 decimal(18,4) NULL,
    PriceLevel3 decimal(18,4) NULL,
    PriceLevel4 decimal(18,4) NULL,
    PriceLevel5 decimal(18,4) NULL,
    PriceLevel6 decimal(18,4) NULL,
    PriceLevel7 decimal(18,4) NULL,
    PriceLevel8 decimal(18,4) NULL,
    PriceLevel9 decimal(18,4) NULL,
    MinQty decimal(18,4) NULL,
    MaxQty decimal(18,4) NULL,
    OrderQty decimal(18,4) NULL,
    IsShowScreen nvarchar(1) NULL,
    IsCalStock nvarchar(1) NULL,
    IsCalVat nvarchar(1) NULL,
    IsSell nvarchar(1) NULL,
    IsSerialNo nvarchar(1) NULL,
    IsCollectPoints nvarchar(1) NULL,
    IsInputPrice nvarchar(1) NULL,
    IsAllowDiscount nvarchar(1) NULL,
    IsProductSet nvarchar(1) NULL,
    WarrantyPeriod int NULL,
    WarrantyUnit nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProduct
    @ProductID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProduct WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMGetAllCMProduct
AS
BEGIN
    SELECT ProductID, ProductCode, ProductName, ProductNameEng, ProductNameBill, ProductNamePOS,
        ProductBarCode, ProductImage, CategoryID, GroupID, BrandID, ModelID,
        SizeID, ColorID, UnitID, VendorID, StdCost, PriceSale,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, MinQty, MaxQty, OrderQty,
        IsShowScreen, IsCalStock, IsCalVat, IsSell, IsSerialNo, IsCollectPoints,
        IsInputPrice, IsAllowDiscount, IsProductSet, WarrantyPeriod, WarrantyUnit, Remark,
        CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProduct
    ORDER BY ProductCode;
END
GO

CREATE PROCEDURE CMGetCMProduct
    @ProductID nvarchar(50)
AS
BEGIN
    SELECT ProductID, ProductCode, ProductName, ProductNameEng, ProductNameBill, ProductNamePOS,
        ProductBarCode, ProductImage, CategoryID, GroupID, BrandID, ModelID,
        SizeID, ColorID, UnitID, VendorID, StdCost, PriceSale,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, MinQty, MaxQty, OrderQty,
        IsShowScreen, IsCalStock, IsCalVat, IsSell, IsSerialNo, IsCollectPoints,
        IsInputPrice, IsAllowDiscount, IsProductSet, WarrantyPeriod, WarrantyUnit, Remark,
        CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProduct
    WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMAddCMProduct
    @ProductID nvarchar(50),
    @ProductCode nvarchar(50),
    @ProductName nvarchar(200),
    @ProductNameEng nvarchar(200),
    @ProductNameBill nvarchar(200),
    @ProductNamePOS nvarchar(200),
    @ProductBarCode nvarchar(50),
    @ProductImage image,
    @CategoryID nvarchar(50),
    @GroupID nvarchar(50),
    @BrandID nvarchar(50),
    @ModelID nvarchar(50),
    @SizeID nvarchar(50),
    @ColorID nvarchar(50),
    @UnitID nvarchar(50),
    @VendorID nvarchar(50),
    @StdCost decimal(18,4),
    @PriceSale decimal(18,4),
    @PriceLevel1 decimal(18,4),
    @PriceLevel2 decimal(18,4),
    @PriceLevel3 decimal(18,4),
    @PriceLevel4 decimal(18,4),
    @PriceLevel5 decimal(18,4),
    @PriceLevel6 decimal(18,4),
    @PriceLevel7 decimal(18,4),
    @PriceLevel8 decimal(18,4),
    @PriceLevel9 decimal(18,4),
    @MinQty decimal(18,4),
    @MaxQty decimal(18,4),
    @OrderQty decimal(18,4),
    @IsShowScreen nvarchar(1),
    @IsCalStock nvarchar(1),
    @IsCalVat nvarchar(1),
    @IsSell nvarchar(1),
    @IsSerialNo nvarchar(1),
    @IsCollectPoints nvarchar(1),
    @IsInputPrice nvarchar(1),
    @IsAllowDiscount nvarchar(1),
    @IsProductSet nvarchar(1),
    @WarrantyPeriod int,
    @WarrantyUnit nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProduct (ProductID, ProductCode, ProductName, ProductNameEng, ProductNameBill, ProductNamePOS,
        ProductBarCode, ProductImage, CategoryID, GroupID, BrandID, ModelID,
        SizeID, ColorID, UnitID, VendorID, StdCost, PriceSale,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, MinQty, MaxQty, OrderQty,
        IsShowScreen, IsCalStock, IsCalVat, IsSell, IsSerialNo, IsCollectPoints,
        IsInputPrice, IsAllowDiscount, IsProductSet, WarrantyPeriod, WarrantyUnit, Remark,
        CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@ProductID, @ProductCode, @ProductName, @ProductNameEng, @ProductNameBill, @ProductNamePOS,
        @ProductBarCode, @ProductImage, @CategoryID, @GroupID, @BrandID, @ModelID,
        @SizeID, @ColorID, @UnitID, @VendorID, @StdCost, @PriceSale,
        @PriceLevel1, @PriceLevel2, @PriceLevel3, @PriceLevel4, @PriceLevel5, @PriceLevel6,
        @PriceLevel7, @PriceLevel8, @PriceLevel9, @MinQty, @MaxQty, @OrderQty,
        @IsShowScreen, @IsCalStock, @IsCalVat, @IsSell, @IsSerialNo, @IsCollectPoints,
        @IsInputPrice, @IsAllowDiscount, @IsProductSet, @WarrantyPeriod, @WarrantyUnit, @Remark,
        @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProduct
    @ProductID nvarchar(50),
    @ProductCode nvarchar(50),
    @ProductName nvarchar(200),
    @ProductNameEng nvarchar(200),
    @ProductNameBill nvarchar(200),
    @ProductNamePOS nvarchar(200),
    @ProductBarCode nvarchar(50),
    @ProductImage image,
    @CategoryID nvarchar(50),
    @GroupID nvarchar(50),
    @BrandID nvarchar(50),
    @ModelID nvarchar(50),
    @SizeID nvarchar(50),
    @ColorID nvarchar(50),
    @UnitID nvarchar(50),
    @VendorID nvarchar(50),
    @StdCost decimal(18,4),
    @PriceSale decimal(18,4),
    @PriceLevel1 decimal(18,4),
    @PriceLevel2 decimal(18,4),
    @PriceLevel3 decimal(18,4),
    @PriceLevel4 decimal(18,4),
    @PriceLevel5 decimal(18,4),
    @PriceLevel6 decimal(18,4),
    @PriceLevel7 decimal(18,4),
    @PriceLevel8 decimal(18,4),
    @PriceLevel9 decimal(18,4),
    @MinQty decimal(18,4),
    @MaxQty decimal(18,4),
    @OrderQty decimal(18,4),
    @IsShowScreen nvarchar(1),
    @IsCalStock nvarchar(1),
    @IsCalVat nvarchar(1),
    @IsSell nvarchar(1),
    @IsSerialNo nvarchar(1),
    @IsCollectPoints nvarchar(1),
    @IsInputPrice nvarchar(1),
    @IsAllowDiscount nvarchar(1),
    @IsProductSet nvarchar(1),
    @WarrantyPeriod int,
    @WarrantyUnit nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProduct
    SET ProductCode = @ProductCode,
        ProductName = @ProductName,
        ProductNameEng = @ProductNameEng,
        ProductNameBill = @ProductNameBill,
        ProductNamePOS = @ProductNamePOS,
        ProductBarCode = @ProductBarCode,
        ProductImage = @ProductImage,
        CategoryID = @CategoryID,
        GroupID = @GroupID,
        BrandID = @BrandID,
        ModelID = @ModelID,
        SizeID = @SizeID,
        ColorID = @ColorID,
        UnitID = @UnitID,
        VendorID = @VendorID,
        StdCost = @StdCost,
        PriceSale = @PriceSale,
        PriceLevel1 = @PriceLevel1,
        PriceLevel2 = @PriceLevel2,
        PriceLevel3 = @PriceLevel3,
        PriceLevel4 = @PriceLevel4,
        PriceLevel5 = @PriceLevel5,
        PriceLevel6 = @PriceLevel6,
        PriceLevel7 = @PriceLevel7,
        PriceLevel8 = @PriceLevel8,
        PriceLevel9 = @PriceLevel9,
        MinQty = @MinQty,
        MaxQty = @MaxQty,
        OrderQty = @OrderQty,
        IsShowScreen = @IsShowScreen,
        IsCalStock = @IsCalStock,
        IsCalVat = @IsCalVat,
        IsSell = @IsSell,
        IsSerialNo = @IsSerialNo,
        IsCollectPoints = @IsCollectPoints,
        IsInputPrice = @IsInputPrice,
        IsAllowDiscount = @IsAllowDiscount,
        IsProductSet = @IsProductSet,
        WarrantyPeriod = @WarrantyPeriod,
        WarrantyUnit = @WarrantyUnit,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMDeleteCMProduct
    @ProductID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProduct WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMRowCountCMProduct
AS
BEGIN
    SELECT COUNT(*) FROM CMProduct;
END
GO

CREATE PROCEDURE CMGetAllCMProductSearch
AS
BEGIN
    SELECT CMProduct.ProductID, CMProduct.ProductCode, CMProduct.ProductName, CMProduct.ProductNameEng,
        CMProduct.ProductBarCode, CMProductCategory.CategoryName, CMProductGroup.GroupName,
        CMProductBrand.BrandName, CMProductUnit.UnitName, CMProduct.PriceSale, CMProduct.IsCalStock
    FROM CMProduct
        LEFT OUTER JOIN CMProductCategory ON CMProduct.CategoryID = CMProductCategory.CategoryID
        LEFT OUTER JOIN CMProductGroup ON CMProduct.GroupID = CMProductGroup.GroupID
        LEFT OUTER JOIN CMProductBrand ON CMProduct.BrandID = CMProductBrand.BrandID
        LEFT OUTER JOIN CMProductUnit ON CMProduct.UnitID = CMProductUnit.UnitID
    ORDER BY CMProduct.ProductCode;
END
GO

CREATE PROCEDURE CMGetAllCMProductPrice_ByPriceLevel
    @ProductID nvarchar(50),
    @PriceLevel int,
    @Price decimal(16,4) OUTPUT
AS
BEGIN
    -- the product's price at price level 1 to 9; any other level (0: none) gives the sale price
    SET @Price = NULL;
    SELECT @Price = CASE @PriceLevel
            WHEN 1 THEN PriceLevel1
            WHEN 2 THEN PriceLevel2
            WHEN 3 THEN PriceLevel3
            WHEN 4 THEN PriceLevel4
            WHEN 5 THEN PriceLevel5
            WHEN 6 THEN PriceLevel6
            WHEN 7 THEN PriceLevel7
            WHEN 8 THEN PriceLevel8
            WHEN 9 THEN PriceLevel9
            ELSE PriceSale
        END
    FROM CMProduct
    WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMGetNameCMProduct_ByProductID
    @ProductID nvarchar(50),
    @ProductName nvarchar(200) OUTPUT
AS
BEGIN
    SET @ProductName = NULL;
    SELECT @ProductName = ProductName FROM CMProduct WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductCode
    @ProductID nvarchar(50),
    @ProductCode nvarchar(50)
AS
BEGIN
    -- another product with this code (the product itself is no duplicate)
    SELECT COUNT(*) FROM CMProduct WHERE ProductCode = @ProductCode AND ProductID <> @ProductID;
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductCodeOnly
    @ProductID nvarchar(50) OUTPUT,
    @ProductCode nvarchar(50)
AS
BEGIN
    SET @ProductID = NULL;
    SELECT @ProductID = ProductID FROM CMProduct WHERE ProductCode = @ProductCode;
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductName
    @ProductID nvarchar(50),
    @ProductName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProduct WHERE ProductName = @ProductName AND ProductID <> @ProductID;
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductNameEng
    @ProductID nvarchar(50),
    @ProductNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProduct WHERE ProductNameEng = @ProductNameEng AND ProductID <> @ProductID;
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductBarCode
    @ProductID nvarchar(50),
    @ProductBarCode nvarchar(50)
AS
BEGIN
    -- another product that has this barcode, as its main barcode or as one of its CMProductBarcode rows
    SELECT COUNT(*)
    FROM CMProduct
    WHERE ProductID <> @ProductID
        AND (ProductBarCode = @ProductBarCode
            OR EXISTS (SELECT * FROM CMProductBarcode
                WHERE CMProductBarcode.ProductID = CMProduct.ProductID
                    AND CMProductBarcode.BarCode = @ProductBarCode));
END
GO

CREATE PROCEDURE CMExistsCMProduct_ByProductBarCodeOnly
    @ProductID nvarchar(50) OUTPUT,
    @ProductBarCode nvarchar(50)
AS
BEGIN
    -- the product that has this barcode: its main barcode first, then its CMProductBarcode rows
    SET @ProductID = NULL;
    SELECT @ProductID = ProductID FROM CMProduct WHERE ProductBarCode = @ProductBarCode;
    IF @ProductID IS NULL
    BEGIN
        SELECT @ProductID = CMProduct.ProductID
        FROM CMProductBarcode
            INNER JOIN CMProduct ON CMProductBarcode.ProductID = CMProduct.ProductID
        WHERE CMProductBarcode.BarCode = @ProductBarCode;
    END
END
GO

CREATE PROCEDURE CMUsedCMProduct
    @ProductID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- document lines and touch-panel buttons that refer to this product (its own barcode,
    -- description and multi-unit rows are parts of the product, not uses of it)
    SET @HaveUsed = (SELECT COUNT(*) FROM ICAdjustDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM ICBeginDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM ICIssueDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM ICReceiptDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM ICTransDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM POCashDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM POCreditDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM PODecDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM POOrderDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM POSTouchPanelDT WHERE ProductID = @ProductID)
        + (SELECT COUNT(*) FROM SOSaleDT WHERE ProductID = @ProductID);
END
GO
