-- Lines of stock adjustment documents (ICAdjustDT) and the procedures of class ICAdjustDT.
CREATE TABLE ICAdjustDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ProductName nvarchar(255) NULL,
    UnitID nvarchar(50) NULL,
    WHID nvarchar(50) NULL,
    ShelfID nvarchar(50) NULL,
    AmtQty decimal(18,4) NULL,
    AmtPrice decimal(18,4) NULL,
    AmtTotal decimal(18,4) NULL,
    ListNo int NULL
);
GO

CREATE PROCEDURE ICExistsICAdjustDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICAdjustDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICGetAllICAdjustDT
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICAdjustDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE ICGetICAdjustDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICAdjustDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICAddICAdjustDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @ProductID nvarchar(50),
    @ProductName nvarchar(255),
    @UnitID nvarchar(50),
    @WHID nvarchar(50),
    @ShelfID nvarchar(50),
    @AmtQty decimal(18,4),
    @AmtPrice decimal(18,4),
    @AmtTotal decimal(18,4),
    @ListNo int
AS
BEGIN
    INSERT INTO ICAdjustDT (DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo)
    VALUES (@DTID, @DocID, @ProductID, @ProductName, @UnitID, @WHID, @ShelfID, @AmtQty, @AmtPrice, @AmtTotal, @ListNo);
END
GO

CREATE PROCEDURE ICUpdateICAdjustDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @ProductID nvarchar(50),
    @ProductName nvarchar(255),
    @UnitID nvarchar(50),
    @WHID nvarchar(50),
    @ShelfID nvarchar(50),
    @AmtQty decimal(18,4),
    @AmtPrice decimal(18,4),
    @AmtTotal decimal(18,4),
    @ListNo int
AS
BEGIN
    UPDATE ICAdjustDT
    SET DocID = @DocID,
        ProductID = @ProductID,
        ProductName = @ProductName,
        UnitID = @UnitID,
        WHID = @WHID,
        ShelfID = @ShelfID,
        AmtQty = @AmtQty,
        AmtPrice = @AmtPrice,
        AmtTotal = @AmtTotal,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICDeleteICAdjustDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM ICAdjustDT WHERE DTID = @DTID;
END
GO

-- Removes every line of document @DocID.
CREATE PROCEDURE ICDeleteICAdjustDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICAdjustDT WHERE DocID = @DocID;
END
GO
