-- A customer's contact people (CMCustomerContact, kept in CustomerContact.vb). IsDefault is 'Y'
-- for the customer's default contact.
CREATE TABLE CMCustomerContact (
    ContactID nvarchar(50) NOT NULL PRIMARY KEY,
    CustID nvarchar(50) NULL,
    ContactName nvarchar(150) NULL,
    ContactTel nvarchar(150) NULL,
    ContactEmail nvarchar(150) NULL,
    ContactRemark nvarchar(250) NULL,
    PositionName nvarchar(100) NULL,
    IsDefault nvarchar(1) NULL,
    ListNo smallint NULL
);
GO
CREATE PROCEDURE CMExistsCMCustomerContact
    @ContactID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomerContact WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMGetAllCMCustomerContact
AS
BEGIN
    SELECT ContactID, CustID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo
    FROM CMCustomerContact
    ORDER BY CustID, ListNo;
END
GO
CREATE PROCEDURE CMGetCMCustomerContact
    @ContactID nvarchar(50)
AS
BEGIN
    SELECT ContactID, CustID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo
    FROM CMCustomerContact
    WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMAddCMCustomerContact
    @ContactID nvarchar(50),
    @CustID nvarchar(50),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @ContactEmail nvarchar(150),
    @ContactRemark nvarchar(250),
    @PositionName nvarchar(100),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    INSERT INTO CMCustomerContact (ContactID, CustID, ContactName, ContactTel, ContactEmail, ContactRemark, PositionName, IsDefault, ListNo)
    VALUES (@ContactID, @CustID, @ContactName, @ContactTel, @ContactEmail, @ContactRemark, @PositionName, @IsDefault, @ListNo);
END
GO
CREATE PROCEDURE CMUpdateCMCustomerContact
    @ContactID nvarchar(50),
    @CustID nvarchar(50),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @ContactEmail nvarchar(150),
    @ContactRemark nvarchar(250),
    @PositionName nvarchar(100),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    UPDATE CMCustomerContact
    SET CustID = @CustID,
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
CREATE PROCEDURE CMDeleteCMCustomerContact
    @ContactID nvarchar(50)
AS
BEGIN
    DELETE FROM CMCustomerContact WHERE ContactID = @ContactID;
END
GO
CREATE PROCEDURE CMRowCountCMCustomerContact
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomerContact;
END
GO
CREATE PROCEDURE CMGetAllCMCustomerContactSearch
AS
BEGIN
    -- The rows of the contact search grid, key first, with the customer they belong to.
    SELECT cc.ContactID, cc.CustID, c.CustCode, c.CustName, cc.ContactName, cc.ContactTel, cc.ContactEmail,
        cc.PositionName, cc.IsDefault, cc.ListNo
    FROM CMCustomerContact cc
    LEFT JOIN CMCustomer c ON c.CustID = cc.CustID
    ORDER BY c.CustCode, cc.ListNo;
END
GO
CREATE PROCEDURE CMUsedCMCustomerContact
    @ContactID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows refer to this customer contact. No table of this database keeps a customer
    -- contact's id (the purchase documents' ContactID is a vendor contact; the sales tables scripted
    -- here carry none), so the count is 0.
    SET @HaveUsed = 0;
END
GO
CREATE PROCEDURE CMDeleteCMCustomerContact_ByCustID
    @CustID nvarchar(50)
AS
BEGIN
    -- Removes every contact of the customer.
    DELETE FROM CMCustomerContact WHERE CustID = @CustID;
END
GO
