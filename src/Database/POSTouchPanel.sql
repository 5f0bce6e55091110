-- Categories of the touch screen (POSTouchPanel / POSTouchPanelBase).
CREATE TABLE POSTouchPanel (
    CategoryID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryCode nvarchar(50) NULL,
    CategoryName nvarchar(255) NULL,
    CategoryNameEng nvarchar(255) NULL,
    CategoryImage image NULL,
    IsActive nvarchar(1) NULL,
    Remark nvarchar(500) NULL,
    ListNo int NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
