CREATE TABLE PODepositDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    Description nvarchar(255) NULL,
    Amount decimal(18,4) NULL,
    ListNo smallint NULL
);
GO
