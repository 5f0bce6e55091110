-- Point-of-sale terminals (tills) and their settings (POSMachine / POSMachineBase).
CREATE TABLE POSMachine (
    POSID nvarchar(50) NOT NULL PRIMARY KEY,
    POSCode nvarchar(50) NULL,
    POSName nvarchar(255) NULL,
    POSNumber nvarchar(50) NULL,
    MaxMoney decimal(18,4) NULL,
    LastDocCode nvarchar(50) NULL,
    PrinterName nvarchar(255) NULL,
    EnableCashDrawer nvarchar(1) NULL,
    CashDrawerPort nvarchar(50) NULL,
    EnableCustomerDisplay nvarchar(1) NULL,
    CashInFormID nvarchar(50) NULL,
    CashOutFormID nvarchar(50) NULL,
    PromptPayFormID nvarchar(50) NULL,
    ReceiptFormID nvarchar(50) NULL,
    SummaryFormID nvarchar(50) NULL,
    OpenDrawerFormID nvarchar(50) NULL,
    ComputerActive nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE POSExistsPOSMachine
    @POSID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSMachine WHERE POSID = @POSID;
END
GO

CREATE PROCEDURE POSGetAllPOSMachine
AS
BEGIN
    SELECT POSID, POSCode, POSName, POSNumber, MaxMoney, LastDocCode, PrinterName, EnableCashDrawer, CashDrawerPort, EnableCustomerDisplay, CashInFormID, CashOutFormID, PromptPayFormID, ReceiptFormID, SummaryFormID, OpenDrawerFormID, ComputerActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM POSMachine;
END
GO

CREATE PROCEDURE POSGetPOSMachine
    @POSID nvarchar(50)
AS
BEGIN
    SELECT POSID, POSCode, POSName, POSNumber, MaxMoney, LastDocCode, PrinterName, EnableCashDrawer, CashDrawerPort, EnableCustomerDisplay, CashInFormID, CashOutFormID, PromptPayFormID, ReceiptFormID, SummaryFormID, OpenDrawerFormID, ComputerActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM POSMachine
    WHERE POSID = @POSID;
END
GO

CREATE PROCEDURE POSAddPOSMachine
    @POSID nvarchar(50),
    @POSCode nvarchar(50),
    @POSName nvarchar(255),
    @POSNumber nvarchar(50),
    @MaxMoney decimal(18,4),
    @LastDocCode nvarchar(50),
    @PrinterName nvarchar(255),
    @EnableCashDrawer nvarchar(1),
    @CashDrawerPort nvarchar(50),
    @EnableCustomerDisplay nvarchar(1),
    @CashInFormID nvarchar(50),
    @CashOutFormID nvarchar(50),
    @PromptPayFormID nvarchar(50),
    @ReceiptFormID nvarchar(50),
    @SummaryFormID nvarchar(50),
    @OpenDrawerFormID nvarchar(50),
    @ComputerActive nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO POSMachine (POSID, POSCode, POSName, POSNumber, MaxMoney, LastDocCode, PrinterName, EnableCashDrawer, CashDrawerPort, EnableCustomerDisplay, CashInFormID, CashOutFormID, PromptPayFormID, ReceiptFormID, SummaryFormID, OpenDrawerFormID, ComputerActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@POSID, @POSCode, @POSName, @POSNumber, @MaxMoney, @LastDocCode, @PrinterName, @EnableCashDrawer, @CashDrawerPort, @EnableCustomerDisplay, @CashInFormID, @CashOutFormID, @PromptPayFormID, @ReceiptFormID, @SummaryFormID, @OpenDrawerFormID, @ComputerActive, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE POSUpdatePOSMachine
    @POSID nvarchar(50),
    @POSCode nvarchar(50),
    @POSName nvarchar(255),
    @POSNumber nvarchar(50),
    @MaxMoney decimal(18,4),
    @LastDocCode nvarchar(50),
    @PrinterName nvarchar(255),
    @EnableCashDrawer nvarchar(1),
    @CashDrawerPort nvarchar(50),
    @EnableCustomerDisplay nvarchar(1),
    @CashInFormID nvarchar(50),
    @CashOutFormID nvarchar(50),
    @PromptPayFormID nvarchar(50),
    @ReceiptFormID nvarchar(50),
    @SummaryFormID nvarchar(50),
    @OpenDrawerFormID nvarchar(50),
    @ComputerActive nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE POSMachine
    SET POSCode = @POSCode,
        POSName = @POSName,
        POSNumber = @POSNumber,
        MaxMoney = @MaxMoney,
        LastDocCode = @LastDocCode,
        PrinterName = @PrinterName,
        EnableCashDrawer = @EnableCashDrawer,
        CashDrawerPort = @CashDrawerPort,
        EnableCustomerDisplay = @EnableCustomerDisplay,
        CashInFormID = @CashInFormID,
        CashOutFormID = @CashOutFormID,
        PromptPayFormID = @PromptPayFormID,
        ReceiptFormID = @ReceiptFormID,
        SummaryFormID = @SummaryFormID,
        OpenDrawerFormID = @OpenDrawerFormID,
        ComputerActive = @ComputerActive,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE POSID = @POSID;
END
GO

CREATE PROCEDURE POSDeletePOSMachine
    @POSID nvarchar(50)
AS
BEGIN
    DELETE FROM POSMachine WHERE POSID = @POSID;
END
GO

-- How many tills there are.
CREATE PROCEDURE POSRowCountPOSMachine
AS
BEGIN
    SELECT COUNT(*) FROM POSMachine;
END
GO

-- The rows of the till search grid, POSID first (the caller makes it the key).
CREATE PROCEDURE POSGetAllPOSMachineSearch
AS
BEGIN
    SELECT POSID, POSCode, POSName, POSNumber, MaxMoney, ComputerActive, Remark
    FROM POSMachine
    ORDER BY POSCode;
END
GO

-- Records which computer runs the till.
CREATE PROCEDURE POSUpdateComputerActivePOSMachine
    @POSID nvarchar(50),
    @ComputerActive nvarchar(200)
AS
BEGIN
    UPDATE POSMachine SET ComputerActive = @ComputerActive WHERE POSID = @POSID;
END
GO

-- Which computer runs the till, through @ComputerActive (NULL when the till is unknown).
CREATE PROCEDURE POSGetComputerActivePOSMachine
    @POSID nvarchar(50),
    @ComputerActive nvarchar(200) OUTPUT
AS
BEGIN
    SET @ComputerActive = NULL;
    SELECT @ComputerActive = ComputerActive FROM POSMachine WHERE POSID = @POSID;
END
GO

-- How many OTHER tills (not @POSID) already have this code.
CREATE PROCEDURE POSExistsPOSMachine_ByPOSCode
    @POSID nvarchar(50),
    @POSCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSMachine
    WHERE POSCode = @POSCode AND POSID <> @POSID;
END
GO

-- The id of the till with this code through @POSID (left NULL when no till has it).
CREATE PROCEDURE POSExistsPOSMachine_ByPOSCodeOnly
    @POSID nvarchar(50) OUTPUT,
    @POSCode nvarchar(50)
AS
BEGIN
    SET @POSID = NULL;
    SELECT @POSID = POSID FROM POSMachine WHERE POSCode = @POSCode;
END
GO

-- @Result = 1 when the cash in the till's drawer on the day of @DocDate is above the till's
-- MaxMoney: the cash taken by the till's sales documents (SOSale.Cash) of that day; cancelled
-- documents do not count. Payments by transfer (POSTransferMoney) go to a bank book, not the drawer.
CREATE PROCEDURE POSDrawerMoneyExceed
    @POSID nvarchar(50),
    @DocDate datetime,
    @Result bit OUTPUT
AS
BEGIN
    DECLARE @MaxMoney decimal(18,4);
    DECLARE @Cash decimal(18,4);
    SET @MaxMoney = 0;
    SET @Cash = 0;
    SELECT @MaxMoney = ISNULL(MaxMoney, 0) FROM POSMachine WHERE POSID = @POSID;
    SELECT @Cash = ISNULL(SUM(s.Cash), 0)
    FROM SOSale s
    WHERE s.POSID = @POSID
        AND YEAR(s.DocDate) = YEAR(@DocDate) AND MONTH(s.DocDate) = MONTH(@DocDate) AND DAY(s.DocDate) = DAY(@DocDate)
        AND ISNULL(s.IsCanceled, 'N') <> 'Y';
    IF @Cash > @MaxMoney
    BEGIN
        SET @Result = 1;
    END
    ELSE
    BEGIN
        SET @Result = 0;
    END
END
GO

-- How many sales documents were made on the till.
CREATE PROCEDURE POSUsedPOSMachine
    @POSID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
    SELECT @HaveUsed = COUNT(*) FROM SOSale WHERE POSID = @POSID;
END
GO
