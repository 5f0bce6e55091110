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

CREATE PROCEDURE CMExistsCMProductGroup
    @GroupID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductGroup WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE CMGetAllCMProductGroup
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, GroupNameEng, GroupImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductGroup
    ORDER BY GroupCode;
END
GO

CREATE PROCEDURE CMGetCMProductGroup
    @GroupID nvarchar(50)
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, GroupNameEng, GroupImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductGroup
    WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE CMAddCMProductGroup
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50),
    @GroupName nvarchar(200),
    @GroupNameEng nvarchar(200),
    @GroupImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductGroup (GroupID, GroupCode, GroupName, GroupNameEng, GroupImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@GroupID, @GroupCode, @GroupName, @GroupNameEng, @GroupImage, @IsShowScreen, @ListNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductGroup
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50),
    @GroupName nvarchar(200),
    @GroupNameEng nvarchar(200),
    @GroupImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductGroup
    SET GroupCode = @GroupCode,
        GroupName = @GroupName,
        GroupNameEng = @GroupNameEng,
        GroupImage = @GroupImage,
        IsShowScreen = @IsShowScreen,
        ListNo = @ListNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE CMDeleteCMProductGroup
    @GroupID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductGroup WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE CMRowCountCMProductGroup
AS
BEGIN
    SELECT COUNT(*) FROM CMProductGroup;
END
GO

CREATE PROCEDURE CMGetAllCMProductGroupSearch
AS
BEGIN
    SELECT GroupID, GroupCode, GroupName, GroupNameEng, Remark
    FROM CMProductGroup
    ORDER BY GroupCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductGroup_ByGroupID
    @GroupID nvarchar(50),
    @GroupName nvarchar(200) OUTPUT
AS
BEGIN
    SET @GroupName = NULL;
    SELECT @GroupName = GroupName FROM CMProductGroup WHERE GroupID = @GroupID;
END
GO

CREATE PROCEDURE CMExistsCMProductGroup_ByGroupCode
    @GroupID nvarchar(50),
    @GroupCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductGroup WHERE GroupCode = @GroupCode AND GroupID <> @GroupID;
END
GO

CREATE PROCEDURE CMExistsCMProductGroup_ByGroupCodeOnly
    @GroupID nvarchar(50) OUTPUT,
    @GroupCode nvarchar(50)
AS
BEGIN
    SET @GroupID = NULL;
    SELECT @GroupID = GroupID FROM CMProductGroup WHERE GroupCode = @GroupCode;
END
GO

CREATE PROCEDURE CMExistsCMProductGroup_ByGroupName
    @GroupID nvarchar(50),
    @GroupName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductGroup WHERE GroupName = @GroupName AND GroupID <> @GroupID;
END
GO

CREATE PROCEDURE CMExistsCMProductGroup_ByGroupNameEng
    @GroupID nvarchar(50),
    @GroupNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductGroup WHERE GroupNameEng = @GroupNameEng AND GroupID <> @GroupID;
END
GO

CREATE PROCEDURE CMUsedCMProductGroup
    @GroupID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this group
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE GroupID = @GroupID);
END
GO
