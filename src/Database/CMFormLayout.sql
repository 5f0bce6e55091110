CREATE TABLE CMFormLayout (
    FormID nvarchar(50) NOT NULL PRIMARY KEY,
    FormName nvarchar(200) NULL,
    FormLayout nvarchar(4000) NULL,
    FormFlag nvarchar(50) NULL,
    PrinterName nvarchar(200) NULL,
    MenuID nvarchar(50) NULL,
    IsActive nvarchar(10) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
