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

CREATE PROCEDURE POSExistsPOSOption
    @OptionID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM POSOption WHERE OptionID = @OptionID;
END
GO

CREATE PROCEDURE POSGetAllPOSOption
AS
BEGIN
    SELECT OptionID, DisplayYear, DisplayLang, VatType, VatRate, DecimalQty, DecimalPrice, RoundingMethod, AcceptCreditCard, AcceptCheque, AcceptVoucher, ShowEmployee, ShowCustomer, ShowRemark, AllowSaleBelowCost, AllowEditPrice, TouchMode, ModifyBy, ModifyDate
    FROM POSOption;
END
GO

CREATE PROCEDURE POSGetPOSOption
    @OptionID nvarchar(50)
AS
BEGIN
    SELECT OptionID, DisplayYear, DisplayLang, VatType, VatRate, DecimalQty, DecimalPrice, RoundingMethod, AcceptCreditCard, AcceptCheque, AcceptVoucher, ShowEmployee, ShowCustomer, ShowRemark, AllowSaleBelowCost, AllowEditPrice, TouchMode, ModifyBy, ModifyDate
    FROM POSOption
    WHERE OptionID = @OptionID;
END
GO

CREATE PROCEDURE POSAddPOSOption
    @OptionID nvarchar(50),
    @DisplayYear nvarchar(10),
    @DisplayLang nvarchar(10),
    @VatType nvarchar(10),
    @VatRate decimal(18,4),
    @DecimalQty int,
    @DecimalPrice int,
    @RoundingMethod int,
    @AcceptCreditCard nvarchar(1),
    @AcceptCheque nvarchar(1),
    @AcceptVoucher nvarchar(1),
    @ShowEmployee nvarchar(1),
    @ShowCustomer nvarchar(1),
    @ShowRemark nvarchar(1),
    @AllowSaleBelowCost nvarchar(1),
    @AllowEditPrice nvarchar(1),
    @TouchMode nvarchar(10),
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO POSOption (OptionID, DisplayYear, DisplayLang, VatType, VatRate, DecimalQty, DecimalPrice, RoundingMethod, AcceptCreditCard, AcceptCheque, AcceptVoucher, ShowEmployee, ShowCustomer, ShowRemark, AllowSaleBelowCost, AllowEditPrice, TouchMode, ModifyBy, ModifyDate)
    VALUES (@OptionID, @DisplayYear, @DisplayLang, @VatType, @VatRate, @DecimalQty, @DecimalPrice, @RoundingMethod, @AcceptCreditCard, @AcceptCheque, @AcceptVoucher, @ShowEmployee, @ShowCustomer, @ShowRemark, @AllowSaleBelowCost, @AllowEditPrice, @TouchMode, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE POSUpdatePOSOption
    @OptionID nvarchar(50),
    @DisplayYear nvarchar(10),
    @DisplayLang nvarchar(10),
    @VatType nvarchar(10),
    @VatRate decimal(18,4),
    @DecimalQty int,
    @DecimalPrice int,
    @RoundingMethod int,
    @AcceptCreditCard nvarchar(1),
    @AcceptCheque nvarchar(1),
    @AcceptVoucher nvarchar(1),
    @ShowEmployee nvarchar(1),
    @ShowCustomer nvarchar(1),
    @ShowRemark nvarchar(1),
    @AllowSaleBelowCost nvarchar(1),
    @AllowEditPrice nvarchar(1),
    @TouchMode nvarchar(10),
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE POSOption
    SET DisplayYear = @DisplayYear,
        DisplayLang = @DisplayLang,
        VatType = @VatType,
        VatRate = @VatRate,
        DecimalQty = @DecimalQty,
        DecimalPrice = @DecimalPrice,
        RoundingMethod = @RoundingMethod,
        AcceptCreditCard = @AcceptCreditCard,
        AcceptCheque = @AcceptCheque,
        AcceptVoucher = @AcceptVoucher,
        ShowEmployee = @ShowEmployee,
        ShowCustomer = @ShowCustomer,
        ShowRemark = @ShowRemark,
        AllowSaleBelowCost = @AllowSaleBelowCost,
        AllowEditPrice = @AllowEditPrice,
        TouchMode = @TouchMode,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE OptionID = @OptionID;
END
GO

CREATE PROCEDURE POSDeletePOSOption
    @OptionID nvarchar(50)
AS
BEGIN
    DELETE FROM POSOption WHERE OptionID = @OptionID;
END
GO

-- How many option rows there are.
CREATE PROCEDURE POSRowCountPOSOption
AS
BEGIN
    SELECT COUNT(*) FROM POSOption;
END
GO
