-- User groups and the point-of-sale actions each group may do (AMUserGroup / AMUserGroupBase).
CREATE TABLE AMUserGroup (
    GroupID nvarchar(50) NOT NULL PRIMARY KEY,
    GroupCode nvarchar(50) NULL,
    GroupName nvarchar(255) NULL,
    AllowChangePassword nvarchar(1) NULL,
    AllowShowHome nvarchar(1) NULL,
    AllowClearData nvarchar(1) NULL,
    AllowCheque nvarchar(1) NULL,
    AllowCreditCard nvarchar(1) NULL,
    AllowVoucher nvarchar(1) NULL,
    AllowCash nvarchar(1) NULL,
    AllowTransferMoney nvarchar(1) NULL,
    AllowVoidBill nvarchar(1) NULL,
    AllowVoidItem nvarchar(1) NULL,
    AllowDiscBaht nvarchar(1) NULL,
    AllowDiscPercent nvarchar(1) NULL,
    AllowMultiply nvarchar(1) NULL,
    AllowShiftClosed nvarchar(1) NULL,
    AllowMember nvarchar(1) NULL,
    AllowSaleMan nvarchar(1) NULL,
    AllowHoldSale nvarchar(1) NULL,
    AllowRecallSale nvarchar(1) NULL,
    AllowCheckPrice nvarchar(1) NULL,
    AllowRefund nvarchar(1) NULL,
    AllowRePrint nvarchar(1) NULL,
    AllowOpenDrawer nvarchar(1) NULL,
    AllowDeposit nvarchar(1) NULL,
    AllowWithdraw nvarchar(1) NULL,
    AllowSaleSummary nvarchar(1) NULL,
    AllowTransTracking nvarchar(1) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE AMExistsAMUserGroup
    @GroupID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserGroup WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE AMGetAllAMUserGroup
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, AllowChangePassword, AllowShowHome, AllowClearData, AllowCheque, AllowCreditCard, AllowVoucher, AllowCash, AllowTransferMoney, AllowVoidBill, AllowVoidItem, AllowDiscBaht, AllowDiscPercent, AllowMultiply, AllowShiftClosed, AllowMember, AllowSaleMan, AllowHoldSale, AllowRecallSale, AllowCheckPrice, AllowRefund, AllowRePrint, AllowOpenDrawer, AllowDeposit, AllowWithdraw, AllowSaleSummary, AllowTransTracking, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM AMUserGroup;
END
GO

CREATE PROCEDURE AMGetAMUserGroup
    @GroupID nvarchar(50)
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, AllowChangePassword, AllowShowHome, AllowClearData, AllowCheque, AllowCreditCard, AllowVoucher, AllowCash, AllowTransferMoney, AllowVoidBill, AllowVoidItem, AllowDiscBaht, AllowDiscPercent, AllowMultiply, AllowShiftClosed, AllowMember, AllowSaleMan, AllowHoldSale, AllowRecallSale, AllowCheckPrice, AllowRefund, AllowRePrint, AllowOpenDrawer, AllowDeposit, AllowWithdraw, AllowSaleSummary, AllowTransTracking, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM AMUserGroup
    WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE AMAddAMUserGroup
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50),
    @GroupName nvarchar(255),
    @AllowChangePassword nvarchar(1),
    @AllowShowHome nvarchar(1),
    @AllowClearData nvarchar(1),
    @AllowCheque nvarchar(1),
    @AllowCreditCard nvarchar(1),
    @AllowVoucher nvarchar(1),
    @AllowCash nvarchar(1),
    @AllowTransferMoney nvarchar(1),
    @AllowVoidBill nvarchar(1),
    @AllowVoidItem nvarchar(1),
    @AllowDiscBaht nvarchar(1),
    @AllowDiscPercent nvarchar(1),
    @AllowMultiply nvarchar(1),
    @AllowShiftClosed nvarchar(1),
    @AllowMember nvarchar(1),
    @AllowSaleMan nvarchar(1),
    @AllowHoldSale nvarchar(1),
    @AllowRecallSale nvarchar(1),
    @AllowCheckPrice nvarchar(1),
    @AllowRefund nvarchar(1),
    @AllowRePrint nvarchar(1),
    @AllowOpenDrawer nvarchar(1),
    @AllowDeposit nvarchar(1),
    @AllowWithdraw nvarchar(1),
    @AllowSaleSummary nvarchar(1),
    @AllowTransTracking nvarchar(1),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO AMUserGroup (GroupID, GroupCode, GroupName, AllowChangePassword, AllowShowHome, AllowClearData, AllowCheque, AllowCreditCard, AllowVoucher, AllowCash, AllowTransferMoney, AllowVoidBill, AllowVoidItem, AllowDiscBaht, AllowDiscPercent, AllowMultiply, AllowShiftClosed, AllowMember, AllowSaleMan, AllowHoldSale, AllowRecallSale, AllowCheckPrice, AllowRefund, AllowRePrint, AllowOpenDrawer, AllowDeposit, AllowWithdraw, AllowSaleSummary, AllowTransTracking, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@GroupID, @GroupCode, @GroupName, @AllowChangePassword, @AllowShowHome, @AllowClearData, @AllowCheque, @AllowCreditCard, @AllowVoucher, @AllowCash, @AllowTransferMoney, @AllowVoidBill, @AllowVoidItem, @AllowDiscBaht, @AllowDiscPercent, @AllowMultiply, @AllowShiftClosed, @AllowMember, @AllowSaleMan, @AllowHoldSale, @AllowRecallSale, @AllowCheckPrice, @AllowRefund, @AllowRePrint, @AllowOpenDrawer, @AllowDeposit, @AllowWithdraw, @AllowSaleSummary, @AllowTransTracking, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE AMUpdateAMUserGroup
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50),
    @GroupName nvarchar(255),
    @AllowChangePassword nvarchar(1),
    @AllowShowHome nvarchar(1),
    @AllowClearData nvarchar(1),
    @AllowCheque nvarchar(1),
    @AllowCreditCard nvarchar(1),
    @AllowVoucher nvarchar(1),
    @AllowCash nvarchar(1),
    @AllowTransferMoney nvarchar(1),
    @AllowVoidBill nvarchar(1),
    @AllowVoidItem nvarchar(1),
    @AllowDiscBaht nvarchar(1),
    @AllowDiscPercent nvarchar(1),
    @AllowMultiply nvarchar(1),
    @AllowShiftClosed nvarchar(1),
    @AllowMember nvarchar(1),
    @AllowSaleMan nvarchar(1),
    @AllowHoldSale nvarchar(1),
    @AllowRecallSale nvarchar(1),
    @AllowCheckPrice nvarchar(1),
    @AllowRefund nvarchar(1),
    @AllowRePrint nvarchar(1),
    @AllowOpenDrawer nvarchar(1),
    @AllowDeposit nvarchar(1),
    @AllowWithdraw nvarchar(1),
    @AllowSaleSummary nvarchar(1),
    @AllowTransTracking nvarchar(1),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE AMUserGroup
    SET GroupCode = @GroupCode,
        GroupName = @GroupName,
        AllowChangePassword = @AllowChangePassword,
        AllowShowHome = @AllowShowHome,
        AllowClearData = @AllowClearData,
        AllowCheque = @AllowCheque,
        AllowCreditCard = @AllowCreditCard,
        AllowVoucher = @AllowVoucher,
        AllowCash = @AllowCash,
        AllowTransferMoney = @AllowTransferMoney,
        AllowVoidBill = @AllowVoidBill,
        AllowVoidItem = @AllowVoidItem,
        AllowDiscBaht = @AllowDiscBaht,
        AllowDiscPercent = @AllowDiscPercent,
        AllowMultiply = @AllowMultiply,
        AllowShiftClosed = @AllowShiftClosed,
        AllowMember = @AllowMember,
        AllowSaleMan = @AllowSaleMan,
        AllowHoldSale = @AllowHoldSale,
        AllowRecallSale = @AllowRecallSale,
        AllowCheckPrice = @AllowCheckPrice,
        AllowRefund = @AllowRefund,
        AllowRePrint = @AllowRePrint,
        AllowOpenDrawer = @AllowOpenDrawer,
        AllowDeposit = @AllowDeposit,
        AllowWithdraw = @AllowWithdraw,
        AllowSaleSummary = @AllowSaleSummary,
        AllowTransTracking = @AllowTransTracking,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE AMDeleteAMUserGroup
    @GroupID nvarchar(50)
