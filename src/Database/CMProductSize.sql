CREATE TABLE CMProductSize (
    SizeID nvarchar(50) NOT NULL PRIMARY KEY,
    SizeCode nvarchar(50) NULL,
    SizeName nvarchar(200) NULL,
    SizeNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
