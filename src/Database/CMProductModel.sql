CREATE TABLE CMProductModel (
    ModelID nvarchar(50) NOT NULL PRIMARY KEY,
    ModelCode nvarchar(50) NULL,
    ModelName nvarchar(200) NULL,
    ModelNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
