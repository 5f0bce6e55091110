-- Lines of stock issue documents (ICIssueDT) and the procedures of class ICIssueDT (ICIssueDTBase stands in ICReceipt.vb).
CREATE TABLE ICIssueDT (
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

CREATE PROCEDURE ICExistsICIssueDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICIssueDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICGetAllICIssueDT
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICIssueDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE ICGetICIssueDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICIssueDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICAddICIssueDT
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
    INSERT INTO ICIssueDT (DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo)
    VALUES (@DTID, @DocID, @ProductID, @ProductName, @UnitID, @WHID, @ShelfID, @AmtQty, @AmtPrice, @AmtTotal, @ListNo);
END
GO

CREATE PROCEDURE ICUpdateICIssueDT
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
    UPDATE ICIssueDT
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

CREATE PROCEDURE ICDeleteICIssueDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM ICIssueDT WHERE DTID = @DTID;
END
GO

-- Removes every line of document @DocID.
CREATE PROCEDURE ICDeleteICIssueDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICIssueDT WHERE DocID = @DocID;
END
GO
