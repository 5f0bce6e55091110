-- Users who sign in to the program (AMUserLogin / AMUserLoginBase).
CREATE TABLE AMUserLogin (
    UserID nvarchar(50) NOT NULL PRIMARY KEY,
    GroupID nvarchar(50) NULL,
    EmpID nvarchar(50) NULL,
    UserName nvarchar(100) NULL,
    UserPassword nvarchar(100) NULL,
    IsAdmin nvarchar(1) NULL,
    IsActive nvarchar(1) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
