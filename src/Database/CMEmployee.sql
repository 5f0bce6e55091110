CREATE TABLE CMEmployee (
    EmpID nvarchar(50) NOT NULL PRIMARY KEY,
    EmpCode nvarchar(50) NULL,
    EmpName nvarchar(200) NULL,
    EmpNameEng nvarchar(200) NULL,
    EmpShortName nvarchar(100) NULL,
    EmpAddr1 nvarchar(200) NULL,
    EmpAddr2 nvarchar(200) NULL,
    EmpAddr3 nvarchar(200) NULL,
    EmpAddr4 nvarchar(200) NULL,
    EmpTel nvarchar(100) NULL,
    EmpFax nvarchar(100) NULL,
    EmpEmail nvarchar(200) NULL,
    EmpImage image NULL,
    EmpSignature image NULL,
    EmpCardID nvarchar(50) NULL,
    StartDate datetime NULL,
    EndDate datetime NULL,
    DeptID nvarchar(50) NULL,
    PostID nvarchar(50) NULL,
    ComID nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMEmployee
    @EmpID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMEmployee WHERE EmpID = @EmpID;
END
GO
CREATE PROCEDURE CMGetAllCMEmployee
AS
BEGIN
    SELECT EmpID, EmpCode, EmpName, EmpNameEng, EmpShortName, EmpAddr1, EmpAddr2, EmpAddr3, EmpAddr4, EmpTel, EmpFax, EmpEmail, EmpImage, EmpSignature, EmpCardID, StartDate, EndDate, DeptID, PostID, ComID, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMEmployee ORDER BY EmpCode;
END
GO
CREATE PROCEDURE CMGetCMEmployee
    @EmpID nvarchar(50)
AS
BEGIN
    SELECT EmpID, EmpCode, EmpName, EmpNameEng, EmpShortName, EmpAddr1, EmpAddr2, EmpAddr3, EmpAddr4, EmpTel, EmpFax, EmpEmail, EmpImage, EmpSignature, EmpCardID, StartDate, EndDate, DeptID, PostID, ComID, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMEmployee
    WHERE EmpID = @EmpID;
END
GO
CREATE PROCEDURE CMAddCMEmployee
    @EmpID nvarchar(50),
    @EmpCode nvarchar(50),
    @EmpName nvarchar(200),
    @EmpNameEng nvarchar(200),
    @EmpShortName nvarchar(100),
    @EmpAddr1 nvarchar(200),
    @EmpAddr2 nvarchar(200),
    @EmpAddr3 nvarchar(200),
    @EmpAddr4 nvarchar(200),
    @EmpTel nvarchar(100),
    @EmpFax nvarchar(100),
    @EmpEmail nvarchar(200),
    @EmpImage image,
    @EmpSignature image,
    @EmpCardID nvarchar(50),
    @StartDate datetime,
    @EndDate datetime,
    @DeptID nvarchar(50),
    @PostID nvarchar(50),
    @ComID nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMEmployee (EmpID, EmpCode, EmpName, EmpNameEng, EmpShortName, EmpAddr1, EmpAddr2, EmpAddr3, EmpAddr4, EmpTel, EmpFax, EmpEmail, EmpImage, EmpSignature, EmpCardID, StartDate, EndDate, DeptID, PostID, ComID, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@EmpID, @EmpCode, @EmpName, @EmpNameEng, @EmpShortName, @EmpAddr1, @EmpAddr2, @EmpAddr3, @EmpAddr4, @EmpTel, @EmpFax, @EmpEmail, @EmpImage, @EmpSignature, @EmpCardID, @StartDate, @EndDate, @DeptID, @PostID, @ComID, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMEmployee
    @EmpID nvarchar(50),
    @EmpCode nvarchar(50),
    @EmpName nvarchar(200),
    @EmpNameEng nvarchar(200),
    @EmpShortName nvarchar(100),
    @EmpAddr1 nvarchar(200),
    @EmpAddr2 nvarchar(200),
    @EmpAddr3 nvarchar(200),
    @EmpAddr4 nvarchar(200),
    @EmpTel nvarchar(100),
    @EmpFax nvarchar(100),
    @EmpEmail nvarchar(200),
    @EmpImage image,
    @EmpSignature image,
    @EmpCardID nvarchar(50),
    @StartDate datetime,
    @EndDate datetime,
    @DeptID nvarchar(50),
    @PostID nvarchar(50),
    @ComID nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMEmployee
    SET EmpCode = @EmpCode,
        EmpName = @EmpName,
        EmpNameEng = @EmpNameEng,
        EmpShortName = @EmpShortName,
        EmpAddr1 = @EmpAddr1,
        EmpAddr2 = @EmpAddr2,
        EmpAddr3 = @EmpAddr3,
        EmpAddr4 = @EmpAddr4,
        EmpTel = @EmpTel,
        EmpFax = @EmpFax,
        EmpEmail = @EmpEmail,
        EmpImage = @EmpImage,
        EmpSignature = @EmpSignature,
        EmpCardID = @EmpCardID,
        StartDate = @StartDate,
        EndDate = @EndDate,
        DeptID = @DeptID,
        PostID = @PostID,
        ComID = @ComID,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE EmpID = @EmpID;
END
GO
CREATE PROCEDURE CMDeleteCMEmployee
    @EmpID nvarchar(50)
AS
BEGIN
    DELETE FROM CMEmployee WHERE EmpID = @EmpID;
END
GO
CREATE PROCEDURE CMRowCountCMEmployee
AS
BEGIN
    SELECT COUNT(*) FROM CMEmployee;
END
GO
CREATE PROCEDURE CMGetAllCMEmployeeSearch
AS
BEGIN
    SELECT e.EmpID, e.EmpCode, e.EmpName, e.EmpNameEng, e.EmpShortName, e.DeptID, d.DeptName, e.EmpTel, e.EmpEmail
    FROM CMEmployee e
    LEFT JOIN CMDepartment d ON d.DeptID = e.DeptID
    ORDER BY e.EmpCode;
END
GO
CREATE PROCEDURE CMGetNameCMEmployee_ByEmpID
    @EmpID nvarchar(50),
    @EmpName nvarchar(200) OUTPUT
AS
BEGIN
    SET @EmpName = NULL;
    SELECT @EmpName = EmpName FROM CMEmployee WHERE EmpID = @EmpID;
END
GO
CREATE PROCEDURE CMExistsCMEmployee_ByEmpCode
    @EmpID nvarchar(50),
    @EmpCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMEmployee WHERE EmpCode = @EmpCode AND EmpID <> @EmpID;
END
GO
CREATE PROCEDURE CMExistsCMEmployee_ByEmpCodeOnly
    @EmpID varchar(50) OUTPUT,
    @EmpCode nvarchar(50)
AS
BEGIN
    SET @EmpID = NULL;
    SELECT @EmpID = EmpID FROM CMEmployee WHERE EmpCode = @EmpCode;
END
GO
CREATE PROCEDURE CMExistsCMEmployee_ByEmpName
    @EmpID nvarchar(50),
    @EmpName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMEmployee WHERE EmpName = @EmpName AND EmpID <> @EmpID;
END
GO
CREATE PROCEDURE CMExistsCMEmployee_ByEmpNameEng
    @EmpID nvarchar(50),
    @EmpNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMEmployee WHERE EmpNameEng = @EmpNameEng AND EmpID <> @EmpID;
END
GO
-- How many rows of other tables refer to this EmpID: AMUserLogin, ICIssue (IssueEmpID), ICReceipt (ReceiptEmpID),
-- ICTrans, POCash, POCredit, PODec, POPayment, SOSale.
CREATE PROCEDURE CMUsedCMEmployee
    @EmpID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    DECLARE @Count bigint;
    SET @HaveUsed = 0;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM AMUserLogin WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICIssue WHERE IssueEmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICReceipt WHERE ReceiptEmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICTrans WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCash WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCredit WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM PODec WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POPayment WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM SOSale WHERE EmpID = @EmpID;
    SET @HaveUsed = @HaveUsed + @Count;
END
GO
