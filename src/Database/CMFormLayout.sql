CREATE TABLE CMFormLayout (
    FormID nvarchar(50) NOT NULL PRIMARY KEY,
    FormName nvarchar(200) NULL,
    FormLayout nvarchar(4000) NULL,
    FormFlag nvarchar(50) NULL,
    PrinterName nvarchar(200) NULL,
    MenuID nvarchar(50) NULL,
    IsActive nvarchar(10) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMFormLayout
    @FormID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMFormLayout WHERE FormID = @FormID;
END
GO
CREATE PROCEDURE CMGetAllCMFormLayout
AS
BEGIN
    SELECT FormID, FormName, FormLayout, FormFlag, PrinterName, MenuID, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMFormLayout ORDER BY MenuID, FormName;
END
GO
CREATE PROCEDURE CMGetCMFormLayout
    @FormID nvarchar(50)
AS
BEGIN
    SELECT FormID, FormName, FormLayout, FormFlag, PrinterName, MenuID, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMFormLayout
    WHERE FormID = @FormID;
END
GO
CREATE PROCEDURE CMAddCMFormLayout
    @FormID nvarchar(50),
    @FormName nvarchar(200),
    @FormLayout nvarchar(4000),
    @FormFlag nvarchar(50),
    @PrinterName nvarchar(200),
    @MenuID nvarchar(50),
    @IsActive nvarchar(10),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMFormLayout (FormID, FormName, FormLayout, FormFlag, PrinterName, MenuID, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@FormID, @FormName, @FormLayout, @FormFlag, @PrinterName, @MenuID, @IsActive, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMFormLayout
    @FormID nvarchar(50),
    @FormName nvarchar(200),
    @FormLayout nvarchar(4000),
    @FormFlag nvarchar(50),
    @PrinterName nvarchar(200),
    @MenuID nvarchar(50),
    @IsActive nvarchar(10),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMFormLayout
    SET FormName = @FormName,
        FormLayout = @FormLayout,
        FormFlag = @FormFlag,
        PrinterName = @PrinterName,
        MenuID = @MenuID,
        IsActive = @IsActive,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE FormID = @FormID;
END
GO
CREATE PROCEDURE CMDeleteCMFormLayout
    @FormID nvarchar(50)
AS
BEGIN
    DELETE FROM CMFormLayout WHERE FormID = @FormID;
END
GO
CREATE PROCEDURE CMDeleteCMFormLayout_ByMenuID
    @MenuID nvarchar(50)
AS
BEGIN
    DELETE FROM CMFormLayout WHERE MenuID = @MenuID;
END
GO
