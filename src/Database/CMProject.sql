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
CREATE PROCEDURE CMExistsCMProject
    @ProjectID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProject WHERE ProjectID = @ProjectID;
END
GO
CREATE PROCEDURE CMGetAllCMProject
AS
BEGIN
    SELECT ProjectID, ProjectCode, ProjectName, ProjectNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProject ORDER BY ProjectCode;
END
GO
CREATE PROCEDURE CMGetCMProject
    @ProjectID nvarchar(50)
AS
BEGIN
    SELECT ProjectID, ProjectCode, ProjectName, ProjectNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProject
    WHERE ProjectID = @ProjectID;
END
GO
CREATE PROCEDURE CMAddCMProject
    @ProjectID nvarchar(50),
    @ProjectCode nvarchar(50),
    @ProjectName nvarchar(200),
    @ProjectNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProject (ProjectID, ProjectCode, ProjectName, ProjectNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@ProjectID, @ProjectCode, @ProjectName, @ProjectNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMProject
    @ProjectID nvarchar(50),
    @ProjectCode nvarchar(50),
    @ProjectName nvarchar(200),
    @ProjectNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProject
    SET ProjectCode = @ProjectCode,
        ProjectName = @ProjectName,
        ProjectNameEng = @ProjectNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE ProjectID = @ProjectID;
END
GO
CREATE PROCEDURE CMDeleteCMProject
    @ProjectID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProject WHERE ProjectID = @ProjectID;
END
GO
CREATE PROCEDURE CMRowCountCMProject
AS
BEGIN
    SELECT COUNT(*) FROM CMProject;
END
GO
CREATE PROCEDURE CMGetAllCMProjectSearch
AS
BEGIN
    SELECT ProjectID, ProjectCode, ProjectName, ProjectNameEng, Remark
    FROM CMProject
    ORDER BY ProjectCode;
END
GO
CREATE PROCEDURE CMGetNameCMProject_ByProjectID
    @ProjectID nvarchar(50),
    @ProjectName nvarchar(200) OUTPUT
AS
BEGIN
    SET @ProjectName = NULL;
    SELECT @ProjectName = ProjectName FROM CMProject WHERE ProjectID = @ProjectID;
END
GO
CREATE PROCEDURE CMExistsCMProject_ByProjectCode
    @ProjectID nvarchar(50),
    @ProjectCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProject WHERE ProjectCode = @ProjectCode AND ProjectID <> @ProjectID;
END
GO
CREATE PROCEDURE CMExistsCMProject_ByProjectCodeOnly
    @ProjectID varchar(50) OUTPUT,
    @ProjectCode nvarchar(50)
AS
BEGIN
    SET @ProjectID = NULL;
    SELECT @ProjectID = ProjectID FROM CMProject WHERE ProjectCode = @ProjectCode;
END
GO
CREATE PROCEDURE CMExistsCMProject_ByProjectName
    @ProjectID nvarchar(50),
    @ProjectName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProject WHERE ProjectName = @ProjectName AND ProjectID <> @ProjectID;
END
GO
CREATE PROCEDURE CMExistsCMProject_ByProjectNameEng
    @ProjectID nvarchar(50),
    @ProjectNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProject WHERE ProjectNameEng = @ProjectNameEng AND ProjectID <> @ProjectID;
END
GO
-- How many rows of other tables refer to this ProjectID: ICAdjust, ICBegin, ICIssue, ICReceipt, ICTrans, POCash, POCredit, PODec, PODeposit, POOrder, POPayment, SOSale.
CREATE PROCEDURE CMUsedCMProject
    @ProjectID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    DECLARE @Count bigint;
    SET @HaveUsed = 0;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICAdjust WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICBegin WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICIssue WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICReceipt WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM ICTrans WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCash WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POCredit WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM PODec WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM PODeposit WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POOrder WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POPayment WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM SOSale WHERE ProjectID = @ProjectID;
    SET @HaveUsed = @HaveUsed + @Count;
END
GO
