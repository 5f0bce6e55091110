-- Purchase (TaxType P) and sales (TaxType S) tax records of documents (VATTrans / VATTransBase).
CREATE TABLE VATTrans (
    TaxID nvarchar(50) NOT NULL PRIMARY KEY,
    TaxCode nvarchar(50) NULL,
    TaxDate datetime NULL,
    TaxYear smallint NULL,
    TaxMonth smallint NULL,
    TaxType nvarchar(1) NULL,
    DocID nvarchar(50) NULL,
    CustID nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    VatBase decimal(18,4) NULL,
    VatRate decimal(18,4) NULL,
    VatAmt decimal(18,4) NULL,
    VatEffect nvarchar(10) NULL,
    Remark nvarchar(500) NULL,
    ListNo smallint NULL
);
GO
