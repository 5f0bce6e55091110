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
