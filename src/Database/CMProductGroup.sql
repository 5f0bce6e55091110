CREATE TABLE CMProductGroup (
    GroupID nvarchar(50) NOT NULL PRIMARY KEY,
    GroupCode nvarchar(50) NULL,
    GroupName nvarchar(200) NULL,
    GroupNameEng nvarchar(200) NULL,
    GroupImage image NULL,
    IsShowScreen nvarchar(1) NULL,
    ListNo int NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
