CREATE TABLE CMProductModel (
    ModelID nvarchar(50) NOT NULL PRIMARY KEY,
    ModelCode nvarchar(50) NULL,
    ModelName nvarchar(200) NULL,
    ModelNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductModel
    @ModelID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductModel WHERE ModelID = @ModelID;
END
GO

CREATE PROCEDURE CMGetAllCMProductModel
AS
BEGIN
    SELECT ModelID, ModelCode, ModelName, ModelNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductModel
    ORDER BY ModelCode;
END
GO

CREATE PROCEDURE CMGetCMProductModel
    @ModelID nvarchar(50)
AS
BEGIN
    SELECT ModelID, ModelCode, ModelName, ModelNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductModel
    WHERE ModelID = @ModelID;
END
GO

CREATE PROCEDURE CMAddCMProductModel
    @ModelID nvarchar(50),
    @ModelCode nvarchar(50),
    @ModelName nvarchar(200),
    @ModelNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductModel (ModelID, ModelCode, ModelName, ModelNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@ModelID, @ModelCode, @ModelName, @ModelNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductModel
    @ModelID nvarchar(50),
    @ModelCode nvarchar(50),
    @ModelName nvarchar(200),
    @ModelNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductModel
    SET ModelCode = @ModelCode,
        ModelName = @ModelName,
        ModelNameEng = @ModelNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE ModelID = @ModelID;
END
GO

CREATE PROCEDURE CMDeleteCMProductModel
    @ModelID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductModel WHERE ModelID = @ModelID;
END
GO

CREATE PROCEDURE CMRowCountCMProductModel
AS
BEGIN
    SELECT COUNT(*) FROM CMProductModel;
END
GO

CREATE PROCEDURE CMGetAllCMProductModelSearch
AS
BEGIN
    SELECT ModelID, ModelCode, ModelName, ModelNameEng, Remark
    FROM CMProductModel
    ORDER BY ModelCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductModel_ByModelID
    @ModelID nvarchar(50),
    @ModelName nvarchar(200) OUTPUT
AS
BEGIN
    SET @ModelName = NULL;
    SELECT @ModelName = ModelName FROM CMProductModel WHERE ModelID = @ModelID;
END
GO

CREATE PROCEDURE CMExistsCMProductModel_ByModelCode
    @ModelID nvarchar(50),
    @ModelCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductModel WHERE ModelCode = @ModelCode AND ModelID <> @ModelID;
END
GO

CREATE PROCEDURE CMExistsCMProductModel_ByModelCodeOnly
    @ModelID nvarchar(50) OUTPUT,
    @ModelCode nvarchar(50)
AS
BEGIN
    SET @ModelID = NULL;
    SELECT @ModelID = ModelID FROM CMProductModel WHERE ModelCode = @ModelCode;
END
GO

CREATE PROCEDURE CMExistsCMProductModel_ByModelName
    @ModelID nvarchar(50),
    @ModelName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductModel WHERE ModelName = @ModelName AND ModelID <> @ModelID;
END
GO

CREATE PROCEDURE CMExistsCMProductModel_ByModelNameEng
    @ModelID nvarchar(50),
    @ModelNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductModel WHERE ModelNameEng = @ModelNameEng AND ModelID <> @ModelID;
END
GO

CREATE PROCEDURE CMUsedCMProductModel
    @ModelID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this model
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE ModelID = @ModelID);
END
GO
