-- Vendors (CMVendor / CMVendorBase). TypeID refers to CMVendorType; VendorType is a short kind
-- flag (10 characters in the print forms).
CREATE TABLE CMVendor (
    VendorID nvarchar(50) NOT NULL PRIMARY KEY,
    VendorCode nvarchar(50) NULL,
    VendorType nvarchar(10) NULL,
    VendorName nvarchar(150) NULL,
    VendorNameEng nvarchar(150) NULL,
    VendorShortName nvarchar(100) NULL,
    VendorAddr1 nvarchar(250) NULL,
    VendorAddr2 nvarchar(250) NULL,
    VendorAddr3 nvarchar(250) NULL,
    VendorAddr4 nvarchar(250) NULL,
    VendorTel nvarchar(150) NULL,
    VendorFax nvarchar(150) NULL,
    VendorWebSite nvarchar(150) NULL,
    VendorEmail nvarchar(150) NULL,
    VendorTaxID nvarchar(50) NULL,
    VendorCardID nvarchar(50) NULL,
    TypeID nvarchar(50) NULL,
    CreditAmt decimal(18,4) NULL,
    CreditDay int NULL,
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
CREATE PROCEDURE CMExistsCMVendor
    @VendorID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVendor WHERE VendorID = @VendorID;
END
GO
CREATE PROCEDURE CMGetAllCMVendor
AS
BEGIN
    SELECT VendorID, VendorCode, VendorType, VendorName, VendorNameEng, VendorShortName, VendorAddr1, VendorAddr2, VendorAddr3, VendorAddr4, VendorTel, VendorFax, VendorWebSite, VendorEmail, VendorTaxID, VendorCardID, TypeID, CreditAmt, CreditDay, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVendor
    ORDER BY VendorCode;
END
GO
CREATE PROCEDURE CMGetCMVendor
    @VendorID nvarchar(50)
AS
BEGIN
    SELECT VendorID, VendorCode, VendorType, VendorName, VendorNameEng, VendorShortName, VendorAddr1, VendorAddr2, VendorAddr3, VendorAddr4, VendorTel, VendorFax, VendorWebSite, VendorEmail, VendorTaxID, VendorCardID, TypeID, CreditAmt, CreditDay, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVendor
    WHERE VendorID = @VendorID;
END
GO
CREATE PROCEDURE CMAddCMVendor
    @VendorID nvarchar(50),
    @VendorCode nvarchar(50),
    @VendorType nvarchar(10),
    @VendorName nvarchar(150),
    @VendorNameEng nvarchar(150),
    @VendorShortName nvarchar(100),
    @VendorAddr1 nvarchar(250),
    @VendorAddr2 nvarchar(250),
    @VendorAddr3 nvarchar(250),
    @VendorAddr4 nvarchar(250),
    @VendorTel nvarchar(150),
    @VendorFax nvarchar(150),
    @VendorWebSite nvarchar(150),
    @VendorEmail nvarchar(150),
    @VendorTaxID nvarchar(50),
    @VendorCardID nvarchar(50),
    @TypeID nvarchar(50),
    @CreditAmt decimal(18,4),
    @CreditDay int,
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
    INSERT INTO CMVendor (VendorID, VendorCode, VendorType, VendorName, VendorNameEng, VendorShortName, VendorAddr1, VendorAddr2, VendorAddr3, VendorAddr4, VendorTel, VendorFax, VendorWebSite, VendorEmail, VendorTaxID, VendorCardID, TypeID, CreditAmt, CreditDay, DiscountEnd, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@VendorID, @VendorCode, @VendorType, @VendorName, @VendorNameEng, @VendorShortName, @VendorAddr1, @VendorAddr2, @VendorAddr3, @VendorAddr4, @VendorTel, @VendorFax, @VendorWebSite, @VendorEmail, @VendorTaxID, @VendorCardID, @TypeID, @CreditAmt, @CreditDay, @DiscountEnd, @Establishment, @BranchNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMVendor
    @VendorID nvarchar(50),
    @VendorCode nvarchar(50),
    @VendorType nvarchar(10),
    @VendorName nvarchar(150),
    @VendorNameEng nvarchar(150),
    @VendorShortName nvarchar(100),
    @VendorAddr1 nvarchar(250),
    @VendorAddr2 nvarchar(250),
    @VendorAddr3 nvarchar(250),
    @VendorAddr4 nvarchar(250),
    @VendorTel nvarchar(150),
    @VendorFax nvarchar(150),
    @VendorWebSite nvarchar(150),
    @VendorEmail nvarchar(150),
    @VendorTaxID nvarchar(50),
    @VendorCardID nvarchar(50),
    @TypeID nvarchar(50),
    @CreditAmt decimal(18,4),
    @CreditDay int,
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
    UPDATE CMVendor
    SET VendorCode = @VendorCode,
        VendorType = @VendorType,
        VendorName = @VendorName,
        VendorNameEng = @VendorNameEng,
        VendorShortName = @VendorShortName,
        VendorAddr1 = @VendorAddr1,
        VendorAddr2 = @VendorAddr2,
        VendorAddr3 = @VendorAddr3,
        VendorAddr4 = @VendorAddr4,
        VendorTel = @VendorTel,
        VendorFax = @VendorFax,
        VendorWebSite = @VendorWebSite,
        VendorEmail = @VendorEmail,
        VendorTaxID = @VendorTaxID,
        VendorCardID = @VendorCardID,
        TypeID = @TypeID,
        CreditAmt = @CreditAmt,
        CreditDay = @CreditDay,
        DiscountEnd = @DiscountEnd,
        Establishment = @Establishment,
        BranchNo = @BranchNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE VendorID = @VendorID;
END
GO
CREATE PROCEDURE CMDeleteCMVendor
    @VendorID nvarchar(50)
AS
BEGIN
    DELETE FROM CMVendor WHERE VendorID = @VendorID;
END
GO
CREATE PROCEDURE CMRowCountCMVendor
AS
BEGIN
    SELECT COUNT(*) FROM CMVendor;
END
GO
CREATE PROCEDURE CMGetAllCMVendorSearch
AS
BEGIN
    -- The rows of the vendor search grid, key first, with the name of the vendor type.
    SELECT v.VendorID, v.VendorCode, v.VendorName, v.VendorNameEng, v.VendorShortName, v.VendorTel, v.VendorTaxID,
        v.BranchNo, v.TypeID, t.TypeCode, t.TypeName, v.CreditAmt, v.CreditDay
    FROM CMVendor v
    LEFT JOIN CMVendorType t ON t.TypeID = v.TypeID
    ORDER BY v.VendorCode;
END
GO
CREATE PROCEDURE CMGetNameCMVendor_ByVendorID
    @VendorID nvarchar(50),
    @VendorName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @VendorName = VendorName FROM CMVendor WHERE VendorID = @VendorID;
END
GO
CREATE PROCEDURE CMExistsCMVendor_ByVendorCode
    @VendorID nvarchar(50),
    @VendorCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMVendor WHERE VendorCode = @VendorCode AND VendorID <> @VendorID;
END
GO
CREATE PROCEDURE CMExistsCMVendor_ByVendorCodeOnly
    @VendorID nvarchar(50) OUTPUT,
    @VendorCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @VendorID = VendorID FROM CMVendor WHERE VendorCode = @VendorCode;
END
GO
CREATE PROCEDURE CMExistsCMVendor_ByVendorName
    @VendorID nvarchar(50),
    @VendorName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMVendor WHERE VendorName = @VendorName AND VendorID <> @VendorID;
END
GO
CREATE PROCEDURE CMExistsCMVendor_ByVendorNameEng
    @VendorID nvarchar(50),
    @VendorNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMVendor WHERE VendorNameEng = @VendorNameEng AND VendorID <> @VendorID;
END
GO
CREATE PROCEDURE CMGetContactIDCMVendor_ByVendorID
    @VendorID nvarchar(50),
    @ContactID nvarchar(50) OUTPUT
AS
BEGIN
    -- The vendor's default contact (IsDefault = 'Y', the first by ListNo when several are marked),
    -- left NULL when the vendor has none.
    SELECT TOP 1 @ContactID = ContactID
    FROM CMVendorContact
    WHERE VendorID = @VendorID AND IsDefault = 'Y'
    ORDER BY ListNo;
END
GO
CREATE PROCEDURE CMUsedCMVendor
    @VendorID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many products, purchase documents, cheques, transfers and VAT records name this vendor. The
    -- vendor's own contacts are part of its record (RemoveByVendorID) and do not count.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CMProduct WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POOrder WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCash WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCredit WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM PODec WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM PODeposit WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POPayment WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CQCheque WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CQTransfer WHERE VendorID = @VendorID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM VATTrans WHERE VendorID = @VendorID;
END
GO
