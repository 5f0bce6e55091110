CREATE TABLE CMProductCategory (
    CategoryID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryCode nvarchar(50) NULL,
    CategoryName nvarchar(200) NULL,
    CategoryNameEng nvarchar(200) NULL,
    CategoryImage image NULL,
    IsShowScreen nvarchar(1) NULL,
    ListNo int NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
