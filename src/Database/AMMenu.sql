-- Menu entries of the program (AMMenu / AMMenuBase).
CREATE TABLE AMMenu (
    MenuID nvarchar(50) NOT NULL PRIMARY KEY,
    MenuCode nvarchar(50) NULL,
    MenuName nvarchar(255) NULL,
    MenuType nvarchar(50) NULL,
    FormName nvarchar(255) NULL,
    ListName nvarchar(255) NULL,
    Status nvarchar(50) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE AMExistsAMMenu
    @MenuID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM AMMenu WHERE MenuID = @MenuID;
END
GO

CREATE PROCEDURE AMGetAllAMMenu
AS
BEGIN
    SELECT MenuID, MenuCode, MenuName, MenuType, FormName, ListName, Status, ListNo
    FROM AMMenu;
END
GO

CREATE PROCEDURE AMGetAMMenu
    @MenuID nvarchar(50)
AS
BEGIN
    SELECT MenuID, MenuCode, MenuName, MenuType, FormName, ListName, Status, ListNo
    FROM AMMenu
    WHERE MenuID = @MenuID;
END
GO

CREATE PROCEDURE AMAddAMMenu
    @MenuID nvarchar(50),
    @MenuCode nvarchar(50),
    @MenuName nvarchar(255),
    @MenuType nvarchar(50),
    @FormName nvarchar(255),
    @ListName nvarchar(255),
    @Status nvarchar(50),
    @ListNo smallint
AS
BEGIN
    INSERT INTO AMMenu (MenuID, MenuCode, MenuName, MenuType, FormName, ListName, Status, ListNo)
    VALUES (@MenuID, @MenuCode, @MenuName, @MenuType, @FormName, @ListName, @Status, @ListNo);
END
GO

CREATE PROCEDURE AMUpdateAMMenu
    @MenuID nvarchar(50),
    @MenuCode nvarchar(50),
    @MenuName nvarchar(255),
    @MenuType nvarchar(50),
    @FormName nvarchar(255),
    @ListName nvarchar(255),
    @Status nvarchar(50),
    @ListNo smallint
AS
BEGIN
    UPDATE AMMenu
    SET MenuCode = @MenuCode,
        MenuName = @MenuName,
        MenuType = @MenuType,
        FormName = @FormName,
        ListName = @ListName,
        Status = @Status,
        ListNo = @ListNo
    WHERE MenuID = @MenuID;
END
GO

CREATE PROCEDURE AMDeleteAMMenu
    @MenuID nvarchar(50)
AS
BEGIN
    DELETE FROM AMMenu WHERE MenuID = @MenuID;
END
GO
