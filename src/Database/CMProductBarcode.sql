CREATE TABLE CMProductBarcode (
    BCID nvarchar(50) NOT NULL PRIMARY KEY,
    ProductID nvarchar(50) NULL,
    BarCode nvarchar(50) NULL,
    UnitID nvarchar(50) NULL,
    UnitRatio decimal(18,4) NULL,
    Buy nvarchar(1) NULL,
    Sell nvarchar(1) NULL,
    Discount nvarchar(1) NULL,
    InputPrice nvarchar(1) NULL,
    CollectPoint nvarchar(1) NULL,
    BeginRange decimal(18,4) NULL,
    EndRange decimal(18,4) NULL,
    PriceLevel1 decimal(18,4) NULL,
    PriceLevel2 decimal(18,4) NULL,
    PriceLevel3 decimal(18,4) NULL,
    PriceLevel4 decimal(18,4) NULL,
    PriceLevel5 decimal(18,4) NULL,
    PriceLevel6 decimal(18,4) NULL,
    PriceLevel7 decimal(18,4) NULL,
    PriceLevel8 decimal(18,4) NULL,
    PriceLevel9 decimal(18,4) NULL,
    PriceLevel10 decimal(18,4) NULL,
    ListNo int NULL
);
GO

CREATE PROCEDURE CMExistsCMProductBarcode
    @BCID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBarcode WHERE BCID = @BCID;
END
GO

CREATE PROCEDURE CMGetAllCMProductBarcode
AS
BEGIN
    SELECT BCID, ProductID, BarCode, UnitID, UnitRatio, Buy,
        Sell, Discount, InputPrice, CollectPoint, BeginRange, EndRange,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, PriceLevel10, ListNo
    FROM CMProductBarcode
    ORDER BY ProductID, ListNo;
END
GO

CREATE PROCEDURE CMGetCMProductBarcode
    @BCID nvarchar(50)
AS
BEGIN
    SELECT BCID, ProductID, BarCode, UnitID, UnitRatio, Buy,
        Sell, Discount, InputPrice, CollectPoint, BeginRange, EndRange,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, PriceLevel10, ListNo
    FROM CMProductBarcode
    WHERE BCID = @BCID;
END
GO

CREATE PROCEDURE CMAddCMProductBarcode
    @BCID nvarchar(50),
    @ProductID nvarchar(50),
    @BarCode nvarchar(50),
    @UnitID nvarchar(50),
    @UnitRatio decimal(18,4),
    @Buy nvarchar(1),
    @Sell nvarchar(1),
    @Discount nvarchar(1),
    @InputPrice nvarchar(1),
    @CollectPoint nvarchar(1),
    @BeginRange decimal(18,4),
    @EndRange decimal(18,4),
    @PriceLevel1 decimal(18,4),
    @PriceLevel2 decimal(18,4),
    @PriceLevel3 decimal(18,4),
    @PriceLevel4 decimal(18,4),
    @PriceLevel5 decimal(18,4),
    @PriceLevel6 decimal(18,4),
    @PriceLevel7 decimal(18,4),
    @PriceLevel8 decimal(18,4),
    @PriceLevel9 decimal(18,4),
    @PriceLevel10 decimal(18,4),
    @ListNo int
AS
BEGIN
    INSERT INTO CMProductBarcode (BCID, ProductID, BarCode, UnitID, UnitRatio, Buy,
        Sell, Discount, InputPrice, CollectPoint, BeginRange, EndRange,
        PriceLevel1, PriceLevel2, PriceLevel3, PriceLevel4, PriceLevel5, PriceLevel6,
        PriceLevel7, PriceLevel8, PriceLevel9, PriceLevel10, ListNo)
    VALUES (@BCID, @ProductID, @BarCode, @UnitID, @UnitRatio, @Buy,
        @Sell, @Discount, @InputPrice, @CollectPoint, @BeginRange, @EndRange,
        @PriceLevel1, @PriceLevel2, @PriceLevel3, @PriceLevel4, @PriceLevel5, @PriceLevel6,
        @PriceLevel7, @PriceLevel8, @PriceLevel9, @PriceLevel10, @ListNo);
END
GO

CREATE PROCEDURE CMUpdateCMProductBarcode
    @BCID nvarchar(50),
    @ProductID nvarchar(50),
    @BarCode nvarchar(50),
    @UnitID nvarchar(50),
    @UnitRatio decimal(18,4),
    @Buy nvarchar(1),
    @Sell nvarchar(1),
    @Discount nvarchar(1),
    @InputPrice nvarchar(1),
    @CollectPoint nvarchar(1),
    @BeginRange decimal(18,4),
    @EndRange decimal(18,4),
    @PriceLevel1 decimal(18,4),
    @PriceLevel2 decimal(18,4),
    @PriceLevel3 decimal(18,4),
    @PriceLevel4 decimal(18,4),
    @PriceLevel5 decimal(18,4),
    @PriceLevel6 decimal(18,4),
    @PriceLevel7 decimal(18,4),
    @PriceLevel8 decimal(18,4),
    @PriceLevel9 decimal(18,4),
    @PriceLevel10 decimal(18,4),
    @ListNo int
AS
BEGIN
    UPDATE CMProductBarcode
    SET ProductID = @ProductID,
        BarCode = @BarCode,
        UnitID = @UnitID,
        UnitRatio = @UnitRatio,
        Buy = @Buy,
        Sell = @Sell,
        Discount = @Discount,
        InputPrice = @InputPrice,
        CollectPoint = @CollectPoint,
        BeginRange = @BeginRange,
        EndRange = @EndRange,
        PriceLevel1 = @PriceLevel1,
        PriceLevel2 = @PriceLevel2,
        PriceLevel3 = @PriceLevel3,
        PriceLevel4 = @PriceLevel4,
        PriceLevel5 = @PriceLevel5,
        PriceLevel6 = @PriceLevel6,
        PriceLevel7 = @PriceLevel7,
        PriceLevel8 = @PriceLevel8,
        PriceLevel9 = @PriceLevel9,
        PriceLevel10 = @PriceLevel10,
        ListNo = @ListNo
    WHERE BCID = @BCID;
END
GO

CREATE PROCEDURE CMDeleteCMProductBarcode
    @BCID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductBarcode WHERE BCID = @BCID;
END
GO

CREATE PROCEDURE CMDeleteCMProductBarcode_ByProductID
    @ProductID nvarchar(50)
AS
BEGIN
    -- all the barcodes of one product
    DELETE FROM CMProductBarcode WHERE ProductID = @ProductID;
END
GO

CREATE PROCEDURE CMRowCountCMProductBarcode
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBarcode;
END
GO

CREATE PROCEDURE CMGetAllCMProductBarcodeSearch
AS
BEGIN
    SELECT CMProductBarcode.BCID, CMProductBarcode.BarCode, CMProductBarcode.ProductID,
        CMProduct.ProductCode, CMProduct.ProductName, CMProductBarcode.UnitID, CMProductUnit.UnitName,
        CMProductBarcode.UnitRatio, CMProductBarcode.PriceLevel1, CMProductBarcode.ListNo
    FROM CMProductBarcode
        LEFT OUTER JOIN CMProduct ON CMProductBarcode.ProductID = CMProduct.ProductID
        LEFT OUTER JOIN CMProductUnit ON CMProductBarcode.UnitID = CMProductUnit.UnitID
    ORDER BY CMProductBarcode.BarCode;
END
GO
