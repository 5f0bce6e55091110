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
