CREATE TABLE CMBank (
    BankID nvarchar(50) NOT NULL PRIMARY KEY,
    BankCode nvarchar(50) NULL,
    BankName nvarchar(200) NULL,
    BankNameEng nvarchar(200) NULL,
    BankImage image NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
