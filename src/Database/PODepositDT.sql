CREATE TABLE PODepositDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    Description nvarchar(255) NULL,
    Amount decimal(18,4) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE POExistsPODepositDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM PODepositDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POGetAllPODepositDT
AS
BEGIN
    SELECT
        DTID,
        DocID,
        Description,
        Amount,
        ListNo
    FROM PODepositDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE POGetPODepositDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT
        DTID,
        DocID,
        Description,
        Amount,
        ListNo
    FROM PODepositDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POAddPODepositDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @Description nvarchar(255),
    @Amount decimal(18,4),
    @ListNo smallint
AS
BEGIN
    INSERT INTO PODepositDT (
        DTID,
        DocID,
        Description,
        Amount,
        ListNo
    ) VALUES (
        @DTID,
        @DocID,
        @Description,
        @Amount,
        @ListNo
    );
END
GO

CREATE PROCEDURE POUpdatePODepositDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @Description nvarchar(255),
    @Amount decimal(18,4),
    @ListNo smallint
AS
BEGIN
    UPDATE PODepositDT SET
        DocID = @DocID,
        Description = @Description,
        Amount = @Amount,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODepositDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM PODepositDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODepositDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM PODepositDT WHERE DocID = @DocID;
END
GO
