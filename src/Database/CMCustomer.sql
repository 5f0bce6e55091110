-- Customers (CMCustomer / CMCustomerBase). TypeID refers to CMCustType; CustType is a short
-- kind flag (as VendorType, 10 characters in the print forms).
CREATE TABLE CMCustomer (
    CustID nvarchar(50) NOT NULL PRIMARY KEY,
    CustCode nvarchar(50) NULL,
    CustType nvarchar(10) NULL,
    CustName nvarchar(150) NULL,
    CustNameEng nvarchar(150) NULL,
    CustShortName nvarchar(100) NULL,
    CustAddr1 nvarchar(250) NULL,
    CustAddr2 nvarchar(250) NULL,
    CustAddr3 nvarchar(250) NULL,
    CustAddr4 nvarchar(250) NULL,
    CustTel nvarchar(150) NULL,
    CustFax nvarchar(150) NULL,
    CustWebSite nvarchar(150) NULL,
    CustEmail nvarchar(150) NULL,
    CustTaxID nvarchar(50) NULL,
    CustCardID nvarchar(50) NULL,
    ZoneID nvarchar(50) NULL,
    TypeID nvarchar(50) NULL,
    CreditAmt decimal(18,4) NULL,
    CreditDay int NULL,
    PriceLevel int NULL,
    DiscountEnd nvarchar(50) NULL,
    Establishment nvarchar(50) NULL,
    BranchNo nvarchar(50) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMCustomer
    @CustID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomer WHERE CustID = @CustID;
END
GO
CREATE PROCEDURE CMGetAllCMCustomer
AS
BEGIN
    SELECT CustID, CustCode, CustType, CustName, CustNameEng, CustShortName, CustAddr1, CustAddr2, CustAddr3, CustAddr4, CustTel, CustFax, CustWebSite, CustEmail, CustTaxID, CustCardID, ZoneID, TypeID, CreditAmt, CreditDay, PriceLevel, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCustomer
    ORDER BY CustCode;
END
GO
CREATE PROCEDURE CMGetCMCustomer
    @CustID nvarchar(50)
AS
BEGIN
    SELECT CustID, CustCode, CustType, CustName, CustNameEng, CustShortName, CustAddr1, CustAddr2, CustAddr3, CustAddr4, CustTel, CustFax, CustWebSite, CustEmail, CustTaxID, CustCardID, ZoneID, TypeID, CreditAmt, CreditDay, PriceLevel, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCustomer
    WHERE CustID = @CustID;
END
GO
CREATE PROCEDURE CMAddCMCustomer
    @CustID nvarchar(50),
    @CustCode nvarchar(50),
    @CustType nvarchar(10),
    @CustName nvarchar(150),
    @CustNameEng nvarchar(150),
    @CustShortName nvarchar(100),
    @CustAddr1 nvarchar(250),
    @CustAddr2 nvarchar(250),
    @CustAddr3 nvarchar(250),
    @CustAddr4 nvarchar(250),
    @CustTel nvarchar(150),
    @CustFax nvarchar(150),
    @CustWebSite nvarchar(150),
    @CustEmail nvarchar(150),
    @CustTaxID nvarchar(50),
    @CustCardID nvarchar(50),
    @ZoneID nvarchar(50),
    @TypeID nvarchar(50),
    @CreditAmt decimal(18,4),
    @CreditDay int,
    @PriceLevel int,
    @DiscountEnd nvarchar(50),
    @Establishment nvarchar(50),
    @BranchNo nvarchar(50),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMCustomer (CustID, CustCode, CustType, CustName, CustNameEng, CustShortName, CustAddr1, CustAddr2, CustAddr3, CustAddr4, CustTel, CustFax, CustWebSite, CustEmail, CustTaxID, CustCardID, ZoneID, TypeID, CreditAmt, CreditDay, PriceLevel, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@CustID, @CustCode, @CustType, @CustName, @CustNameEng, @CustShortName, @CustAddr1, @CustAddr2, @CustAddr3, @CustAddr4, @CustTel, @CustFax, @CustWebSite, @CustEmail, @CustTaxID, @CustCardID, @ZoneID, @TypeID, @CreditAmt, @CreditDay, @PriceLevel, @DiscountEnd, @Establishment, @BranchNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMCustomer
    @CustID nvarchar(50),
    @CustCode nvarchar(50),
    @CustType nvarchar(10),
    @CustName nvarchar(150),
    @CustNameEng nvarchar(150),
    @CustShortName nvarchar(100),
    @CustAddr1 nvarchar(250),
    @CustAddr2 nvarchar(250),
    @CustAddr3 nvarchar(250),
    @CustAddr4 nvarchar(250),
    @CustTel nvarchar(150),
    @CustFax nvarchar(150),
    @CustWebSite nvarchar(150),
    @CustEmail nvarchar(150),
    @CustTaxID nvarchar(50),
    @CustCardID nvarchar(50),
    @ZoneID nvarchar(50),
    @TypeID nvarchar(50),
    @CreditAmt decimal(18,4),
    @CreditDay int,
    @PriceLevel int,
    @DiscountEnd nvarchar(50),
    @Establishment nvarchar(50),
    @BranchNo nvarchar(50),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMCustomer
    SET CustCode = @CustCode,
        CustType = @CustType,
        CustName = @CustName,
        CustNameEng = @CustNameEng,
        CustShortName = @CustShortName,
        CustAddr1 = @CustAddr1,
        CustAddr2 = @CustAddr2,
        CustAddr3 = @CustAddr3,
        CustAddr4 = @CustAddr4,
        CustTel = @CustTel,
        CustFax = @CustFax,
        CustWebSite = @CustWebSite,
        CustEmail = @CustEmail,
        CustTaxID = @CustTaxID,
        CustCardID = @CustCardID,
        ZoneID = @ZoneID,
        TypeID = @TypeID,
        CreditAmt = @CreditAmt,
        CreditDay = @CreditDay,
        PriceLevel = @PriceLevel,
        DiscountEnd = @DiscountEnd,
        Establishment = @Establishment,
        BranchNo = @BranchNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE CustID = @CustID;
END
GO
CREATE PROCEDURE CMDeleteCMCustomer
    @CustID nvarchar(50)
AS
BEGIN
    DELETE FROM CMCustomer WHERE CustID = @CustID;
END
GO
CREATE PROCEDURE CMRowCountCMCustomer
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomer;
END
GO
CREATE PROCEDURE CMGetAllCMCustomerSearch
AS
BEGIN
    -- The rows of the customer search grid, key first, with the name of the customer type.
    SELECT c.CustID, c.CustCode, c.CustName, c.CustNameEng, c.CustShortName, c.CustTel, c.CustTaxID,
        c.BranchNo, c.TypeID, t.TypeCode, t.TypeName, c.CreditAmt, c.CreditDay, c.PriceLevel
    FROM CMCustomer c
    LEFT JOIN CMCustType t ON t.TypeID = c.TypeID
    ORDER BY c.CustCode;
END
GO
CREATE PROCEDURE CMGetNameCMCustomer_ByCustID
    @CustID nvarchar(50),
    @CustName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @CustName = CustName FROM CMCustomer WHERE CustID = @CustID;
END
GO
CREATE PROCEDURE CMExistsCMCustomer_ByCustCode
    @CustID nvarchar(50),
    @CustCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMCustomer WHERE CustCode = @CustCode AND CustID <> @CustID;
END
GO
CREATE PROCEDURE CMExistsCMCustomer_ByCustCodeOnly
    @CustID nvarchar(50) OUTPUT,
    @CustCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @CustID = CustID FROM CMCustomer WHERE CustCode = @CustCode;
END
GO
CREATE PROCEDURE CMExistsCMCustomer_ByCustName
    @CustID nvarchar(50),
    @CustName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMCustomer WHERE CustName = @CustName AND CustID <> @CustID;
END
GO
CREATE PROCEDURE CMExistsCMCustomer_ByCustNameEng
    @CustID nvarchar(50),
    @CustNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMCustomer WHERE CustNameEng = @CustNameEng AND CustID <> @CustID;
END
GO
CREATE PROCEDURE CMGetContactIDCMCustomer_ByCustID
    @CustID nvarchar(50),
    @ContactID nvarchar(50) OUTPUT
AS
BEGIN
    -- The customer's default contact (IsDefault = 'Y', the first by ListNo when several are marked),
    -- left NULL when the customer has none.
    SELECT TOP 1 @ContactID = ContactID
    FROM CMCustomerContact
    WHERE CustID = @CustID AND IsDefault = 'Y'
    ORDER BY ListNo;
END
GO
CREATE PROCEDURE CMGettShipmentIDCMCustomer_ByCustID
    @CustID nvarchar(50),
    @ShipmentID nvarchar(50) OUTPUT
AS
BEGIN
    -- The customer's default shipment address (IsDefault = 'Y', the first by ListNo when several are
    -- marked), left NULL when the customer has none.
    SELECT TOP 1 @ShipmentID = ShipmentID
    FROM CMCustomerShipment
    WHERE CustID = @CustID AND IsDefault = 'Y'
    ORDER BY ListNo;
END
GO
CREATE PROCEDURE CMExistsCMCustomer_ByCustTaxID
    @CustID nvarchar(50),
    @CustTaxID nvarchar(50),
    @BranchNo nvarchar(50)
AS
BEGIN
    -- How many OTHER customers have this tax ID at the same branch (a missing branch counts as '');
    -- the same tax ID at another branch is no duplicate.
    SELECT COUNT(*)
    FROM CMCustomer
    WHERE CustTaxID = @CustTaxID AND ISNULL(BranchNo, '') = ISNULL(@BranchNo, '') AND CustID <> @CustID;
END
GO
CREATE PROCEDURE CMUsedCMCustomer
    @CustID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many cheques, transfers, VAT records and sales documents name this customer. The customer's
    -- own contacts and shipment addresses are part of its record (RemoveByCustID) and do not count.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CQCheque WHERE CustID = @CustID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CQTransfer WHERE CustID = @CustID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM VATTrans WHERE CustID = @CustID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM SOSale WHERE CustID = @CustID;
END
GO
