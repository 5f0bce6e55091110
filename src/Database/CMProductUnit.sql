CREATE TABLE CMProductUnit (
    UnitID nvarchar(50) NOT NULL PRIMARY KEY,
    UnitCode nvarchar(50) NULL,
    UnitName nvarchar(200) NULL,
    UnitNameEng nvarchar(200) NULL,
    UnitRatio decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
