-- Products on the buttons of a touch-screen category (POSTouchPanelDT / POSTouchPanelDTBase).
CREATE TABLE POSTouchPanelDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ListNo int NULL
);
GO

CREATE PROCEDURE POSExistsPOSTouchPanelDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSTouchPanelDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POSGetAllPOSTouchPanelDT
AS
BEGIN
    SELECT DTID, CategoryID, ProductID, ListNo
    FROM POSTouchPanelDT;
END
GO

CREATE PROCEDURE POSGetPOSTouchPanelDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, CategoryID, ProductID, ListNo
    FROM POSTouchPanelDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POSAddPOSTouchPanelDT
    @DTID nvarchar(50),
    @CategoryID nvarchar(50),
    @ProductID nvarchar(50),
    @ListNo int
AS
BEGIN
    INSERT INTO POSTouchPanelDT (DTID, CategoryID, ProductID, ListNo)
    VALUES (@DTID, @CategoryID, @ProductID, @ListNo);
END
GO

CREATE PROCEDURE POSUpdatePOSTouchPanelDT
    @DTID nvarchar(50),
    @CategoryID nvarchar(50),
    @ProductID nvarchar(50),
    @ListNo int
AS
BEGIN
    UPDATE POSTouchPanelDT
    SET CategoryID = @CategoryID,
        ProductID = @ProductID,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POSDeletePOSTouchPanelDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM POSTouchPanelDT WHERE DTID = @DTID;
END
GO

-- Removes every product button of a category.
CREATE PROCEDURE POSDeletePOSTouchPanelDT_ByCategoryID
    @CategoryID nvarchar(50)
AS
BEGIN
    DELETE FROM POSTouchPanelDT WHERE CategoryID = @CategoryID;
END
GO
