-- Payments of a document DocID by bank transfer / PromptPay into a bank book (BookID), one line
-- each (POSTransferMoney / POSTransferMoneyBase). This money never enters a till's drawer.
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

CREATE PROCEDURE POSExistsPOSTransferMoney
    @ID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSTransferMoney WHERE ID = @ID;
END
GO

CREATE PROCEDURE POSGetAllPOSTransferMoney
AS
BEGIN
    SELECT ID, DocID, BookID, PromptPay, Amount, Remark, ListNo
    FROM POSTransferMoney;
END
GO

CREATE PROCEDURE POSGetPOSTransferMoney
    @ID nvarchar(50)
AS
BEGIN
    SELECT ID, DocID, BookID, PromptPay, Amount, Remark, ListNo
    FROM POSTransferMoney
    WHERE ID = @ID;
END
GO

CREATE PROCEDURE POSAddPOSTransferMoney
    @ID nvarchar(50),
    @DocID nvarchar(50),
    @BookID nvarchar(50),
    @PromptPay nvarchar(50),
    @Amount decimal(18,4),
    @Remark nvarchar(500),
    @ListNo int
AS
BEGIN
    INSERT INTO POSTransferMoney (ID, DocID, BookID, PromptPay, Amount, Remark, ListNo)
    VALUES (@ID, @DocID, @BookID, @PromptPay, @Amount, @Remark, @ListNo);
END
GO

CREATE PROCEDURE POSUpdatePOSTransferMoney
    @ID nvarchar(50),
    @DocID nvarchar(50),
    @BookID nvarchar(50),
    @PromptPay nvarchar(50),
    @Amount decimal(18,4),
    @Remark nvarchar(500),
    @ListNo int
AS
BEGIN
    UPDATE POSTransferMoney
    SET DocID = @DocID,
        BookID = @BookID,
        PromptPay = @PromptPay,
        Amount = @Amount,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE ID = @ID;
END
GO

CREATE PROCEDURE POSDeletePOSTransferMoney
    @ID nvarchar(50)
AS
BEGIN
    DELETE FROM POSTransferMoney WHERE ID = @ID;
END
GO
