-- Stock receipt documents (ICReceipt) and the procedures of class ICReceipt.
CREATE TABLE ICReceipt (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    DocIDRef nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    ReceiptEmpID nvarchar(50) NULL,
    Total decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE ICExistsICReceipt
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICReceipt WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICGetAllICReceipt
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DocIDRef, DeptID, ProjectID, ReceiptEmpID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICReceipt
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE ICGetICReceipt
    @DocID nvarchar(50)
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DocIDRef, DeptID, ProjectID, ReceiptEmpID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICReceipt
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICAddICReceipt
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DocIDRef nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @ReceiptEmpID nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO ICReceipt (DocID, DocCode, DocDate, DocIDRef, DeptID, ProjectID, ReceiptEmpID, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@DocID, @DocCode, @DocDate, @DocIDRef, @DeptID, @ProjectID, @ReceiptEmpID, @Total, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE ICUpdateICReceipt
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DocIDRef nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @ReceiptEmpID nvarchar(50),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE ICReceipt
    SET DocCode = @DocCode,
        DocDate = @DocDate,
        DocIDRef = @DocIDRef,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        ReceiptEmpID = @ReceiptEmpID,
        Total = @Total,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICDeleteICReceipt
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICReceipt WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICRowCountICReceipt
AS
BEGIN
    SELECT COUNT(*) FROM ICReceipt;
END
GO

-- The rows of the search grid, key first, newest document first.
CREATE PROCEDURE ICGetAllICReceiptSearch
AS
BEGIN
    SELECT DocID, DocCode, DocDate, DocIDRef, DeptID, ProjectID, ReceiptEmpID, Total, Remark
    FROM ICReceipt
    ORDER BY DocDate DESC, DocCode DESC;
END
GO

-- How many OTHER documents (not @DocID) already carry @DocCode.
CREATE PROCEDURE ICExistsICReceipt_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICReceipt WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

-- The id of the document that carries @DocCode, through @DocID (NULL when none does).
CREATE PROCEDURE ICExistsICReceipt_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM ICReceipt WHERE DocCode = @DocCode;
END
GO
