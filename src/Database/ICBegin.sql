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
