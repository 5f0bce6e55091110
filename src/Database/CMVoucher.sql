CREATE TABLE CMVoucher (
    VoucherID nvarchar(50) NOT NULL PRIMARY KEY,
    VoucherCode nvarchar(50) NULL,
    VoucherName nvarchar(200) NULL,
    VoucherNameEng nvarchar(200) NULL,
    VoucherType nvarchar(50) NULL,
    VoucherValue decimal(18,4) NULL,
    VoucherImage image NULL,
    IssueDate datetime NULL,
    ExpiryDate datetime NULL,
    IsCancel nvarchar(10) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
