CREATE TABLE CMProductMultiUnit (
    ProductID nvarchar(50) NOT NULL,
    UnitID nvarchar(50) NOT NULL,
    UnitRate decimal(18,4) NULL,
    ForBuy nvarchar(1) NULL,
    PRIMARY KEY (ProductID, UnitID)
);
GO
