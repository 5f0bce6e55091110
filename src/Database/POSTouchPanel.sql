-- Categories of the touch screen (POSTouchPanel / POSTouchPanelBase).
CREATE TABLE POSTouchPanel (
    CategoryID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryCode nvarchar(50) NULL,
    CategoryName nvarchar(255) NULL,
    CategoryNameEng nvarchar(255) NULL,
    CategoryImage image NULL,
    IsActive nvarchar(1) NULL,
    Remark nvarchar(500) NULL,
    ListNo int NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE POSExistsPOSTouchPanel
    @CategoryID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSTouchPanel WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE POSGetAllPOSTouchPanel
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsActive, Remark, ListNo, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM POSTouchPanel;
END
GO

CREATE PROCEDURE POSGetPOSTouchPanel
    @CategoryID nvarchar(50)
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsActive, Remark, ListNo, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM POSTouchPanel
    WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE POSAddPOSTouchPanel
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50),
    @CategoryName nvarchar(255),
    @CategoryNameEng nvarchar(255),
    @CategoryImage image,
    @IsActive nvarchar(1),
    @Remark nvarchar(500),
    @ListNo int,
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO POSTouchPanel (CategoryID, CategoryCode, CategoryName, CategoryNameEng, CategoryImage, IsActive, Remark, ListNo, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@CategoryID, @CategoryCode, @CategoryName, @CategoryNameEng, @CategoryImage, @IsActive, @Remark, @ListNo, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE POSUpdatePOSTouchPanel
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50),
    @CategoryName nvarchar(255),
    @CategoryNameEng nvarchar(255),
    @CategoryImage image,
    @IsActive nvarchar(1),
    @Remark nvarchar(500),
    @ListNo int,
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE POSTouchPanel
    SET CategoryCode = @CategoryCode,
        CategoryName = @CategoryName,
        CategoryNameEng = @CategoryNameEng,
        CategoryImage = @CategoryImage,
        IsActive = @IsActive,
        Remark = @Remark,
        ListNo = @ListNo,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE CategoryID = @CategoryID;
END
GO

CREATE PROCEDURE POSDeletePOSTouchPanel
    @CategoryID nvarchar(50)
AS
BEGIN
    DELETE FROM POSTouchPanel WHERE CategoryID = @CategoryID;
END
GO

-- How many touch-screen categories there are.
CREATE PROCEDURE POSRowCountPOSTouchPanel
AS
BEGIN
    SELECT COUNT(*) FROM POSTouchPanel;
END
GO

-- The rows of the category search grid, CategoryID first (the caller makes it the key).
CREATE PROCEDURE POSGetAllPOSTouchPanelSearch
AS
BEGIN
    SELECT CategoryID, CategoryCode, CategoryName, CategoryNameEng, IsActive, ListNo, Remark
    FROM POSTouchPanel
    ORDER BY ListNo, CategoryCode;
END
GO

-- How many OTHER categories (not @CategoryID) already have this code.
CREATE PROCEDURE POSExistsPOSTouchPanel_ByCategoryCode
    @CategoryID nvarchar(50),
    @CategoryCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSTouchPanel
    WHERE CategoryCode = @CategoryCode AND CategoryID <> @CategoryID;
END
GO

-- The id of the category with this code through @CategoryID (left NULL when none has it).
CREATE PROCEDURE POSExistsPOSTouchPanel_ByCategoryCodeOnly
    @CategoryID nvarchar(50) OUTPUT,
    @CategoryCode nvarchar(50)
AS
BEGIN
    SET @CategoryID = NULL;
    SELECT @CategoryID = CategoryID FROM POSTouchPanel WHERE CategoryCode = @CategoryCode;
END
GO

-- How many OTHER categories (not @CategoryID) already have this name.
CREATE PROCEDURE POSExistsPOSTouchPanel_ByCategoryName
    @CategoryID nvarchar(50),
    @CategoryName nvarchar(255)
AS
BEGIN
    SELECT COUNT(*) FROM POSTouchPanel
    WHERE CategoryName = @CategoryName AND CategoryID <> @CategoryID;
END
GO

-- How many product buttons the category holds.
CREATE PROCEDURE POSUsedPOSTouchPanel
    @CategoryID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
    SELECT @HaveUsed = COUNT(*) FROM POSTouchPanelDT WHERE CategoryID = @CategoryID;
END
GO
