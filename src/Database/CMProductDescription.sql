CREATE TABLE CMProductDescription (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    ProductID nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    ListNo int NULL
);
GO

CREATE PROCEDURE CMExistsCMProductDescription
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductDescription WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE CMGetAllCMProductDescription
AS
BEGIN
    SELECT DTID, ProductID, Remark, ListNo
    FROM CMProductDescription
    ORDER BY ProductID, ListNo;
END
GO

CREATE PROCEDURE CMGetCMProductDescription
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, ProductID, Remark, ListNo
    FROM CMProductDescription
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE CMAddCMProductDescription
    @DTID nvarchar(50),
    @ProductID nvarchar(50),
    @Remark nvarchar(500),
    @ListNo int
AS
BEGIN
    INSERT INTO CMProductDescription (DTID, ProductID, Remark, ListNo)
    VALUES (@DTID, @ProductID, @Remark, @ListNo);
END
GO

CREATE PROCEDURE CMUpdateCMProductDescription
    @DTID nvarchar(50),
    @ProductID nvarchar(50),
    @Remark nvarchar(500),
    @ListNo int
AS
BEGIN
    UPDATE CMProductDescription
    SET ProductID = @ProductID,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE CMDeleteCMProductDescription
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductDescription WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE CMDeleteCMProductDescription_ByProductID
    @ProductID nvarchar(50)
AS
BEGIN
    -- all the description lines of one product
    DELETE FROM CMProductDescription WHERE ProductID = @ProductID;
END
GO
