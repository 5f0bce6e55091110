-- Sales document headers (cash sales, credit sales, debit and credit notes: DocType tells them apart).
-- Plain table: only the columns that the stock transfer (SOTransferToIC), the sale-bill view
-- (vSOSaleBill), the POS cash-drawer check (POSDrawerMoneyExceed: POSID, Cash) and the
-- Used... counts of other modules (MemberID: the member a sale names) read. StockEffect 'N' marks a document that moves no stock.
CREATE TABLE SOSale (
    DocID nvarchar(50) NOT NULL PRIMARY KEY,
    DocType nvarchar(50) NULL,
    DocCode nvarchar(50) NULL,
    DocDate datetime NULL,
    CustID nvarchar(50) NULL,
    MemberID nvarchar(50) NULL,
    POSID nvarchar(50) NULL,
    EmpID nvarchar(50) NULL,
    DeptID nvarchar(50) NULL,
    ProjectID nvarchar(50) NULL,
    StockEffect nvarchar(1) NULL,
    GrandTotal decimal(18,4) NULL,
    Cash decimal(18,4) NULL,
    IsCanceled nvarchar(1) NULL,
    Remark nvarchar(255) NULL
);
GO
