CREATE TABLE PODepositTrans (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DocIDDT nvarchar(50) NULL,
    AmtRemain decimal(18,4) NULL,
    AmtDeduct decimal(18,4) NULL,
    Remark nvarchar(255) NULL,
    ListNo smallint NULL
);
GO
