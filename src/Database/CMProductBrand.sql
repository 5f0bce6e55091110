CREATE TABLE CMProductBrand (
    BrandID nvarchar(50) NOT NULL PRIMARY KEY,
    BrandCode nvarchar(50) NULL,
    BrandName nvarchar(200) NULL,
    BrandNameEng nvarchar(200) NULL,
    BrandImage image NULL,
    IsShowScreen nvarchar(1) NULL,
    ListNo int NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductBrand
    @BrandID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBrand WHERE BrandID = @BrandID;
END
GO

CREATE PROCEDURE CMGetAllCMProductBrand
AS
BEGIN
    SELECT BrandID, BrandCode, BrandName, BrandNameEng, BrandImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductBrand
    ORDER BY BrandCode;
END
GO

CREATE PROCEDURE CMGetCMProductBrand
    @BrandID nvarchar(50)
AS
BEGIN
    SELECT BrandID, BrandCode, BrandName, BrandNameEng, BrandImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductBrand
    WHERE BrandID = @BrandID;
END
GO

CREATE PROCEDURE CMAddCMProductBrand
    @BrandID nvarchar(50),
    @BrandCode nvarchar(50),
    @BrandName nvarchar(200),
    @BrandNameEng nvarchar(200),
    @BrandImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductBrand (BrandID, BrandCode, BrandName, BrandNameEng, BrandImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@BrandID, @BrandCode, @BrandName, @BrandNameEng, @BrandImage, @IsShowScreen, @ListNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductBrand
    @BrandID nvarchar(50),
    @BrandCode nvarchar(50),
    @BrandName nvarchar(200),
    @BrandNameEng nvarchar(200),
    @BrandImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductBrand
    SET BrandCode = @BrandCode,
        BrandName = @BrandName,
        BrandNameEng = @BrandNameEng,
        BrandImage = @BrandImage,
        IsShowScreen = @IsShowScreen,
        ListNo = @ListNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE BrandID = @BrandID;
END
GO

CREATE PROCEDURE CMDeleteCMProductBrand
    @BrandID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductBrand WHERE BrandID = @BrandID;
END
GO

CREATE PROCEDURE CMRowCountCMProductBrand
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBrand;
END
GO

CREATE PROCEDURE CMGetAllCMProductBrandSearch
AS
BEGIN
    SELECT BrandID, BrandCode, BrandName, BrandNameEng, Remark
    FROM CMProductBrand
    ORDER BY BrandCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductBrand_ByBrandID
    @BrandID nvarchar(50),
    @BrandName nvarchar(200) OUTPUT
AS
BEGIN
    SET @BrandName = NULL;
    SELECT @BrandName = BrandName FROM CMProductBrand WHERE BrandID = @BrandID;
END
GO

CREATE PROCEDURE CMExistsCMProductBrand_ByBrandCode
    @BrandID nvarchar(50),
    @BrandCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductBrand WHERE BrandCode = @BrandCode AND BrandID <> @BrandID;
END
GO

CREATE PROCEDURE CMExistsCMProductBrand_ByBrandCodeOnly
    @BrandID nvarchar(50) OUTPUT,
    @BrandCode nvarchar(50)
AS
BEGIN
    SET @BrandID = NULL;
    SELECT @BrandID = BrandID FROM CMProductBrand WHERE BrandCode = @BrandCode;
END
GO

CREATE PROCEDURE CMExistsCMProductBrand_ByBrandName
    @BrandID nvarchar(50),
    @BrandName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBrand WHERE BrandName = @BrandName AND BrandID <> @BrandID;
END
GO

CREATE PROCEDURE CMExistsCMProductBrand_ByBrandNameEng
    @BrandID nvarchar(50),
    @BrandNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductBrand WHERE BrandNameEng = @BrandNameEng AND BrandID <> @BrandID;
END
GO

CREATE PROCEDURE CMUsedCMProductBrand
    @BrandID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this brand
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE BrandID = @BrandID);
END
GO
