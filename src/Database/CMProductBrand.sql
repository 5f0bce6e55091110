CREATE TABLE CMProductBrand (
    BrandID nvarchar(50) NOT NULL PRIMARY KEY,
    BrandCode nvarchar(50) NULL,
    BrandName nvarchar(200) NULL,
    BrandNameEng nvarchar(200) NULL,
    BrandImage image NULL,
    IsShowScreen nvarchar(1) NULL,
    ListNo int NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
