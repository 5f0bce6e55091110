-- Lines of opening stock documents (ICBeginDT) and the procedures of class ICBeginDT.
CREATE TABLE ICBeginDT (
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

CREATE PROCEDURE ICExistsICBeginDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICBeginDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICGetAllICBeginDT
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICBeginDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE ICGetICBeginDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo
    FROM ICBeginDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICAddICBeginDT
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
    INSERT INTO ICBeginDT (DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo)
    VALUES (@DTID, @DocID, @ProductID, @ProductName, @UnitID, @WHID, @ShelfID, @AmtQty, @AmtPrice, @AmtTotal, @ListNo);
END
GO

CREATE PROCEDURE ICUpdateICBeginDT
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
    UPDATE ICBeginDT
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

CREATE PROCEDURE ICDeleteICBeginDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM ICBeginDT WHERE DTID = @DTID;
END
GO

-- Removes every line of document @DocID.
CREATE PROCEDURE ICDeleteICBeginDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICBeginDT WHERE DocID = @DocID;
END
GO
