CREATE TABLE CMDepartment (
    DeptID nvarchar(50) NOT NULL PRIMARY KEY,
    DeptCode nvarchar(50) NULL,
    DeptName nvarchar(200) NULL,
    DeptNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