AS
BEGIN
    DELETE FROM AMUserGroup WHERE GroupID = @GroupID;
END
GO

-- How many user groups there are.
CREATE PROCEDURE AMRowCountAMUserGroup
AS
BEGIN
    SELECT COUNT(*) FROM AMUserGroup;
END
GO

-- The rows of the user-group search grid, GroupID first (the caller makes it the key).
CREATE PROCEDURE AMGetAllAMUserGroupSearch
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, Remark
    FROM AMUserGroup
    ORDER BY GroupCode;
END
GO

-- How many OTHER groups (not @GroupID) already have this code.
CREATE PROCEDURE AMExistsAMUserGroup_ByGroupCode
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserGroup
    WHERE GroupCode = @GroupCode AND GroupID <> @GroupID;
END
GO

-- The id of the group with this code through @GroupID (left NULL when no group has it).
CREATE PROCEDURE AMExistsAMUserGroup_ByGroupCodeOnly
    @GroupID nvarchar(50) OUTPUT,
    @GroupCode nvarchar(50)
AS
BEGIN
    SET @GroupID = NULL;
    SELECT @GroupID = GroupID FROM AMUserGroup WHERE GroupCode = @GroupCode;
END
GO

-- How many OTHER groups (not @GroupID) already have this name.
CREATE PROCEDURE AMExistsAMUserGroup_ByGroupName
    @GroupID nvarchar(50),
    @GroupName nvarchar(255)
AS
BEGIN
    SELECT COUNT(*) FROM AMUserGroup
    WHERE GroupName = @GroupName AND GroupID <> @GroupID;
END
GO

-- How many users belong to the group.
CREATE PROCEDURE AMUsedAMUserGroup
    @GroupID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
    SELECT @HaveUsed = COUNT(*) FROM AMUserLogin WHERE GroupID = @GroupID;
END
GO
