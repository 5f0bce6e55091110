CREATE TABLE PODescription (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DTIDRef nvarchar(50) NULL,
    Remark nvarchar(1000) NULL,
    ListNo int NULL
);
GO
