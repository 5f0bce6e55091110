-- A vendor's contact people (CMVendorContact / CMVendorContactBase). IsDefault is 'Y' for the
-- vendor's default contact.
CREATE TABLE CMVendorContact (
    ContactID nvarchar(50) NOT NULL PRIMARY KEY,
    VendorID nvarchar(50) NULL,
    ContactName nvarchar(150) NULL,
    ContactTel nvarchar(150) NULL,
    ContactEmail nvarchar(150) NULL,
    ContactRemark nvarchar(250) NULL,
    PositionName nvarchar(100) NULL,
    IsDefault nvarchar(1) NULL,
    ListNo smallint NULL
);
GO
CREATE PROCEDURE CMExistsCMVendorContact
    @ContactID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVendorContact WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMGetAllCMVendorContact
AS
BEGIN
    SELECT ContactID, VendorID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo
    FROM CMVendorContact
    ORDER BY VendorID, ListNo;
END
GO
CREATE PROCEDURE CMGetCMVendorContact
    @ContactID nvarchar(50)
AS
BEGIN
    SELECT ContactID, VendorID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo
    FROM CMVendorContact
    WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMAddCMVendorContact
    @ContactID nvarchar(50),
    @VendorID nvarchar(50),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @ContactEmail nvarchar(150),
    @ContactRemark nvarchar(250),
    @PositionName nvarchar(100),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    INSERT INTO CMVendorContact (ContactID, VendorID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo)
    VALUES (@ContactID, @VendorID, @ContactName, @ContactTel, @ContactEmail, @ContactRemark, @PositionName, @IsDefault, @ListNo);
END
GO
CREATE PROCEDURE CMUpdateCMVendorContact
    @ContactID nvarchar(50),
    @VendorID nvarchar(50),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @ContactEmail nvarchar(150),
    @ContactRemark nvarchar(250),
    @PositionName nvarchar(100),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    UPDATE CMVendorContact
    SET VendorID = @VendorID,
        ContactName = @ContactName,
        ContactTel = @ContactTel,
        ContactEmail = @ContactEmail,
        ContactRemark = @ContactRemark,
        PositionName = @PositionName,
        IsDefault = @IsDefault,
        ListNo = @ListNo
    WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMDeleteCMVendorContact
    @ContactID nvarchar(50)
AS
BEGIN
    DELETE FROM CMVendorContact WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMRowCountCMVendorContact
AS
BEGIN
    SELECT COUNT(*) FROM CMVendorContact;
END
GO
CREATE PROCEDURE CMGetAllCMVendorContactSearch
AS
BEGIN
    -- The rows of the contact search grid, key first, with the vendor they belong to.
    SELECT vc.ContactID, vc.VendorID, v.VendorCode, v.VendorName, vc.ContactName, vc.ContactTel, vc.ContactEmail,
        vc.PositionName, vc.IsDefault, vc.ListNo
    FROM CMVendorContact vc
    LEFT JOIN CMVendor v ON v.VendorID = vc.VendorID
    ORDER BY v.VendorCode, vc.ListNo;
END
GO
CREATE PROCEDURE CMUsedCMVendorContact
    @ContactID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many purchase documents name this vendor contact.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POOrder WHERE ContactID = @ContactID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCash WHERE ContactID = @ContactID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCredit WHERE ContactID = @ContactID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM PODec WHERE ContactID = @ContactID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM PODeposit WHERE ContactID = @ContactID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POPayment WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMDeleteCMVendorContact_ByVendorID
    @VendorID nvarchar(50)
AS
BEGIN
    -- Removes every contact of the vendor.
    DELETE FROM CMVendorContact WHERE VendorID = @VendorID;
END
GO
