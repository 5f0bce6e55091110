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
CREATE PROCEDURE CMExistsCMDepartment
    @DeptID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMDepartment WHERE DeptID = @DeptID;
END
GO
CREATE PROCEDURE CMGetAllCMDepartment
AS
BEGIN
    SELECT DeptID, DeptCode, DeptName, DeptNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMDepartment ORDER BY DeptCode;
END
GO
CREATE PROCEDURE CMGetCMDepartment
    @DeptID nvarchar(50)
AS
BEGIN
    SELECT DeptID, DeptCode, DeptName, DeptNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMDepartment
    WHERE DeptID = @DeptID;
END
GO
CREATE PROCEDURE CMAddCMDepartment
    @DeptID nvarchar(50),
    @DeptCode nvarchar(50),
    @DeptName nvarchar(200),
    @DeptNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMDepartment (DeptID, DeptCode, DeptName, DeptNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@DeptID, @DeptCode, @DeptName, @DeptNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMDepartment
    @DeptID nvarchar(50),
    @DeptCode nvarchar(50),
    @DeptName nvarchar(200),
    @DeptNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMDepartment
    SET DeptCode = @DeptCode,
        DeptName = @DeptName,
        DeptNameEng = @DeptNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DeptID = @DeptID;
END
GO
CREATE PROCEDURE CMDeleteCMDepartment
    @DeptID nvarchar(50)
AS
BEGIN
    DELETE FROM CMDepartment WHERE DeptID = @DeptID;
END
GO
CREATE PROCEDURE CMRowCountCMDepartment
AS
BEGIN
    SELECT COUNT(*) FROM CMDepartment;
END
GO
CREATE PROCEDURE CMGetAllCMDepartmentSearch
AS
BEGIN
    SELECT DeptID, DeptCode, DeptName, DeptNameEng, Remark
    FROM CMDepartment
    ORDER BY DeptCode;
END
GO
CREATE PROCEDURE CMGetNameCMDepartment_ByDeptID
    @DeptID nvarchar(50),
    @DeptName nvarchar(200) OUTPUT
AS
BEGIN
    SET @DeptName = NULL;
    SELECT @DeptName = DeptName FROM CMDepartment WHERE DeptID = @DeptID;
END
GO
CREATE PROCEDURE CMExistsCMDepartment_ByDeptCode
    @DeptID nvarchar(50),
    @DeptCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMDepartment WHERE DeptCode = @DeptCode AND DeptID <> @DeptID;
END
GO
CREATE PROCEDURE CMExistsCMDepartment_ByDeptCodeOnly
    @DeptID varchar(50) OUTPUT,
    @DeptCode nvarchar(50)
AS
BEGIN
    SET @DeptID = NULL;
    SELECT @DeptID = DeptID FROM CMDepartment WHERE DeptCode = @DeptCode;
END
GO
CREATE PROCEDURE CMExistsCMDepartment_ByDeptName
    @DeptID nvarchar(50),
    @DeptName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMDepartment WHERE DeptName = @DeptName AND DeptID <> @DeptID;
END
GO
CREATE PROCEDURE CMExistsCMDepartment_ByDeptNameEng
    @DeptID nvarchar(50),
    @DeptNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMDepartment WHERE DeptNameEng = @DeptNameEng AND DeptID <> @DeptID;
END
GO
-- How many rows of other tables refer to this DeptID: CMEmployee, ICAdjust, ICBegin, ICIssue, ICReceipt, ICTrans, POCash, POCredit, PODec, PODeposit, POOrder, POPayment, SOSale.
CREATE PROCEDURE CMUsedCMDepartment
    @DeptID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    DECLARE @Count bigint;
    SET @HaveUsed = 0;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CMEmployee WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICAdjust WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICBegin WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICIssue WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICReceipt WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICTrans WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCash WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCredit WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM PODec WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM PODeposit WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POOrder WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POPayment WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM SOSale WHERE DeptID = @DeptID;
    SET @HaveUsed = @HaveUsed + @Count;
END
GO
