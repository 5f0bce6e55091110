CREATE TABLE POPaymentDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DocIDDT nvarchar(50) NULL,
    AmtRemain decimal(18,4) NULL,
    AmtPayment decimal(18,4) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE POExistsPOPaymentDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POPaymentDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POGetAllPOPaymentDT
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtPayment,
        ListNo
    FROM POPaymentDT
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE POGetPOPaymentDT
    @DTID nvarchar(50)
AS
BEGIN
    SELECT
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtPayment,
        ListNo
    FROM POPaymentDT
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE POAddPOPaymentDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DocIDDT nvarchar(50),
    @AmtRemain decimal(18,4),
    @AmtPayment decimal(18,4),
    @ListNo smallint
AS
BEGIN
    INSERT INTO POPaymentDT (
        DTID,
        DocID,
        DocIDDT,
        AmtRemain,
        AmtPayment,
        ListNo
    ) VALUES (
        @DTID,
        @DocID,
        @DocIDDT,
        @AmtRemain,
        @AmtPayment,
        @ListNo
    );
END
GO

CREATE PROCEDURE POUpdatePOPaymentDT
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DocIDDT nvarchar(50),
    @AmtRemain decimal(18,4),
    @AmtPayment decimal(18,4),
    @ListNo smallint
AS
BEGIN
    UPDATE POPaymentDT SET
        DocID = @DocID,
        DocIDDT = @DocIDDT,
        AmtRemain = @AmtRemain,
        AmtPayment = @AmtPayment,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePOPaymentDT
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM POPaymentDT WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE PODeletePOPaymentDT_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM POPaymentDT WHERE DocID = @DocID;
END
GO
