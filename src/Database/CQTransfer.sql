-- Bank transfers of a document (CQTransfer / CQTransferBase).
CREATE TABLE CQTransfer (
    TFID nvarchar(50) NOT NULL PRIMARY KEY,
    TFDate datetime NULL,
    DocID nvarchar(50) NULL,
    CustID nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    BookID nvarchar(50) NULL,
    BankID nvarchar(50) NULL,
    BranchName nvarchar(255) NULL,
    Total decimal(18,4) NULL,
    Fee decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE CQExistsCQTransfer
    @TFID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CQTransfer WHERE TFID = @TFID;
END
GO

CREATE PROCEDURE CQGetAllCQTransfer
AS
BEGIN
    SELECT TFID, TFDate, DocID, CustID, VendorID, BookID, BankID, BranchName, Total, Fee, Remark, ListNo
    FROM CQTransfer;
END
GO

CREATE PROCEDURE CQGetCQTransfer
    @TFID nvarchar(50)
AS
BEGIN
    SELECT TFID, TFDate, DocID, CustID, VendorID, BookID, BankID, BranchName, Total, Fee, Remark, ListNo
    FROM CQTransfer
    WHERE TFID = @TFID;
END
GO

CREATE PROCEDURE CQAddCQTransfer
    @TFID nvarchar(50),
    @TFDate datetime,
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @BookID nvarchar(50),
    @BankID nvarchar(50),
    @BranchName nvarchar(255),
    @Total decimal(18,4),
    @Fee decimal(18,4),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    INSERT INTO CQTransfer (TFID, TFDate, DocID, CustID, VendorID, BookID, BankID, BranchName, Total, Fee, Remark, ListNo)
    VALUES (@TFID, @TFDate, @DocID, @CustID, @VendorID, @BookID, @BankID, @BranchName, @Total, @Fee, @Remark, @ListNo);
END
GO

CREATE PROCEDURE CQUpdateCQTransfer
    @TFID nvarchar(50),
    @TFDate datetime,
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @BookID nvarchar(50),
    @BankID nvarchar(50),
    @BranchName nvarchar(255),
    @Total decimal(18,4),
    @Fee decimal(18,4),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    UPDATE CQTransfer
    SET TFDate = @TFDate,
        DocID = @DocID,
        CustID = @CustID,
        VendorID = @VendorID,
        BookID = @BookID,
        BankID = @BankID,
        BranchName = @BranchName,
        Total = @Total,
        Fee = @Fee,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE TFID = @TFID;
END
GO

CREATE PROCEDURE CQDeleteCQTransfer
    @TFID nvarchar(50)
AS
BEGIN
    DELETE FROM CQTransfer WHERE TFID = @TFID;
END
GO

-- Removes every transfer of a document.
CREATE PROCEDURE CQDeleteCQTransfer_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM CQTransfer WHERE DocID = @DocID;
END
GO
