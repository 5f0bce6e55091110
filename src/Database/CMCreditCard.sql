CREATE TABLE CMCreditCard (
    CardID nvarchar(50) NOT NULL PRIMARY KEY,
    CardCode nvarchar(50) NULL,
    CardName nvarchar(200) NULL,
    CardNameEng nvarchar(200) NULL,
    CardImage image NULL,
    FeeRate decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
