CREATE TABLE PODepositTrans (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DocIDDT nvarchar(50) NULL,
    AmtRemain decimal(18,4) NULL,
    AmtDeduct decimal(18,4) NULL,
    Remark nvarchar(255) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE POExistsPODepositTrans
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM PODepositTrans WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POGetAllPODepositTrans
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtDeduct,
        Remark,
        ListNo
    FROM PODepositTrans
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE POGetPODepositTrans
    @DTID nvarchar(50)
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtDeduct,
        Remark,
        ListNo
    FROM PODepositTrans
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POAddPODepositTrans
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DocIDDT nvarchar(50),
    @AmtRemain decimal(18,4),
    @AmtDeduct decimal(18,4),
    @Remark nvarchar(255),
    @ListNo smallint
AS
BEGIN
    INSERT INTO PODepositTrans (
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtDeduct,
        Remark,
        ListNo
    ) VALUES (
        @DTID,
        @DocID,
        @DocIDDT,
        @AmtRemain,
        @AmtDeduct,
        @Remark,
        @ListNo
    );
END
GO

CREATE PROCEDURE POUpdatePODepositTrans
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DocIDDT nvarchar(50),
    @AmtRemain decimal(18,4),
    @AmtDeduct decimal(18,4),
    @Remark nvarchar(255),
    @ListNo smallint
AS
BEGIN
    UPDATE PODepositTrans SET
        DocID = @DocID,
        DocIDDT = @DocIDDT,
        AmtRemain = @AmtRemain,
        AmtDeduct = @AmtDeduct,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODepositTrans
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM PODepositTrans WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePODepositTrans_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM PODepositTrans WHERE DocID = @DocID;
END
GO
