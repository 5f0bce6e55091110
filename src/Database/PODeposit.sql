CREATE TABLE PODeposit (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    TaxCode nvarchar(50) NULL,
    TaxDate datetime NULL,
    DocIDRef nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    ContactID nvarchar(50) NULL,
    ValidDay int NULL,
    ExpireDate datetime NULL,
    ProductType nvarchar(50) NULL,
    VatType nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    Amt decimal(18,4) NULL,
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

CREATE PROCEDURE POExistsPODeposit
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM PODeposit WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POGetAllPODeposit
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
        ValidDay,
        ExpireDate,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Amt,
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
    FROM PODeposit
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE POGetPODeposit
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
        ValidDay,
        ExpireDate,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Amt,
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
    FROM PODeposit
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POAddPODeposit
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @ValidDay int,
    @ExpireDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Amt decimal(18,4),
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
    INSERT INTO PODeposit (
        DocID,
        DocCode,
        DocDate,
        TaxCode,
        TaxDate,
        DocIDRef,
        VendorID,
        ContactID,
        ValidDay,
        ExpireDate,
        ProductType,
        VatType,
        DeptID,
        ProjectID,
        Amt,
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
        @ValidDay,
        @ExpireDate,
        @ProductType,
        @VatType,
        @DeptID,
        @ProjectID,
        @Amt,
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

CREATE PROCEDURE POUpdatePODeposit
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @TaxCode nvarchar(50),
    @TaxDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @ValidDay int,
    @ExpireDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Amt decimal(18,4),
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
    UPDATE PODeposit SET
        DocCode = @DocCode,
        DocDate = @DocDate,
        TaxCode = @TaxCode,
        TaxDate = @TaxDate,
        DocIDRef = @DocIDRef,
        VendorID = @VendorID,
        ContactID = @ContactID,
        ValidDay = @ValidDay,
        ExpireDate = @ExpireDate,
        ProductType = @ProductType,
        VatType = @VatType,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        Amt = @Amt,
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

CREATE PROCEDURE PODeletePODeposit
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM PODeposit WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PORowCountPODeposit
AS
BEGIN
    SELECT COUNT(*) FROM PODeposit;
END
GO

CREATE PROCEDURE POExistsPODeposit_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    -- Another document (not this one) already has the code.
    SELECT COUNT(*) FROM PODeposit WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

CREATE PROCEDURE POExistsPODeposit_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    -- The id of the document with this code; left NULL when none has it.
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM PODeposit WHERE DocCode = @DocCode;
END
GO

CREATE PROCEDURE POGetAllPODepositSearch
AS
BEGIN
    -- The search grid: one row a document, newest first, with the vendor's code and name.
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.ExpireDate,
        h.VendorID,
        CMVendor.VendorCode,
        CMVendor.VendorName,
        h.GrandTotal,
        h.IsCanceled,
        h.Remark
    FROM PODeposit h
    LEFT JOIN CMVendor ON CMVendor.VendorID = h.VendorID
    ORDER BY h.DocDate DESC, h.DocCode DESC;
END
GO

CREATE PROCEDURE POUsedPODeposit
    @DocID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows of other documents refer to this document (vPODocUse).
    SELECT @HaveUsed = COUNT(*) FROM vPODocUse
    WHERE DocID = @DocID AND (UsedByDocID IS NULL OR UsedByDocID <> @DocID);
END
GO

CREATE PROCEDURE POGetAllPODepositRemainSearch
    @VendorID nvarchar(50),
    @DocID nvarchar(50)
AS
BEGIN
    -- The vendor's deposits (not canceled) not yet used up: the deposit amount (Amt, the amount
    -- before VAT that purchases and payments deduct as their DepositAmt) less what the deduction
    -- lines (PODepositTrans, DocIDDT = the deposit) of other documents took. The document @DocID,
    -- the one being edited ("N/A" for none), and canceled documents are left out.
    WITH Deducted (DocIDDT, Amt) AS (
        SELECT t.DocIDDT, SUM(ISNULL(t.AmtDeduct, 0))
        FROM PODepositTrans t
        WHERE ISNULL(t.DocID, N'') <> @DocID
          AND NOT EXISTS (SELECT c.DocID FROM POCash c WHERE c.DocID = t.DocID AND c.IsCanceled = N'Y')
          AND NOT EXISTS (SELECT r.DocID FROM POCredit r WHERE r.DocID = t.DocID AND r.IsCanceled = N'Y')
          AND NOT EXISTS (SELECT p.DocID FROM POPayment p WHERE p.DocID = t.DocID AND p.IsCanceled = N'Y')
        GROUP BY t.DocIDDT
    )
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.ExpireDate,
        h.VendorID,
        CAST(ISNULL(h.Amt, 0) AS decimal(18,4)) AS Amt,
        CAST(ISNULL(h.Amt, 0) - ISNULL(d.Amt, 0) AS decimal(18,4)) AS AmtRemain,
        h.Remark
    FROM PODeposit h
    LEFT JOIN Deducted d ON d.DocIDDT = h.DocID
    WHERE h.VendorID = @VendorID
      AND ISNULL(h.IsCanceled, N'N') <> N'Y'
      AND ISNULL(h.Amt, 0) - ISNULL(d.Amt, 0) > 0
    ORDER BY h.DocDate, h.DocCode;
END
GO
