CREATE TABLE CMProductCategory (
    CategoryID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryCode nvarchar(50) NULL,
    CategoryName nvarchar(200) NULL,
    CategoryNameEng nvarchar(200) NULL,
    CategoryImage image NULL,
    IsShowScreen nvarchar(1) NULL,
    ListNo int NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductCategory
    @CategoryID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductCategory WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE CMGetAllCMProductCategory
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductCategory
    ORDER BY CategoryCode;
END
GO

CREATE PROCEDURE CMGetCMProductCategory
    @CategoryID nvarchar(50)
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductCategory
    WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE CMAddCMProductCategory
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50),
    @CategoryName nvarchar(200),
    @CategoryNameEng nvarchar(200),
    @CategoryImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductCategory (CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsShowScreen, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@CategoryID, @CategoryCode, @CategoryName, @CategoryNameEng, @CategoryImage, @IsShowScreen, @ListNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductCategory
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50),
    @CategoryName nvarchar(200),
    @CategoryNameEng nvarchar(200),
    @CategoryImage image,
    @IsShowScreen nvarchar(1),
    @ListNo int,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductCategory
    SET CategoryCode = @CategoryCode,
        CategoryName = @CategoryName,
        CategoryNameEng = @CategoryNameEng,
        CategoryImage = @CategoryImage,
        IsShowScreen = @IsShowScreen,
        ListNo = @ListNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE CMDeleteCMProductCategory
    @CategoryID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductCategory WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE CMRowCountCMProductCategory
AS
BEGIN
    SELECT COUNT(*) FROM CMProductCategory;
END
GO

CREATE PROCEDURE CMGetAllCMProductCategorySearch
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, Remark
    FROM CMProductCategory
    ORDER BY CategoryCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductCategory_ByCategoryID
    @CategoryID nvarchar(50),
    @CategoryName nvarchar(200) OUTPUT
AS
BEGIN
    SET @CategoryName = NULL;
    SELECT @CategoryName = CategoryName FROM CMProductCategory WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE CMExistsCMProductCategory_ByCategoryCode
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductCategory WHERE CategoryCode = @CategoryCode AND CategoryID <> @CategoryID;
END
GO

CREATE PROCEDURE CMExistsCMProductCategory_ByCategoryCodeOnly
    @CategoryID nvarchar(50) OUTPUT,
    @CategoryCode nvarchar(50)
AS
BEGIN
    SET @CategoryID = NULL;
    SELECT @CategoryID = CategoryID FROM CMProductCategory WHERE CategoryCode = @CategoryCode;
END
GO

CREATE PROCEDURE CMExistsCMProductCategory_ByCategoryName
    @CategoryID nvarchar(50),
    @CategoryName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductCategory WHERE CategoryName = @CategoryName AND CategoryID <> @CategoryID;
END
GO

CREATE PROCEDURE CMExistsCMProductCategory_ByCategoryNameEng
    @CategoryID nvarchar(50),
    @CategoryNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductCategory WHERE CategoryNameEng = @CategoryNameEng AND CategoryID <> @CategoryID;
END
GO

CREATE PROCEDURE CMUsedCMProductCategory
    @CategoryID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this category
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE CategoryID = @CategoryID)
        + (SELECT COUNT(*) FROM POSTouchPanel WHERE CategoryID = @CategoryID)
        + (SELECT COUNT(*) FROM POSTouchPanelDT WHERE CategoryID = @CategoryID);
END
GO
