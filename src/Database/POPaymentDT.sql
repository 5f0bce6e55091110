CREATE TABLE POPaymentDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DocIDDT nvarchar(50) NULL,
    AmtRemain decimal(18,4) NULL,
    AmtPayment decimal(18,4) NULL,
    ListNo smallint NULL
);
GO
