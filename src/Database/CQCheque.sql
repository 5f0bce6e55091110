-- Cheques of a document (CQCheque / CQChequeBase).
CREATE TABLE CQCheque (
    CQID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    CustID nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    BookID nvarchar(50) NULL,
    BankID nvarchar(50) NULL,
    BranchName nvarchar(255) NULL,
    IsParent nvarchar(1) NULL,
    ChqType nvarchar(10) NULL,
    ChqNo nvarchar(50) NULL,
    ChqDate datetime NULL,
    ChqTotal decimal(18,4) NULL,
    AmtRemain decimal(18,4) NULL,
    AmtPay decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE CQExistsCQCheque
    @CQID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CQCheque WHERE CQID = @CQID;
END
GO

CREATE PROCEDURE CQGetAllCQCheque
AS
BEGIN
    SELECT CQID, DocID, CustID, VendorID, BookID, BankID, BranchName, IsParent, ChqType, ChqNo, ChqDate, ChqTotal, AmtRemain, AmtPay, Remark, ListNo
    FROM CQCheque;
END
GO

CREATE PROCEDURE CQGetCQCheque
    @CQID nvarchar(50)
AS
BEGIN
    SELECT CQID, DocID, CustID, VendorID, BookID, BankID, BranchName, IsParent, ChqType, ChqNo, ChqDate, ChqTotal, AmtRemain, AmtPay, Remark, ListNo
    FROM CQCheque
    WHERE CQID = @CQID;
END
GO

CREATE PROCEDURE CQAddCQCheque
    @CQID nvarchar(50),
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @BookID nvarchar(50),
    @BankID nvarchar(50),
    @BranchName nvarchar(255),
    @IsParent nvarchar(1),
    @ChqType nvarchar(10),
    @ChqNo nvarchar(50),
    @ChqDate datetime,
    @ChqTotal decimal(18,4),
    @AmtRemain decimal(18,4),
    @AmtPay decimal(18,4),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    INSERT INTO CQCheque (CQID, DocID, CustID, VendorID, BookID, BankID, BranchName, IsParent, ChqType, ChqNo, ChqDate, ChqTotal, AmtRemain, AmtPay, Remark, ListNo)
    VALUES (@CQID, @DocID, @CustID, @VendorID, @BookID, @BankID, @BranchName, @IsParent, @ChqType, @ChqNo, @ChqDate, @ChqTotal, @AmtRemain, @AmtPay, @Remark, @ListNo);
END
GO

CREATE PROCEDURE CQUpdateCQCheque
    @CQID nvarchar(50),
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @BookID nvarchar(50),
    @BankID nvarchar(50),
    @BranchName nvarchar(255),
    @IsParent nvarchar(1),
    @ChqType nvarchar(10),
    @ChqNo nvarchar(50),
    @ChqDate datetime,
    @ChqTotal decimal(18,4),
    @AmtRemain decimal(18,4),
    @AmtPay decimal(18,4),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    UPDATE CQCheque
    SET DocID = @DocID,
        CustID = @CustID,
        VendorID = @VendorID,
        BookID = @BookID,
        BankID = @BankID,
        BranchName = @BranchName,
        IsParent = @IsParent,
        ChqType = @ChqType,
        ChqNo = @ChqNo,
        ChqDate = @ChqDate,
        ChqTotal = @ChqTotal,
        AmtRemain = @AmtRemain,
        AmtPay = @AmtPay,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE CQID = @CQID;
END
GO

CREATE PROCEDURE CQDeleteCQCheque
    @CQID nvarchar(50)
AS
BEGIN
    DELETE FROM CQCheque WHERE CQID = @CQID;
END
GO

-- Removes every cheque of a document.
CREATE PROCEDURE CQDeleteCQCheque_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM CQCheque WHERE DocID = @DocID;
END
GO
