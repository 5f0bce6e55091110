-- What a user group may do on one menu entry (AMPermission / AMPermissionBase).
CREATE TABLE AMPermission (
    PerID nvarchar(50) NOT NULL PRIMARY KEY,
    GroupID nvarchar(50) NULL,
    MenuID nvarchar(50) NULL,
    IsMenu nvarchar(1) NULL,
    IsInsert nvarchar(1) NULL,
    IsEdit nvarchar(1) NULL,
    IsDeleted nvarchar(1) NULL,
    IsPrint nvarchar(1) NULL,
    IsAdmin nvarchar(1) NULL,
    IsActive nvarchar(1) NULL,
    Flag nvarchar(50) NULL
);
GO
