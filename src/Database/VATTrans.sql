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

CREATE PROCEDURE VATExistsVATTrans
    @TaxID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM VATTrans WHERE TaxID = @TaxID;
END
GO

CREATE PROCEDURE VATGetAllVATTrans
AS
BEGIN
    SELECT TaxID, TaxCode, TaxDate, TaxYear, TaxMonth, TaxType, DocID, CustID, VendorID, VatBase, VatRate, VatAmt, VatEffect, Remark, ListNo
    FROM VATTrans;
END
GO

CREATE PROCEDURE VATGetVATTrans
    @TaxID nvarchar(50)
AS
BEGIN
    SELECT TaxID, TaxCode, TaxDate, TaxYear, TaxMonth, TaxType, DocID, CustID, VendorID, VatBase, VatRate, VatAmt, VatEffect, Remark, ListNo
    FROM VATTrans
    WHERE TaxID = @TaxID;
END
GO

CREATE PROCEDURE VATAddVATTrans
    @TaxID nvarchar(50),
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @TaxYear smallint,
    @TaxMonth smallint,
    @TaxType nvarchar(1),
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @VatEffect nvarchar(10),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    INSERT INTO VATTrans (TaxID, TaxCode, TaxDate, TaxYear, TaxMonth, TaxType, DocID, CustID, VendorID, VatBase, VatRate, VatAmt, VatEffect, Remark, ListNo)
    VALUES (@TaxID, @TaxCode, @TaxDate, @TaxYear, @TaxMonth, @TaxType, @DocID, @CustID, @VendorID, @VatBase, @VatRate, @VatAmt, @VatEffect, @Remark, @ListNo);
END
GO

CREATE PROCEDURE VATUpdateVATTrans
    @TaxID nvarchar(50),
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @TaxYear smallint,
    @TaxMonth smallint,
    @TaxType nvarchar(1),
    @DocID nvarchar(50),
    @CustID nvarchar(50),
    @VendorID nvarchar(50),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @VatEffect nvarchar(10),
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    UPDATE VATTrans
    SET TaxCode = @TaxCode,
        TaxDate = @TaxDate,
        TaxYear = @TaxYear,
        TaxMonth = @TaxMonth,
        TaxType = @TaxType,
        DocID = @DocID,
        CustID = @CustID,
        VendorID = @VendorID,
        VatBase = @VatBase,
        VatRate = @VatRate,
        VatAmt = @VatAmt,
        VatEffect = @VatEffect,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE TaxID = @TaxID;
END
GO

CREATE PROCEDURE VATDeleteVATTrans
    @TaxID nvarchar(50)
AS
BEGIN
    DELETE FROM VATTrans WHERE TaxID = @TaxID;
END
GO

-- Removes every tax record of a document.
CREATE PROCEDURE VATDeleteVATTrans_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM VATTrans WHERE DocID = @DocID;
END
GO

-- The months of year @DisplayYear that hold tax records of type @TaxType (P purchase, S sales),
-- one row a month keyed by TaxMonthID (the month number), with the month's totals.
CREATE PROCEDURE VATGetAllVATTransMonthSearch
    @DisplayYear varchar(10),
    @TaxType varchar(1)
AS
BEGIN
    SELECT TaxMonth AS TaxMonthID, TaxYear, TaxMonth,
        COUNT(*) AS TaxCount,
        CAST(SUM(ISNULL(VatBase, 0)) AS decimal(18,4)) AS VatBase,
        CAST(SUM(ISNULL(VatAmt, 0)) AS decimal(18,4)) AS VatAmt
    FROM VATTrans
    WHERE TaxType = @TaxType AND TaxYear = CAST(@DisplayYear AS int)
    GROUP BY TaxYear, TaxMonth
    ORDER BY TaxMonth;
END
GO
