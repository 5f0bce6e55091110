-- Sales document lines (the columns of tdsSOProductDT.ProductDT plus DocID).
CREATE TABLE SOSaleDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ProductName nvarchar(255) NULL,
    UnitID nvarchar(50) NULL,
    WHID nvarchar(50) NULL,
    ShelfID nvarchar(50) NULL,
    IsCalStock nvarchar(1) NULL,
    IsCalVat nvarchar(1) NULL,
    IsSerialNo nvarchar(1) NULL,
    AmtQty decimal(18,4) NULL,
    AmtPrice decimal(18,4) NULL,
    DiscAmt decimal(18,4) NULL,
    DiscFormula nvarchar(50) NULL,
    AmtTotal decimal(18,4) NULL,
    AmtTotalVAT decimal(18,4) NULL,
    ListNo smallint NULL
);
GO
