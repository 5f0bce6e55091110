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

CREATE PROCEDURE AMExistsAMPermission
    @PerID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMPermission WHERE PerID = @PerID;
END
GO

CREATE PROCEDURE AMGetAllAMPermission
AS
BEGIN
    SELECT PerID, GroupID, MenuID, IsMenu, IsInsert, IsEdit, IsDeleted, IsPrint, IsAdmin, IsActive, Flag
    FROM AMPermission;
END
GO

CREATE PROCEDURE AMGetAMPermission
    @PerID nvarchar(50)
AS
BEGIN
    SELECT PerID, GroupID, MenuID, IsMenu, IsInsert, IsEdit, IsDeleted, IsPrint, IsAdmin, IsActive, Flag
    FROM AMPermission
    WHERE PerID = @PerID;
END
GO

CREATE PROCEDURE AMAddAMPermission
    @PerID nvarchar(50),
    @GroupID nvarchar(50),
    @MenuID nvarchar(50),
    @IsMenu nvarchar(1),
    @IsInsert nvarchar(1),
    @IsEdit nvarchar(1),
    @IsDeleted nvarchar(1),
    @IsPrint nvarchar(1),
    @IsAdmin nvarchar(1),
    @IsActive nvarchar(1),
    @Flag nvarchar(50)
AS
BEGIN
    INSERT INTO AMPermission (PerID, GroupID, MenuID, IsMenu, IsInsert, IsEdit, IsDeleted, IsPrint, IsAdmin, IsActive, Flag)
    VALUES (@PerID, @GroupID, @MenuID, @IsMenu, @IsInsert, @IsEdit, @IsDeleted, @IsPrint, @IsAdmin, @IsActive, @Flag);
END
GO

CREATE PROCEDURE AMUpdateAMPermission
    @PerID nvarchar(50),
    @GroupID nvarchar(50),
    @MenuID nvarchar(50),
    @IsMenu nvarchar(1),
    @IsInsert nvarchar(1),
    @IsEdit nvarchar(1),
    @IsDeleted nvarchar(1),
    @IsPrint nvarchar(1),
    @IsAdmin nvarchar(1),
    @IsActive nvarchar(1),
    @Flag nvarchar(50)
AS
BEGIN
    UPDATE AMPermission
    SET GroupID = @GroupID,
        MenuID = @MenuID,
        IsMenu = @IsMenu,
        IsInsert = @IsInsert,
        IsEdit = @IsEdit,
        IsDeleted = @IsDeleted,
        IsPrint = @IsPrint,
        IsAdmin = @IsAdmin,
        IsActive = @IsActive,
        Flag = @Flag
    WHERE PerID = @PerID;
END
GO

CREATE PROCEDURE AMDeleteAMPermission
    @PerID nvarchar(50)
AS
BEGIN
    DELETE FROM AMPermission WHERE PerID = @PerID;
END
GO

-- The permission flags of the user's group for the menu entries that open this form.
CREATE PROCEDURE AMGetAMPermission_ByUserID
    @UserID nvarchar(50),
    @FormName nvarchar(255)
AS
BEGIN
    SELECT p.PerID, p.GroupID, p.MenuID, m.MenuCode, m.MenuName, m.FormName,
        p.IsMenu, p.IsInsert, p.IsEdit, p.IsDeleted, p.IsPrint, p.IsAdmin, p.IsActive, p.Flag
    FROM AMUserLogin u
    INNER JOIN AMPermission p ON p.GroupID = u.GroupID
    INNER JOIN AMMenu m ON m.MenuID = p.MenuID
    WHERE u.UserID = @UserID AND m.FormName = @FormName;
END
GO

-- The permission flags of the user's group for the menu entry with this code.
CREATE PROCEDURE AMGetAMPermission_ByMenuCode
    @UserID nvarchar(50),
    @MenuCode nvarchar(50)
AS
BEGIN
    SELECT p.PerID, p.GroupID, p.MenuID, m.MenuCode, m.MenuName, m.FormName,
        p.IsMenu, p.IsInsert, p.IsEdit, p.IsDeleted, p.IsPrint, p.IsAdmin, p.IsActive, p.Flag
    FROM AMUserLogin u
    INNER JOIN AMPermission p ON p.GroupID = u.GroupID
    INNER JOIN AMMenu m ON m.MenuID = p.MenuID
    WHERE u.UserID = @UserID AND m.MenuCode = @MenuCode;
END
GO

-- The further (point-of-sale) actions that the user's group allows.
CREATE PROCEDURE AMGetAMPermissionMoreAction
    @UserID nvarchar(50)
AS
BEGIN
    SELECT g.GroupID, g.GroupCode, g.GroupName,
        g.AllowChangePassword, g.AllowShowHome, g.AllowClearData, g.AllowCheque,
        g.AllowCreditCard, g.AllowVoucher, g.AllowCash, g.AllowTransferMoney,
        g.AllowVoidBill, g.AllowVoidItem, g.AllowDiscBaht, g.AllowDiscPercent,
        g.AllowMultiply, g.AllowShiftClosed, g.AllowMember, g.AllowSaleMan,
        g.AllowHoldSale, g.AllowRecallSale, g.AllowCheckPrice, g.AllowRefund,
        g.AllowRePrint, g.AllowOpenDrawer, g.AllowDeposit, g.AllowWithdraw,
        g.AllowSaleSummary, g.AllowTransTracking
    FROM AMUserLogin u
    INNER JOIN AMUserGroup g ON g.GroupID = u.GroupID
    WHERE u.UserID = @UserID;
END
GO

-- Removes every permission of a group.
CREATE PROCEDURE AMDeleteAMPermission_ByGroupID
    @GroupID nvarchar(50)
AS
BEGIN
    DELETE FROM AMPermission WHERE GroupID = @GroupID;
END
GO
