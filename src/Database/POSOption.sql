-- Point-of-sale options (POSOption / POSOptionBase).
CREATE TABLE POSOption (
    OptionID nvarchar(50) NOT NULL PRIMARY KEY,
    DisplayYear nvarchar(10) NULL,
    DisplayLang nvarchar(10) NULL,
    VatType nvarchar(10) NULL,
    VatRate decimal(18,4) NULL,
    DecimalQty int NULL,
    DecimalPrice int NULL,
    RoundingMethod int NULL,
    AcceptCreditCard nvarchar(1) NULL,
    AcceptCheque nvarchar(1) NULL,
    AcceptVoucher nvarchar(1) NULL,
    ShowEmployee nvarchar(1) NULL,
    ShowCustomer nvarchar(1) NULL,
    ShowRemark nvarchar(1) NULL,
    AllowSaleBelowCost nvarchar(1) NULL,
    AllowEditPrice nvarchar(1) NULL,
    TouchMode nvarchar(10) NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
