CREATE TABLE CMProductDescription (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    ProductID nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    ListNo int NULL
);
GO
