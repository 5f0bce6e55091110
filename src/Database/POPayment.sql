CREATE TABLE POPayment (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    TaxCode nvarchar(50) NULL,
    TaxDate datetime NULL,
    DocIDRef nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    ContactID nvarchar(50) NULL,
    EmpID nvarchar(50) NULL,
    ProductType nvarchar(50) NULL,
    VatType nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    Total decimal(18,4) NULL,
    DepositAmt decimal(18,4) NULL,
    VatBase decimal(18,4) NULL,
    VatRate decimal(18,4) NULL,
    VatAmt decimal(18,4) NULL,
    GrandTotal decimal(18,4) NULL,
    Cash decimal(18,4) NULL,
    Cheque decimal(18,4) NULL,
    TransferPayment decimal(18,4) NULL,
    BankFee decimal(18,4) NULL,
    Expense decimal(18,4) NULL,
    Income decimal(18,4) NULL,
    WithholdingTax decimal(18,4) NULL,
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

CREATE PROCEDURE POExistsPOPayment
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POPayment WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POGetAllPOPayment
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Total,
        DepositAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        Cash,
        Cheque,
        TransferPayment,
        BankFee,
        Expense,
        Income,
        WithholdingTax,
        AutoVat,
        IsCanceled,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM POPayment
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE POGetPOPayment
    @DocID nvarchar(50)
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Total,
        DepositAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        Cash,
        Cheque,
        TransferPayment,
        BankFee,
        Expense,
        Income,
        WithholdingTax,
        AutoVat,
        IsCanceled,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM POPayment
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POAddPOPayment
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @EmpID nvarchar(50),
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Total decimal(18,4),
    @DepositAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @Cash decimal(18,4),
    @Cheque decimal(18,4),
    @TransferPayment decimal(18,4),
    @BankFee decimal(18,4),
    @Expense decimal(18,4),
    @Income decimal(18,4),
    @WithholdingTax decimal(18,4),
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
    INSERT INTO POPayment (
        DocID,
        DocCode,
        DocDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        EmpID,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Total,
        DepositAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        Cash,
        Cheque,
        TransferPayment,
        BankFee,
        Expense,
        Income,
        WithholdingTax,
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
        @TaxCode,
        @TaxDate,
        @DocIDRef,
        @VendorID,
        @ContactID,
        @EmpID,
        @ProductType,
        @VatType,
        @DeptID,
        @ProjectID,
        @Total,
        @DepositAmt,
        @VatBase,
        @VatRate,
        @VatAmt,
        @GrandTotal,
        @Cash,
        @Cheque,
        @TransferPayment,
        @BankFee,
        @Expense,
        @Income,
        @WithholdingTax,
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

CREATE PROCEDURE POUpdatePOPayment
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @EmpID nvarchar(50),
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Total decimal(18,4),
    @DepositAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @Cash decimal(18,4),
    @Cheque decimal(18,4),
    @TransferPayment decimal(18,4),
    @BankFee decimal(18,4),
    @Expense decimal(18,4),
    @Income decimal(18,4),
    @WithholdingTax decimal(18,4),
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
    UPDATE POPayment SET
        DocCode = @DocCode,
        DocDate = @DocDate,
        TaxCode = @TaxCode,
        TaxDate = @TaxDate,
        DocIDRef = @DocIDRef,
        VendorID = @VendorID,
        ContactID = @ContactID,
        EmpID = @EmpID,
        ProductType = @ProductType,
        VatType = @VatType,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        Total = @Total,
        DepositAmt = @DepositAmt,
        VatBase = @VatBase,
        VatRate = @VatRate,
        VatAmt = @VatAmt,
        GrandTotal = @GrandTotal,
        Cash = @Cash,
        Cheque = @Cheque,
        TransferPayment = @TransferPayment,
        BankFee = @BankFee,
        Expense = @Expense,
        Income = @Income,
        WithholdingTax = @WithholdingTax,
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

CREATE PROCEDURE PODeletePOPayment
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM POPayment WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PORowCountPOPayment
AS
BEGIN
    SELECT COUNT(*) FROM POPayment;
END
GO

CREATE PROCEDURE POExistsPOPayment_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    -- Another document (not this one) already has the code.
    SELECT COUNT(*) FROM POPayment WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

CREATE PROCEDURE POExistsPOPayment_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    -- The id of the document with this code; left NULL when none has it.
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM POPayment WHERE DocCode = @DocCode;
END
GO

CREATE PROCEDURE POGetAllPOPaymentSearch
AS
BEGIN
    -- The search grid: one row a document, newest first, with the vendor's code and name.
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.VendorID,
        CMVendor.VendorCode,
        CMVendor.VendorName,
        h.GrandTotal,
        h.IsCanceled,
        h.Remark
    FROM POPayment h
    LEFT JOIN CMVendor ON CMVendor.VendorID = h.VendorID
    ORDER BY h.DocDate DESC, h.DocCode DESC;
END
GO

CREATE PROCEDURE POUsedPOPayment
    @DocID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows of other documents refer to this document (vPODocUse).
    SELECT @HaveUsed = COUNT(*) FROM vPODocUse
    WHERE DocID = @DocID AND (UsedByDocID IS NULL OR UsedByDocID <> @DocID);
END
GO

CREATE PROCEDURE POGetAllPOPaymentRemainSearch
    @VendorID nvarchar(50),
    @DocID nvarchar(50)
AS
BEGIN
    -- The vendor's credit purchases (not canceled) not yet paid in full: GrandTotal less what the
    -- lines (POPaymentDT, DocIDDT = the purchase) of other payments, not canceled, paid. The
    -- payment @DocID, the one being edited ("N/A" for none), is left out.
    WITH Paid (DocIDDT, Amt) AS (
        SELECT d.DocIDDT, SUM(ISNULL(d.AmtPayment, 0))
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
        CAST(ISNULL(h.GrandTotal, 0) AS decimal(18,4)) AS Amt,
        CAST(ISNULL(h.GrandTotal, 0) - ISNULL(p.Amt, 0) AS decimal(18,4)) AS AmtRemain,
        h.Remark
    FROM POCredit h
    LEFT JOIN Paid p ON p.DocIDDT = h.DocID
    WHERE h.VendorID = @VendorID
      AND ISNULL(h.IsCanceled, N'N') <> N'Y'
      AND ISNULL(h.GrandTotal, 0) - ISNULL(p.Amt, 0) > 0
    ORDER BY h.DocDate, h.DocCode;
END
GO
