CREATE TABLE CMProject (
    ProjectID nvarchar(50) NOT NULL PRIMARY KEY,
    ProjectCode nvarchar(50) NULL,
    ProjectName nvarchar(200) NULL,
    ProjectNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
