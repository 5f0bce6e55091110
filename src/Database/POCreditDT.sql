CREATE TABLE POCreditDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ProductName nvarchar(255) NULL,
    UnitID nvarchar(50) NULL,
    WHID nvarchar(50) NULL,
    ShelfID nvarchar(50) NULL,
    IsCalStock nvarchar(1) NULL,
    IsCalVat nvarchar(1) NULL,
    IsSerialNo nvarchar(1) NULL,
    AmtQty decimal(18,4) NULL,
    AmtPrice decimal(18,4) NULL,
    DiscAmt decimal(18,4) NULL,
    DiscFormula nvarchar(50) NULL,
    AmtTotal decimal(18,4) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE POExistsPOCreditDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POCreditDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POGetAllPOCreditDT
AS
BEGIN
    SELECT
        DTID,
        DocID,
        ProductID,
        ProductName,
        UnitID,
        WHID,
        ShelfID,
        IsCalStock,
        IsCalVat,
        IsSerialNo,
        AmtQty,
        AmtPrice,
        DiscAmt,
        DiscFormula,
        AmtTotal,
        ListNo
    FROM POCreditDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE POGetPOCreditDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT
        DTID,
        DocID,
        ProductID,
        ProductName,
        UnitID,
        WHID,
        ShelfID,
        IsCalStock,
        IsCalVat,
        IsSerialNo,
        AmtQty,
        AmtPrice,
        DiscAmt,
        DiscFormula,
        AmtTotal,
        ListNo
    FROM POCreditDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POAddPOCreditDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @ProductID nvarchar(50),
    @ProductName nvarchar(255),
    @UnitID nvarchar(50),
    @WHID nvarchar(50),
    @ShelfID nvarchar(50),
    @IsCalStock nvarchar(1),
    @IsCalVat nvarchar(1),
    @IsSerialNo nvarchar(1),
    @AmtQty decimal(18,4),
    @AmtPrice decimal(18,4),
    @DiscAmt decimal(18,4),
    @DiscFormula nvarchar(50),
    @AmtTotal decimal(18,4),
    @ListNo smallint
AS
BEGIN
    INSERT INTO POCreditDT (
        DTID,
        DocID,
        ProductID,
        ProductName,
        UnitID,
        WHID,
        ShelfID,
        IsCalStock,
        IsCalVat,
        IsSerialNo,
        AmtQty,
        AmtPrice,
        DiscAmt,
        DiscFormula,
        AmtTotal,
        ListNo
    ) VALUES (
        @DTID,
        @DocID,
        @ProductID,
        @ProductName,
        @UnitID,
        @WHID,
        @ShelfID,
        @IsCalStock,
        @IsCalVat,
        @IsSerialNo,
        @AmtQty,
        @AmtPrice,
        @DiscAmt,
        @DiscFormula,
        @AmtTotal,
        @ListNo
    );
END
GO

CREATE PROCEDURE POUpdatePOCreditDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @ProductID nvarchar(50),
    @ProductName nvarchar(255),
    @UnitID nvarchar(50),
    @WHID nvarchar(50),
    @ShelfID nvarchar(50),
    @IsCalStock nvarchar(1),
    @IsCalVat nvarchar(1),
    @IsSerialNo nvarchar(1),
    @AmtQty decimal(18,4),
    @AmtPrice decimal(18,4),
    @DiscAmt decimal(18,4),
    @DiscFormula nvarchar(50),
    @AmtTotal decimal(18,4),
    @ListNo smallint
AS
BEGIN
    UPDATE POCreditDT SET
        DocID = @DocID,
        ProductID = @ProductID,
        ProductName = @ProductName,
        UnitID = @UnitID,
        WHID = @WHID,
        ShelfID = @ShelfID,
        IsCalStock = @IsCalStock,
        IsCalVat = @IsCalVat,
        IsSerialNo = @IsSerialNo,
        AmtQty = @AmtQty,
        AmtPrice = @AmtPrice,
        DiscAmt = @DiscAmt,
        DiscFormula = @DiscFormula,
        AmtTotal = @AmtTotal,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePOCreditDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM POCreditDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePOCreditDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM POCreditDT WHERE DocID = @DocID;
END
GO
