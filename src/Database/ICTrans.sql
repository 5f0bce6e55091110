-- Stock movements (ICTrans, one per document that moves stock; DocID is the source document's id)
-- and the procedures of class ICTrans, including SOTransferToIC (sales documents into ICTrans /
-- ICTransDT) and ICCalStockCompleted (whether every sale that moves stock has been transferred).
-- EffectsStock gives the direction of the document's lines: '+' stock in, '-' stock out; any
-- other value (or NULL) leaves stock unchanged (see vICTrans).
CREATE TABLE ICTrans (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocType nvarchar(50) NULL,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    EmpID nvarchar(50) NULL,
    EffectsStock nvarchar(10) NULL,
    Total decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
