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
