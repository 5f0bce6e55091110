CREATE TABLE CMBankBook (
    BookID nvarchar(50) NOT NULL PRIMARY KEY,
    BookCode nvarchar(50) NULL,
    BookName nvarchar(200) NULL,
    BookNameEng nvarchar(200) NULL,
    BankID nvarchar(50) NULL,
    BranchName nvarchar(200) NULL,
    PromptPay nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
