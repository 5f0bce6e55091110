CREATE TABLE CMProductSize (
    SizeID nvarchar(50) NOT NULL PRIMARY KEY,
    SizeCode nvarchar(50) NULL,
    SizeName nvarchar(200) NULL,
    SizeNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductSize
    @SizeID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductSize WHERE SizeID = @SizeID;
END
GO

CREATE PROCEDURE CMGetAllCMProductSize
AS
BEGIN
    SELECT SizeID, SizeCode, SizeName, SizeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductSize
    ORDER BY SizeCode;
END
GO

CREATE PROCEDURE CMGetCMProductSize
    @SizeID nvarchar(50)
AS
BEGIN
    SELECT SizeID, SizeCode, SizeName, SizeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductSize
    WHERE SizeID = @SizeID;
END
GO

CREATE PROCEDURE CMAddCMProductSize
    @SizeID nvarchar(50),
    @SizeCode nvarchar(50),
    @SizeName nvarchar(200),
    @SizeNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductSize (SizeID, SizeCode, SizeName, SizeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@SizeID, @SizeCode, @SizeName, @SizeNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductSize
    @SizeID nvarchar(50),
    @SizeCode nvarchar(50),
    @SizeName nvarchar(200),
    @SizeNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductSize
    SET SizeCode = @SizeCode,
        SizeName = @SizeName,
        SizeNameEng = @SizeNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE SizeID = @SizeID;
END
GO

CREATE PROCEDURE CMDeleteCMProductSize
    @SizeID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductSize WHERE SizeID = @SizeID;
END
GO

CREATE PROCEDURE CMRowCountCMProductSize
AS
BEGIN
    SELECT COUNT(*) FROM CMProductSize;
END
GO

CREATE PROCEDURE CMGetAllCMProductSizeSearch
AS
BEGIN
    SELECT SizeID, SizeCode, SizeName, SizeNameEng, Remark
    FROM CMProductSize
    ORDER BY SizeCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductSize_BySizeID
    @SizeID nvarchar(50),
    @SizeName nvarchar(200) OUTPUT
AS
BEGIN
    SET @SizeName = NULL;
    SELECT @SizeName = SizeName FROM CMProductSize WHERE SizeID = @SizeID;
END
GO

CREATE PROCEDURE CMExistsCMProductSize_BySizeCode
    @SizeID nvarchar(50),
    @SizeCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductSize WHERE SizeCode = @SizeCode AND SizeID <> @SizeID;
END
GO

CREATE PROCEDURE CMExistsCMProductSize_BySizeCodeOnly
    @SizeID nvarchar(50) OUTPUT,
    @SizeCode nvarchar(50)
AS
BEGIN
    SET @SizeID = NULL;
    SELECT @SizeID = SizeID FROM CMProductSize WHERE SizeCode = @SizeCode;
END
GO

CREATE PROCEDURE CMExistsCMProductSize_BySizeName
    @SizeID nvarchar(50),
    @SizeName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductSize WHERE SizeName = @SizeName AND SizeID <> @SizeID;
END
GO

CREATE PROCEDURE CMExistsCMProductSize_BySizeNameEng
    @SizeID nvarchar(50),
    @SizeNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductSize WHERE SizeNameEng = @SizeNameEng AND SizeID <> @SizeID;
END
GO

CREATE PROCEDURE CMUsedCMProductSize
    @SizeID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this size
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE SizeID = @SizeID);
END
GO
