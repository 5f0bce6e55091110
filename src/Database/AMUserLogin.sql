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

CREATE PROCEDURE AMExistsAMUserLogin
    @UserID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserLogin WHERE UserID = @UserID;
END
GO

CREATE PROCEDURE AMGetAllAMUserLogin
AS
BEGIN
    SELECT UserID, GroupID, EmpID, UserName, UserPassword, IsAdmin, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM AMUserLogin;
END
GO

CREATE PROCEDURE AMGetAMUserLogin
    @UserID nvarchar(50)
AS
BEGIN
    SELECT UserID, GroupID, EmpID, UserName, UserPassword, IsAdmin, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM AMUserLogin
    WHERE UserID = @UserID;
END
GO

CREATE PROCEDURE AMAddAMUserLogin
    @UserID nvarchar(50),
    @GroupID nvarchar(50),
    @EmpID nvarchar(50),
    @UserName nvarchar(100),
    @UserPassword nvarchar(100),
    @IsAdmin nvarchar(1),
    @IsActive nvarchar(1),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO AMUserLogin (UserID, GroupID, EmpID, UserName, UserPassword, IsAdmin, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@UserID, @GroupID, @EmpID, @UserName, @UserPassword, @IsAdmin, @IsActive, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE AMUpdateAMUserLogin
    @UserID nvarchar(50),
    @GroupID nvarchar(50),
    @EmpID nvarchar(50),
    @UserName nvarchar(100),
    @UserPassword nvarchar(100),
    @IsAdmin nvarchar(1),
    @IsActive nvarchar(1),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE AMUserLogin
    SET GroupID = @GroupID,
        EmpID = @EmpID,
        UserName = @UserName,
        UserPassword = @UserPassword,
        IsAdmin = @IsAdmin,
        IsActive = @IsActive,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE UserID = @UserID;
END
GO

CREATE PROCEDURE AMDeleteAMUserLogin
    @UserID nvarchar(50)
AS
BEGIN
    DELETE FROM AMUserLogin WHERE UserID = @UserID;
END
GO

-- How many users there are.
CREATE PROCEDURE AMRowCountAMUserLogin
AS
BEGIN
    SELECT COUNT(*) FROM AMUserLogin;
END
GO

-- How many users have this name (in any case) and this password (exactly; more than 0: sign-in accepted).
CREATE PROCEDURE AMAuthenUserLogin
    @UserName nvarchar(100),
    @UserPassword nvarchar(100)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserLogin
    WHERE UserName = @UserName
        AND CAST(UserPassword AS varbinary(200)) = CAST(@UserPassword AS varbinary(200));
END
GO

-- The signed-in user's details: the user, the group and its allowed actions, and the employee.
CREATE PROCEDURE AMGetAMUserLoginDetail_ByUserLogin
    @UserName nvarchar(100)
AS
BEGIN
    SELECT u.UserID, u.UserName, u.GroupID, g.GroupCode, g.GroupName,
        u.EmpID, e.EmpCode, e.EmpName, e.EmpNameEng,
        u.IsAdmin, u.IsActive,
        g.AllowChangePassword, g.AllowShowHome, g.AllowClearData, g.AllowCheque,
        g.AllowCreditCard, g.AllowVoucher, g.AllowCash, g.AllowTransferMoney,
        g.AllowVoidBill, g.AllowVoidItem, g.AllowDiscBaht, g.AllowDiscPercent,
        g.AllowMultiply, g.AllowShiftClosed, g.AllowMember, g.AllowSaleMan,
        g.AllowHoldSale, g.AllowRecallSale, g.AllowCheckPrice, g.AllowRefund,
        g.AllowRePrint, g.AllowOpenDrawer, g.AllowDeposit, g.AllowWithdraw,
        g.AllowSaleSummary, g.AllowTransTracking
    FROM AMUserLogin u
    LEFT JOIN AMUserGroup g ON g.GroupID = u.GroupID
    LEFT JOIN CMEmployee e ON e.EmpID = u.EmpID
    WHERE u.UserName = @UserName;
END
GO

-- How many OTHER users (not @UserID) are already linked to this employee.
CREATE PROCEDURE AMExistsAMUserLogin_ByEmpID
    @UserID nvarchar(50),
    @EmpID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserLogin
    WHERE EmpID = @EmpID AND UserID <> @UserID;
END
GO

-- How many OTHER users (not @UserID) already have this user name.
CREATE PROCEDURE AMExistsAMUserLogin_ByUserName
    @UserID nvarchar(50),
    @UserName nvarchar(100)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserLogin
    WHERE UserName = @UserName AND UserID <> @UserID;
END
GO
