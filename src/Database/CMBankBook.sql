CREATE TABLE CMBankBook (
    BookID nvarchar(50) NOT NULL PRIMARY KEY,
    BookCode nvarchar(50) NULL,
    BookName nvarchar(200) NULL,
    BookNameEng nvarchar(200) NULL,
    BankID nvarchar(50) NULL,
    BranchName nvarchar(200) NULL,
    PromptPay nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMBankBook
    @BookID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook WHERE BookID = @BookID;
END
GO
CREATE PROCEDURE CMGetAllCMBankBook
AS
BEGIN
    SELECT BookID, BookCode, BookName, BookNameEng, BankID, BranchName, PromptPay, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankBook ORDER BY BookCode;
END
GO
CREATE PROCEDURE CMGetCMBankBook
    @BookID nvarchar(50)
AS
BEGIN
    SELECT BookID, BookCode, BookName, BookNameEng, BankID, BranchName, PromptPay, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankBook
    WHERE BookID = @BookID;
END
GO
CREATE PROCEDURE CMAddCMBankBook
    @BookID nvarchar(50),
    @BookCode nvarchar(50),
    @BookName nvarchar(200),
    @BookNameEng nvarchar(200),
    @BankID nvarchar(50),
    @BranchName nvarchar(200),
    @PromptPay nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMBankBook (BookID, BookCode, BookName, BookNameEng, BankID, BranchName, PromptPay, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@BookID, @BookCode, @BookName, @BookNameEng, @BankID, @BranchName, @PromptPay, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMBankBook
    @BookID nvarchar(50),
    @BookCode nvarchar(50),
    @BookName nvarchar(200),
    @BookNameEng nvarchar(200),
    @BankID nvarchar(50),
    @BranchName nvarchar(200),
    @PromptPay nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMBankBook
    SET BookCode = @BookCode,
        BookName = @BookName,
        BookNameEng = @BookNameEng,
        BankID = @BankID,
        BranchName = @BranchName,
        PromptPay = @PromptPay,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE BookID = @BookID;
END
GO
CREATE PROCEDURE CMDeleteCMBankBook
    @BookID nvarchar(50)
AS
BEGIN
    DELETE FROM CMBankBook WHERE BookID = @BookID;
END
GO
CREATE PROCEDURE CMRowCountCMBankBook
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook;
END
GO
CREATE PROCEDURE CMGetAllCMBankBookSearch
AS
BEGIN
    SELECT b.BookID, b.BookCode, b.BookName, b.BookNameEng, b.BankID, k.BankName, b.BranchName, b.PromptPay
    FROM CMBankBook b
    LEFT JOIN CMBank k ON k.BankID = b.BankID
    ORDER BY b.BookCode;
END
GO
CREATE PROCEDURE CMGetNameCMBankBook_ByBookID
    @BookID nvarchar(50),
    @BookName nvarchar(200) OUTPUT
AS
BEGIN
    SET @BookName = NULL;
    SELECT @BookName = BookName FROM CMBankBook WHERE BookID = @BookID;
END
GO
CREATE PROCEDURE CMExistsCMBankBook_ByBookCode
    @BookID nvarchar(50),
    @BookCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook WHERE BookCode = @BookCode AND BookID <> @BookID;
END
GO
CREATE PROCEDURE CMExistsCMBankBook_ByBookCodeOnly
    @BookID varchar(50) OUTPUT,
    @BookCode nvarchar(50)
AS
BEGIN
    SET @BookID = NULL;
    SELECT @BookID = BookID FROM CMBankBook WHERE BookCode = @BookCode;
END
GO
CREATE PROCEDURE CMExistsCMBankBook_ByBookName
    @BookID nvarchar(50),
    @BookName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook WHERE BookName = @BookName AND BookID <> @BookID;
END
GO
CREATE PROCEDURE CMExistsCMBankBook_ByBookNameEng
    @BookID nvarchar(50),
    @BookNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook WHERE BookNameEng = @BookNameEng AND BookID <> @BookID;
END
GO
-- How many rows of other tables refer to this BookID: CQCheque, CQTransfer, POSTransferMoney.
CREATE PROCEDURE CMUsedCMBankBook
    @BookID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    DECLARE @Count bigint;
    SET @HaveUsed = 0;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CQCheque WHERE BookID = @BookID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CQTransfer WHERE BookID = @BookID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM POSTransferMoney WHERE BookID = @BookID;
    SET @HaveUsed = @HaveUsed + @Count;
END
GO
CREATE PROCEDURE CMExistsCMBankBook_ByPromptPay
    @BookID nvarchar(50),
    @PromptPay nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBook WHERE PromptPay = @PromptPay AND BookID <> @BookID;
END
GO
-- The book's balance: the money that came into it less the money that went out of it.
-- In: a customer's transfer (CQTransfer with no VendorID) less its fee, a customer's cheque
-- (CQCheque with no VendorID), a payment by transfer taken at the till (POSTransferMoney.Amount).
-- Out: a transfer to a vendor plus its fee, a cheque paid to a vendor.
CREATE PROCEDURE CMGetBalanceCMBankBook_ByBookID
    @BookID nvarchar(50),
    @Balance decimal(16,4) OUTPUT
AS
BEGIN
    DECLARE @Amount decimal(18,4);
    SET @Balance = 0;
    SET @Amount = 0;
    SELECT @Amount = ISNULL(SUM(CASE WHEN VendorID IS NULL THEN ISNULL(Total, 0) - ISNULL(Fee, 0) ELSE 0 - ISNULL(Total, 0) - ISNULL(Fee, 0) END), 0)
    FROM CQTransfer WHERE BookID = @BookID;
    SET @Balance = @Balance + @Amount;
    SET @Amount = 0;
    SELECT @Amount = ISNULL(SUM(CASE WHEN VendorID IS NULL THEN ISNULL(ChqTotal, 0) ELSE 0 - ISNULL(ChqTotal, 0) END), 0)
    FROM CQCheque WHERE BookID = @BookID;
    SET @Balance = @Balance + @Amount;
    SET @Amount = 0;
    SELECT @Amount = ISNULL(SUM(ISNULL(Amount, 0)), 0)
    FROM POSTransferMoney WHERE BookID = @BookID;
    SET @Balance = @Balance + @Amount;
END
GO
