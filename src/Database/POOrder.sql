CREATE TABLE POOrder (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    DocIDRef nvarchar(50) NULL,
    VendorID nvarchar(50) NULL,
    ContactID nvarchar(50) NULL,
    ReqID nvarchar(50) NULL,
    VendorQuote nvarchar(50) NULL,
    CreditDay int NULL,
    DueDate datetime NULL,
    ShipDate datetime NULL,
    ReqInTime int NULL,
    ReqInDate datetime NULL,
    ProductType nvarchar(50) NULL,
    VatType nvarchar(50) NULL,
    TransportID nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    Amt decimal(18,4) NULL,
    DiscFormula nvarchar(50) NULL,
    DiscAmt decimal(18,4) NULL,
    VatBase decimal(18,4) NULL,
    VatRate decimal(18,4) NULL,
    VatAmt decimal(18,4) NULL,
    GrandTotal decimal(18,4) NULL,
    IsCanceled nvarchar(1) NULL,
    IsClear nvarchar(1) NULL,
    RemarkClear nvarchar(255) NULL,
    TotalTextThai nvarchar(255) NULL,
    TotalTextEng nvarchar(255) NULL,
    Remark nvarchar(255) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE POExistsPOOrder
    @DocID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POOrder WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POGetAllPOOrder
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        DocIDRef,
        VendorID,
        ContactID,
        ReqID,
        VendorQuote,
        CreditDay,
        DueDate,
        ShipDate,
        ReqInTime,
        ReqInDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        IsCanceled,
        IsClear,
        RemarkClear,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM POOrder
    ORDER BY DocDate, DocCode;
END
GO

CREATE PROCEDURE POGetPOOrder
    @DocID nvarchar(50)
AS
BEGIN
    SELECT
        DocID,
        DocCode,
        DocDate,
        DocIDRef,
        VendorID,
        ContactID,
        ReqID,
        VendorQuote,
        CreditDay,
        DueDate,
        ShipDate,
        ReqInTime,
        ReqInDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        IsCanceled,
        IsClear,
        RemarkClear,
        TotalTextThai,
        TotalTextEng,
        Remark,
        CreateBy,
        CreateDate,
        ModifyBy,
        ModifyDate
    FROM POOrder
    WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE POAddPOOrder
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @ReqID nvarchar(50),
    @VendorQuote nvarchar(50),
    @CreditDay int,
    @DueDate datetime,
    @ShipDate datetime,
    @ReqInTime int,
    @ReqInDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @TransportID nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Amt decimal(18,4),
    @DiscFormula nvarchar(50),
    @DiscAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @IsCanceled nvarchar(1),
    @IsClear nvarchar(1),
    @RemarkClear nvarchar(255),
    @TotalTextThai nvarchar(255),
    @TotalTextEng nvarchar(255),
    @Remark nvarchar(255),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO POOrder (
        DocID,
        DocCode,
        DocDate,
        DocIDRef,
        VendorID,
        ContactID,
        ReqID,
        VendorQuote,
        CreditDay,
        DueDate,
        ShipDate,
        ReqInTime,
        ReqInDate,
        ProductType,
        VatType,
        TransportID,
        DeptID,
        ProjectID,
        Amt,
        DiscFormula,
        DiscAmt,
        VatBase,
        VatRate,
        VatAmt,
        GrandTotal,
        IsCanceled,
        IsClear,
        RemarkClear,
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
        @DocIDRef,
        @VendorID,
        @ContactID,
        @ReqID,
        @VendorQuote,
        @CreditDay,
        @DueDate,
        @ShipDate,
        @ReqInTime,
        @ReqInDate,
        @ProductType,
        @VatType,
        @TransportID,
        @DeptID,
        @ProjectID,
        @Amt,
        @DiscFormula,
        @DiscAmt,
        @VatBase,
        @VatRate,
        @VatAmt,
        @GrandTotal,
        @IsCanceled,
        @IsClear,
        @RemarkClear,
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

CREATE PROCEDURE POUpdatePOOrder
    @DocID nvarchar(50),
    @DocCode nvarchar(50),
    @DocDate datetime,
    @DocIDRef nvarchar(50),
    @VendorID nvarchar(50),
    @ContactID nvarchar(50),
    @ReqID nvarchar(50),
    @VendorQuote nvarchar(50),
    @CreditDay int,
    @DueDate datetime,
    @ShipDate datetime,
    @ReqInTime int,
    @ReqInDate datetime,
    @ProductType nvarchar(50),
    @VatType nvarchar(50),
    @TransportID nvarchar(50),
    @DeptID nvarchar(50),
    @ProjectID nvarchar(50),
    @Amt decimal(18,4),
    @DiscFormula nvarchar(50),
    @DiscAmt decimal(18,4),
    @VatBase decimal(18,4),
    @VatRate decimal(18,4),
    @VatAmt decimal(18,4),
    @GrandTotal decimal(18,4),
    @IsCanceled nvarchar(1),
    @IsClear nvarchar(1),
    @RemarkClear nvarchar(255),
    @TotalTextThai nvarchar(255),
    @TotalTextEng nvarchar(255),
    @Remark nvarchar(255),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE POOrder SET
        DocCode = @DocCode,
        DocDate = @DocDate,
        DocIDRef = @DocIDRef,
        VendorID = @VendorID,
        ContactID = @ContactID,
        ReqID = @ReqID,
        VendorQuote = @VendorQuote,
        CreditDay = @CreditDay,
        DueDate = @DueDate,
        ShipDate = @ShipDate,
        ReqInTime = @ReqInTime,
        ReqInDate = @ReqInDate,
        ProductType = @ProductType,
        VatType = @VatType,
        TransportID = @TransportID,
        DeptID = @DeptID,
        ProjectID = @ProjectID,
        Amt = @Amt,
        DiscFormula = @DiscFormula,
        DiscAmt = @DiscAmt,
        VatBase = @VatBase,
        VatRate = @VatRate,
        VatAmt = @VatAmt,
        GrandTotal = @GrandTotal,
        IsCanceled = @IsCanceled,
        IsClear = @IsClear,
        RemarkClear = @RemarkClear,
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

CREATE PROCEDURE PODeletePOOrder
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM POOrder WHERE DocID = @DocID;
END
GO

CREATE PROCEDURE PORowCountPOOrder
AS
BEGIN
    SELECT COUNT(*) FROM POOrder;
END
GO

CREATE PROCEDURE POExistsPOOrder_ByDocCode
    @DocID nvarchar(50),
    @DocCode nvarchar(50)
AS
BEGIN
    -- Another document (not this one) already has the code.
    SELECT COUNT(*) FROM POOrder WHERE DocCode = @DocCode AND DocID <> @DocID;
END
GO

CREATE PROCEDURE POExistsPOOrder_ByDocCodeOnly
    @DocID nvarchar(50) OUTPUT,
    @DocCode nvarchar(50)
AS
BEGIN
    -- The id of the document with this code; left NULL when none has it.
    SET @DocID = NULL;
    SELECT @DocID = DocID FROM POOrder WHERE DocCode = @DocCode;
END
GO

CREATE PROCEDURE POGetAllPOOrderSearch
AS
BEGIN
    -- The search grid: one row a document, newest first, with the vendor's code and name.
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.DueDate,
        h.VendorID,
        CMVendor.VendorCode,
        CMVendor.VendorName,
        h.GrandTotal,
        h.IsCanceled,
        h.Remark
    FROM POOrder h
    LEFT JOIN CMVendor ON CMVendor.VendorID = h.VendorID
    ORDER BY h.DocDate DESC, h.DocCode DESC;
END
GO

CREATE PROCEDURE POUsedPOOrder
    @DocID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows of other documents refer to this document (vPODocUse).
    SELECT @HaveUsed = COUNT(*) FROM vPODocUse
    WHERE DocID = @DocID AND (UsedByDocID IS NULL OR UsedByDocID <> @DocID);
END
GO

CREATE PROCEDURE POGetAllPOOrderRemainSearch
    @VendorID nvarchar(50),
    @DocID nvarchar(50)
AS
BEGIN
    -- The vendor's orders (not canceled, not cleared) that still have quantities not received:
    -- for each product of an order, the quantity ordered less the quantity of the cash and credit
    -- purchases made from it (their DocIDRef, not canceled). The purchase @DocID, the one being
    -- edited, is left out of the received quantities ("N/A" when there is none).
    WITH Ordered (DocID, ProductID, Qty) AS (
        SELECT d.DocID, d.ProductID, SUM(ISNULL(d.AmtQty, 0))
        FROM POOrderDT d
        INNER JOIN POOrder h ON h.DocID = d.DocID
        WHERE h.VendorID = @VendorID
          AND ISNULL(h.IsCanceled, N'N') <> N'Y'
          AND ISNULL(h.IsClear, N'N') <> N'Y'
        GROUP BY d.DocID, d.ProductID
    ),
    ByCash (DocIDRef, ProductID, Qty) AS (
        SELECT h.DocIDRef, d.ProductID, SUM(ISNULL(d.AmtQty, 0))
        FROM POCashDT d
        INNER JOIN POCash h ON h.DocID = d.DocID
        WHERE h.DocIDRef IS NOT NULL
          AND h.DocID <> @DocID
          AND ISNULL(h.IsCanceled, N'N') <> N'Y'
        GROUP BY h.DocIDRef, d.ProductID
    ),
    ByCredit (DocIDRef, ProductID, Qty) AS (
        SELECT h.DocIDRef, d.ProductID, SUM(ISNULL(d.AmtQty, 0))
        FROM POCreditDT d
        INNER JOIN POCredit h ON h.DocID = d.DocID
        WHERE h.DocIDRef IS NOT NULL
          AND h.DocID <> @DocID
          AND ISNULL(h.IsCanceled, N'N') <> N'Y'
        GROUP BY h.DocIDRef, d.ProductID
    ),
    Remain (DocID, QtyOrder, QtyRemain) AS (
        SELECT o.DocID, o.Qty, o.Qty - ISNULL(c.Qty, 0) - ISNULL(r.Qty, 0)
        FROM Ordered o
        LEFT JOIN ByCash c ON c.DocIDRef = o.DocID AND c.ProductID = o.ProductID
        LEFT JOIN ByCredit r ON r.DocIDRef = o.DocID AND r.ProductID = o.ProductID
    )
    SELECT
        h.DocID,
        h.DocCode,
        h.DocDate,
        h.DueDate,
        h.VendorID,
        h.GrandTotal,
        CAST(SUM(m.QtyOrder) AS decimal(18,4)) AS AmtQty,
        CAST(SUM(CASE WHEN m.QtyRemain > 0 THEN m.QtyRemain ELSE 0 END) AS decimal(18,4)) AS AmtRemain,
        h.Remark
    FROM POOrder h
    INNER JOIN Remain m ON m.DocID = h.DocID
    GROUP BY h.DocID, h.DocCode, h.DocDate, h.DueDate, h.VendorID, h.GrandTotal, h.Remark
    HAVING SUM(CASE WHEN m.QtyRemain > 0 THEN 1 ELSE 0 END) > 0
    ORDER BY h.DocDate, h.DocCode;
END
GO
