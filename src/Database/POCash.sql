CREATE TABLE POCash (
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

CREATE PROCEDURE POExistsPOCash
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POCash WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POGetAllPOCash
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
    FROM POCash
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE POGetPOCash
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
    FROM POCash
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POAddPOCash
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
    INSERT INTO POCash (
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
        @InvCode,
        @InvDate,
        @TaxCode,
        @TaxDate,
        @DocIDRef,
        @VendorID,
        @ContactID,
        @EmpID,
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

CREATE PROCEDURE POUpdatePOCash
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
    UPDATE POCash SET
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

CREATE PROCEDURE PODeletePOCash
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM POCash WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PORowCountPOCash
AS
BEGIN
    SELECT COUNT(*) FROM POCash;
END
GO

CREATE PROCEDURE POExistsPOCash_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    -- Another document (not this one) already has the code.
    SELECT COUNT(*) FROM POCash WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

CREATE PROCEDURE POExistsPOCash_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    -- The id of the document with this code; left NULL when none has it.
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM POCash WHERE DocCode = @DocCode;
END
GO

CREATE PROCEDURE POGetAllPOCashSearch
AS
BEGIN
    -- The search grid: one row a document, newest first, with the vendor's code and name.
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.InvCode,
        h.VendorID,
        CMVendor.VendorCode,
        CMVendor.VendorName,
        h.GrandTotal,
        h.IsCanceled,
        h.Remark
    FROM POCash h
    LEFT JOIN CMVendor ON CMVendor.VendorID = h.VendorID
    ORDER BY h.DocDate DESC, h.DocCode DESC;
END
GO

CREATE PROCEDURE POUsedPOCash
    @DocID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows of other documents refer to this document (vPODocUse).
    SELECT @HaveUsed = COUNT(*) FROM vPODocUse
    WHERE DocID = @DocID AND (UsedByDocID IS NULL OR UsedByDocID <> @DocID);
END
GO
