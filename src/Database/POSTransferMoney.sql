-- Money put into (positive Amount) or taken out of (negative Amount) a till, as lines of a
-- document DocID (POSTransferMoney / POSTransferMoneyBase).
CREATE TABLE POSTransferMoney (
    ID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    BookID nvarchar(50) NULL,
    PromptPay nvarchar(50) NULL,
    Amount decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    ListNo int NULL
);
GO
