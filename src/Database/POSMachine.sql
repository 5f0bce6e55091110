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
