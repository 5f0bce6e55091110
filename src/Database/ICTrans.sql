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

CREATE PROCEDURE ICExistsICTrans
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICTrans WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICGetAllICTrans
AS
BEGIN
    SELECT DocID, DocType, DocCode, DocDate, DeptID, ProjectID, EmpID, EffectsStock, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICTrans
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE ICGetICTrans
    @DocID nvarchar(50)
AS
BEGIN
    SELECT DocID, DocType, DocCode, DocDate, DeptID, ProjectID, EmpID, EffectsStock, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM ICTrans
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICAddICTrans
    @DocID nvarchar(50),
    @DocType nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @EmpID nvarchar(50),
    @EffectsStock nvarchar(10),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO ICTrans (DocID, DocType, DocCode, DocDate, DeptID, ProjectID, EmpID, EffectsStock, Total, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@DocID, @DocType, @DocCode, @DocDate, @DeptID, @ProjectID, @EmpID, @EffectsStock, @Total, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE ICUpdateICTrans
    @DocID nvarchar(50),
    @DocType nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @EmpID nvarchar(50),
    @EffectsStock nvarchar(10),
    @Total decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE ICTrans
    SET DocType = @DocType,
        DocCode = @DocCode,
        DocDate = @DocDate,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        EmpID = @EmpID,
        EffectsStock = @EffectsStock,
        Total = @Total,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE ICDeleteICTrans
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICTrans WHERE DocID = @DocID;
END
GO

-- Copies the sales documents (SOSale / SOSaleDT) whose DocType is one of the four given document
-- types into the stock movements ICTrans / ICTransDT, keeping their ids: cash sales
-- (@StockSOCash), credit sales (@StockSOCredit) and debit notes (@StockSOInc) take stock out
-- ('-'), credit notes (@StockSODec) bring it back in ('+'). Only lines of stock products
-- (IsCalStock = 'Y') are copied; cancelled documents (IsCanceled = 'Y') and documents marked not to
-- move stock (StockEffect = 'N') are left out. Earlier copies of these documents are removed
-- first, so a new run reflects edits and cancellations. A parameter left out matches nothing.
CREATE PROCEDURE SOTransferToIC
    @StockSOCash nvarchar(50) = NULL,
    @StockSOCredit nvarchar(50) = NULL,
    @StockSOInc nvarchar(50) = NULL,
    @StockSODec nvarchar(50) = NULL
AS
BEGIN
    DELETE FROM ICTransDT
    WHERE DocID IN (SELECT DocID FROM SOSale
                    WHERE DocType IN (@StockSOCash, @StockSOCredit, @StockSOInc, @StockSODec));

    DELETE FROM ICTrans
    WHERE DocID IN (SELECT DocID FROM SOSale
                    WHERE DocType IN (@StockSOCash, @StockSOCredit, @StockSOInc, @StockSODec));

    INSERT INTO ICTrans (DocID, DocType, DocCode, DocDate, DeptID, ProjectID, EmpID, EffectsStock, Total, Remark, CreateDate)
    SELECT DocID, DocType, DocCode, DocDate, DeptID, ProjectID, EmpID,
           CASE WHEN DocType = @StockSODec THEN '+' ELSE '-' END,
           GrandTotal, Remark, GETDATE()
    FROM SOSale
    WHERE DocType IN (@StockSOCash, @StockSOCredit, @StockSOInc, @StockSODec)
      AND ISNULL(IsCanceled, 'N') <> 'Y'
      AND ISNULL(StockEffect, 'Y') <> 'N';

    INSERT INTO ICTransDT (DTID, DocID, ProductID, ProductName, UnitID, WHID, ShelfID, AmtQty, AmtPrice, AmtTotal, ListNo)
    SELECT SOSaleDT.DTID, SOSaleDT.DocID, SOSaleDT.ProductID, SOSaleDT.ProductName, SOSaleDT.UnitID,
           SOSaleDT.WHID, SOSaleDT.ShelfID, SOSaleDT.AmtQty, SOSaleDT.AmtPrice, SOSaleDT.AmtTotal, SOSaleDT.ListNo
    FROM SOSale INNER JOIN SOSaleDT ON SOSale.DocID = SOSaleDT.DocID
    WHERE SOSale.DocType IN (@StockSOCash, @StockSOCredit, @StockSOInc, @StockSODec)
      AND ISNULL(SOSale.IsCanceled, 'N') <> 'Y'
      AND ISNULL(SOSale.StockEffect, 'Y') <> 'N'
      AND SOSaleDT.IsCalStock = 'Y';
END
GO

-- Whether the stock is calculated: @IsCompleted is 1 when every stock line (IsCalStock = 'Y') of
-- every live sales document (not cancelled, not marked StockEffect = 'N') has been transferred into
-- ICTransDT by SOTransferToIC, and 0 while any such line is still waiting.
CREATE PROCEDURE ICCalStockCompleted
    @IsCompleted bit OUTPUT
AS
BEGIN
    SET @IsCompleted = 1;
    IF EXISTS (SELECT SOSaleDT.DTID
               FROM SOSale INNER JOIN SOSaleDT ON SOSale.DocID = SOSaleDT.DocID
               WHERE SOSaleDT.IsCalStock = 'Y'
                 AND ISNULL(SOSale.IsCanceled, 'N') <> 'Y'
                 AND ISNULL(SOSale.StockEffect, 'Y') <> 'N'
                 AND NOT EXISTS (SELECT ICTransDT.DTID FROM ICTransDT WHERE ICTransDT.DTID = SOSaleDT.DTID))
    BEGIN
        SET @IsCompleted = 0;
    END
END
GO
