-- Stock issue documents (ICIssue) and the procedures of class ICIssue.
CREATE TABLE ICIssue (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    IssueEmpID nvarchar(50) NULL,
    DocType nvarchar(50) NULL,
    Total decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE ICExistsICIssue
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICIssue WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICGetAllICIssue
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, IssueEmpID, DocType, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICIssue
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE ICGetICIssue
    @DocID nvarchar(50)
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, IssueEmpID, DocType, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICIssue
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICAddICIssue
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @IssueEmpID nvarchar(50),
    @DocType nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO ICIssue (DocID, DocCode, DocDate, DeptID, ProjectID, IssueEmpID, DocType, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@DocID, @DocCode, @DocDate, @DeptID, @ProjectID, @IssueEmpID, @DocType, @Total, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE ICUpdateICIssue
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @IssueEmpID nvarchar(50),
    @DocType nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE ICIssue
    SET DocCode = @DocCode,
        DocDate = @DocDate,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        IssueEmpID = @IssueEmpID,
        DocType = @DocType,
        Total = @Total,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICDeleteICIssue
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICIssue WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICRowCountICIssue
AS
BEGIN
    SELECT COUNT(*) FROM ICIssue;
END
GO

-- The rows of the search grid, key first, newest document first.
CREATE PROCEDURE ICGetAllICIssueSearch
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DeptID, ProjectID, IssueEmpID, DocType, Total, Remark
    FROM ICIssue
    ORDER BY DocDate DESC, DocCode DESC;
END
GO

-- How many OTHER documents (not @DocID) already carry @DocCode.
CREATE PROCEDURE ICExistsICIssue_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICIssue WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

-- The id of the document that carries @DocCode, through @DocID (NULL when none does).
CREATE PROCEDURE ICExistsICIssue_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM ICIssue WHERE DocCode = @DocCode;
END
GO
