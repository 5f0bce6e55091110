CREATE TABLE CMBankBookType (
    TypeID nvarchar(50) NOT NULL PRIMARY KEY,
    TypeCode nvarchar(50) NULL,
    TypeName nvarchar(200) NULL,
    TypeNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
