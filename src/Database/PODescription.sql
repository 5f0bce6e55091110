CREATE TABLE PODescription (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DTIDRef nvarchar(50) NULL,
    Remark nvarchar(1000) NULL,
    ListNo int NULL
);
GO

CREATE PROCEDURE POExistsPODescription
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM PODescription WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POGetAllPODescription
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DTIDRef,
        Remark,
        ListNo
    FROM PODescription
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE POGetPODescription
    @DTID nvarchar(50)
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DTIDRef,
        Remark,
        ListNo
    FROM PODescription
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POAddPODescription
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DTIDRef nvarchar(50),
    @Remark nvarchar(1000),
    @ListNo int
AS
BEGIN
    INSERT INTO PODescription (
        DTID,
        DocID,
        DTIDRef,
        Remark,
        ListNo
    ) VALUES (
        @DTID,
        @DocID,
        @DTIDRef,
        @Remark,
        @ListNo
    );
END
GO

CREATE PROCEDURE POUpdatePODescription
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DTIDRef nvarchar(50),
    @Remark nvarchar(1000),
    @ListNo int
AS
BEGIN
    UPDATE PODescription SET
        DocID = @DocID,
        DTIDRef = @DTIDRef,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODescription
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM PODescription WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODescription_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM PODescription WHERE DocID = @DocID;
END
GO
