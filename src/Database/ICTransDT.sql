-- Lines of stock movements (ICTransDT) and the procedures of class ICTransDT.
CREATE TABLE ICTransDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ProductName nvarchar(255) NULL,
    UnitID nvarchar(50) NULL,
    WHID nvarchar(50) NULL,
    ShelfID nvarchar(50) NULL,
    AmtQty decimal(18,4) NULL,
    AmtPrice decimal(18,4) NULL,
    AmtTotal decimal(18,4) NULL,
    ListNo int NULL
);
GO
