CREATE TABLE CMProductColor (
    ColorID nvarchar(50) NOT NULL PRIMARY KEY,
    ColorCode nvarchar(50) NULL,
    ColorName nvarchar(200) NULL,
    ColorNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
