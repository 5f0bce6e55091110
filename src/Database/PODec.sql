CREATE TABLE PODec (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    InvCode nvarchar(50) NULL,
    InvDate datetime NULL,
    TaxCode nvarchar(50) NULL,
    TaxDate datetime NULL,
    DocIDRef nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    ContactID nvarchar(50) NULL,
    EmpID nvarchar(50) NULL,
    CreditDay int NULL,
    DueDate datetime NULL,
    ShipDate datetime NULL,
    ProductType nvarchar(50) NULL,
    VatType nvarchar(50) NULL,
    TransportID nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    StockEffect nvarchar(1) NULL,
    Amt decimal(18,4) NULL,
    DiscFormula nvarchar(50) NULL,
    DiscAmt decimal(18,4) NULL,
    VatBase decimal(18,4) NULL,
    VatRate decimal(18,4) NULL,
    VatAmt decimal(18,4) NULL,
    GrandTotal decimal(18,4) NULL,
    OriginalValue decimal(18,4) NULL,
    CorrectValue decimal(18,4) NULL,
    AutoVat nvarchar(1) NULL,
    IsCanceled nvarchar(1) NULL,
    TotalTextThai nvarchar(255) NULL,
    TotalTextEng nvarchar(255) NULL,
    Remark nvarchar(255) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE POExistsPODec
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM PODec WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POGetAllPODec
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        InvCode,
        InvDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        CreditDay,
        DueDate,
        ShipDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        StockEffect,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        OriginalValue,
        CorrectValue,
        AutoVat,
        IsCanceled,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM PODec
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE POGetPODec
    @DocID nvarchar(50)
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        InvCode,
        InvDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        CreditDay,
        DueDate,
        ShipDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        StockEffect,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        OriginalValue,
        CorrectValue,
        AutoVat,
        IsCanceled,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM PODec
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POAddPODec
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @InvCode nvarchar(50),
    @InvDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @EmpID nvarchar(50),
    @CreditDay int,
    @DueDate datetime,
    @ShipDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @TransportID nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @StockEffect nvarchar(1),
    @Amt decimal(18,4),
    @DiscFormula nvarchar(50),
    @DiscAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @OriginalValue decimal(18,4),
    @CorrectValue decimal(18,4),
    @AutoVat nvarchar(1),
    @IsCanceled nvarchar(1),
    @TotalTextThai nvarchar(255),
    @TotalTextEng nvarchar(255),
    @Remark nvarchar(255),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO PODec (
        DocID,
        DocCode,
        DocDate,
        InvCode,
        InvDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        CreditDay,
        DueDate,
        ShipDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        StockEffect,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        OriginalValue,
        CorrectValue,
        AutoVat,
        IsCanceled,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    ) VALUES (
        @DocID,
        @DocCode,
        @DocDate,
        @InvCode,
        @InvDate,
        @TaxCode,
        @TaxDate,
        @DocIDRef,
        @VendorID,
        @ContactID,
        @EmpID,
        @CreditDay,
        @DueDate,
        @ShipDate,
        @ProductType,
        @VatType,
        @TransportID,
        @DeptID,
        @ProjectID,
        @StockEffect,
        @Amt,
        @DiscFormula,
        @DiscAmt,
        @VatBase,
        @VatRate,
        @VatAmt,
        @GrandTotal,
        @OriginalValue,
        @CorrectValue,
        @AutoVat,
        @IsCanceled,
        @TotalTextThai,
        @TotalTextEng,
        @Remark,
        @CreateBy,
        @CreateDate,
        @ModifyBy,
        @ModifyDate
    );
END
GO

CREATE PROCEDURE POUpdatePODec
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @InvCode nvarchar(50),
    @InvDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @EmpID nvarchar(50),
    @CreditDay int,
    @DueDate datetime,
    @ShipDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @TransportID nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @StockEffect nvarchar(1),
    @Amt decimal(18,4),
    @DiscFormula nvarchar(50),
    @DiscAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @OriginalValue decimal(18,4),
    @CorrectValue decimal(18,4),
    @AutoVat nvarchar(1),
    @IsCanceled nvarchar(1),
    @TotalTextThai nvarchar(255),
    @TotalTextEng nvarchar(255),
    @Remark nvarchar(255),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE PODec SET
        DocCode = @DocCode,
        DocDate = @DocDate,
        InvCode = @InvCode,
        InvDate = @InvDate,
        TaxCode = @TaxCode,
        TaxDate = @TaxDate,
        DocIDRef = @DocIDRef,
        VendorID = @VendorID,
        ContactID = @ContactID,
        EmpID = @EmpID,
        CreditDay = @CreditDay,
        DueDate = @DueDate,
        ShipDate = @ShipDate,
        ProductType = @ProductType,
        VatType = @VatType,
        TransportID = @TransportID,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        StockEffect = @StockEffect,
        Amt = @Amt,
        DiscFormula = @DiscFormula,
        DiscAmt = @DiscAmt,
        VatBase = @VatBase,
        VatRate = @VatRate,
        VatAmt = @VatAmt,
        GrandTotal = @GrandTotal,
        OriginalValue = @OriginalValue,
        CorrectValue = @CorrectValue,
        AutoVat = @AutoVat,
        IsCanceled = @IsCanceled,
        TotalTextThai = @TotalTextThai,
        TotalTextEng = @TotalTextEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PODeletePODec
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM PODec WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PORowCountPODec
AS
BEGIN
    SELECT COUNT(*) FROM PODec;
END
GO

CREATE PROCEDURE POExistsPODec_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    -- Another document (not this one) already has the code.
    SELECT COUNT(*) FROM PODec WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

CREATE PROCEDURE POExistsPODec_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    -- The id of the document with this code; left NULL when none has it.
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM PODec WHERE DocCode = @DocCode;
END
GO

CREATE PROCEDURE POGetAllPODecSearch
AS
BEGIN
    -- The search grid: one row a document, newest first, with the vendor's code and name.
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.DocIDRef,
        h.DueDate,
        h.VendorID,
        CMVendor.VendorCode,
        CMVendor.VendorName,
        h.GrandTotal,
        h.IsCanceled,
        h.Remark
    FROM PODec h
    LEFT JOIN CMVendor ON CMVendor.VendorID = h.VendorID
    ORDER BY h.DocDate DESC, h.DocCode DESC;
END
GO

CREATE PROCEDURE POUsedPODec
    @DocID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows of other documents refer to this document (vPODocUse).
    SELECT @HaveUsed = COUNT(*) FROM vPODocUse
    WHERE DocID = @DocID AND (UsedByDocID IS NULL OR UsedByDocID <> @DocID);
END
GO

CREATE PROCEDURE POGetAllPOAdjustRemainSearch
    @VendorID nvarchar(50),
    @DocID nvarchar(50)
AS
BEGIN
    -- POPurchase.GetAllPOAdjustRemainSearch: the vendor's adjustments (PODec: returns and
    -- decreases, not canceled) still open, that is whose amount is not yet settled in full by the
    -- lines (POPaymentDT, DocIDDT = the adjustment) of other payments, not canceled. Amounts are
    -- compared without their sign, as a decrease may be kept negative. The payment @DocID, the
    -- one being edited ("N/A" for none), is left out.
    WITH Settled (DocIDDT, Amt) AS (
        SELECT d.DocIDDT, SUM(ABS(ISNULL(d.AmtPayment, 0)))
        FROM POPaymentDT d
        INNER JOIN POPayment p ON p.DocID = d.DocID
        WHERE p.DocID <> @DocID
          AND ISNULL(p.IsCanceled, N'N') <> N'Y'
        GROUP BY d.DocIDDT
    )
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.DueDate,
        h.ProductType,
        h.VatType,
        h.VendorID,
        h.DocIDRef,
        CAST(ISNULL(h.GrandTotal, 0) AS decimal(18,4)) AS Amt,
        CAST(ABS(ISNULL(h.GrandTotal, 0)) - ISNULL(s.Amt, 0) AS decimal(18,4)) AS AmtRemain,
        h.Remark
    FROM PODec h
    LEFT JOIN Settled s ON s.DocIDDT = h.DocID
    WHERE h.VendorID = @VendorID
      AND ISNULL(h.IsCanceled, N'N') <> N'Y'
      AND ABS(ISNULL(h.GrandTotal, 0)) - ISNULL(s.Amt, 0) > 0
    ORDER BY h.DocDate, h.DocCode;
END
GO
