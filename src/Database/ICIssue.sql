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
