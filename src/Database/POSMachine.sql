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
