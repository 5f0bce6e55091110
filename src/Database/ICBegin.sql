-- Opening stock documents (ICBegin) and the procedures of class ICBegin.
CREATE TABLE ICBegin (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    Total decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE ICExistsICBegin
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICBegin WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICGetAllICBegin
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICBegin
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE ICGetICBegin
    @DocID nvarchar(50)
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICBegin
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICAddICBegin
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO ICBegin (DocID, DocCode, DocDate, DeptID, ProjectID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@DocID, @DocCode, @DocDate, @DeptID, @ProjectID, @Total, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE ICUpdateICBegin
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE ICBegin
    SET DocCode = @DocCode,
        DocDate = @DocDate,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        Total = @Total,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICDeleteICBegin
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICBegin WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICRowCountICBegin
AS
BEGIN
    SELECT COUNT(*) FROM ICBegin;
END
GO

-- The rows of the search grid, key first, newest document first.
CREATE PROCEDURE ICGetAllICBeginSearch
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, Total, Remark
    FROM ICBegin
    ORDER BY DocDate DESC, DocCode DESC;
END
GO

-- How many OTHER documents (not @DocID) already carry @DocCode.
CREATE PROCEDURE ICExistsICBegin_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICBegin WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

-- The id of the document that carries @DocCode, through @DocID (NULL when none does).
CREATE PROCEDURE ICExistsICBegin_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM ICBegin WHERE DocCode = @DocCode;
END
GO
