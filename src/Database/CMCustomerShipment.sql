-- A customer's shipping addresses (CMCustomerShipment / CMCustomerShipmentBase). IsDefault is 'Y'
-- for the customer's default shipment address.
CREATE TABLE CMCustomerShipment (
    ShipmentID nvarchar(50) NOT NULL PRIMARY KEY,
    CustID nvarchar(50) NULL,
    ShipmentName nvarchar(150) NULL,
    ShipmentAddr1 nvarchar(250) NULL,
    ShipmentAddr2 nvarchar(250) NULL,
    ShipmentAddr3 nvarchar(250) NULL,
    ShipmentAddr4 nvarchar(250) NULL,
    ShipmentRemark nvarchar(250) NULL,
    ContactName nvarchar(150) NULL,
    ContactTel nvarchar(150) NULL,
    IsDefault nvarchar(1) NULL,
    ListNo smallint NULL
);
GO
CREATE PROCEDURE CMExistsCMCustomerShipment
    @ShipmentID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomerShipment WHERE ShipmentID = @ShipmentID;
END
GO
CREATE PROCEDURE CMGetAllCMCustomerShipment
AS
BEGIN
    SELECT ShipmentID, CustID, ShipmentName, ShipmentAddr1, ShipmentAddr2, ShipmentAddr3, ShipmentAddr4, ShipmentRemark, ContactName, ContactTel, IsDefault, ListNo
    FROM CMCustomerShipment
    ORDER BY CustID, ListNo;
END
GO
CREATE PROCEDURE CMGetCMCustomerShipment
    @ShipmentID nvarchar(50)
AS
BEGIN
    SELECT ShipmentID, CustID, ShipmentName, ShipmentAddr1, ShipmentAddr2, ShipmentAddr3, ShipmentAddr4, ShipmentRemark, ContactName, ContactTel, IsDefault, ListNo
    FROM CMCustomerShipment
    WHERE ShipmentID = @ShipmentID;
END
GO
CREATE PROCEDURE CMAddCMCustomerShipment
    @ShipmentID nvarchar(50),
    @CustID nvarchar(50),
    @ShipmentName nvarchar(150),
    @ShipmentAddr1 nvarchar(250),
    @ShipmentAddr2 nvarchar(250),
    @ShipmentAddr3 nvarchar(250),
    @ShipmentAddr4 nvarchar(250),
    @ShipmentRemark nvarchar(250),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    INSERT INTO CMCustomerShipment (ShipmentID, CustID, ShipmentName, ShipmentAddr1, ShipmentAddr2, ShipmentAddr3, ShipmentAddr4, ShipmentRemark, ContactName, ContactTel, IsDefault, ListNo)
    VALUES (@ShipmentID, @CustID, @ShipmentName, @ShipmentAddr1, @ShipmentAddr2, @ShipmentAddr3, @ShipmentAddr4, @ShipmentRemark, @ContactName, @ContactTel, @IsDefault, @ListNo);
END
GO
CREATE PROCEDURE CMUpdateCMCustomerShipment
    @ShipmentID nvarchar(50),
    @CustID nvarchar(50),
    @ShipmentName nvarchar(150),
    @ShipmentAddr1 nvarchar(250),
    @ShipmentAddr2 nvarchar(250),
    @ShipmentAddr3 nvarchar(250),
    @ShipmentAddr4 nvarchar(250),
    @ShipmentRemark nvarchar(250),
    @ContactName nvarchar(150),
    @ContactTel nvarchar(150),
    @IsDefault nvarchar(1),
    @ListNo smallint
AS
BEGIN
    UPDATE CMCustomerShipment
    SET CustID = @CustID,
        ShipmentName = @ShipmentName,
        ShipmentAddr1 = @ShipmentAddr1,
        ShipmentAddr2 = @ShipmentAddr2,
        ShipmentAddr3 = @ShipmentAddr3,
        ShipmentAddr4 = @ShipmentAddr4,
        ShipmentRemark = @ShipmentRemark,
        ContactName = @ContactName,
        ContactTel = @ContactTel,
        IsDefault = @IsDefault,
        ListNo = @ListNo
    WHERE ShipmentID = @ShipmentID;
END
GO
CREATE PROCEDURE CMDeleteCMCustomerShipment
    @ShipmentID nvarchar(50)
AS
BEGIN
    DELETE FROM CMCustomerShipment WHERE ShipmentID = @ShipmentID;
END
GO
CREATE PROCEDURE CMRowCountCMCustomerShipment
AS
BEGIN
    SELECT COUNT(*) FROM CMCustomerShipment;
END
GO
CREATE PROCEDURE CMGetAllCMCustomerShipmentSearch
AS
BEGIN
    -- The rows of the shipment-address search grid, key first, with the customer they belong to.
    SELECT s.ShipmentID, s.CustID, c.CustCode, c.CustName, s.ShipmentName, s.ShipmentAddr1, s.ShipmentAddr2,
        s.ShipmentAddr3, s.ShipmentAddr4, s.ContactName, s.ContactTel, s.IsDefault, s.ListNo
    FROM CMCustomerShipment s
    LEFT JOIN CMCustomer c ON c.CustID = s.CustID
    ORDER BY c.CustCode, s.ListNo;
END
GO
CREATE PROCEDURE CMUsedCMCustomerShipment
    @ShipmentID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many rows refer to this shipment address. No table of this database keeps a shipment id
    -- (the sales tables scripted here carry none), so the count is 0.
    SET @HaveUsed = 0;
END
GO
CREATE PROCEDURE CMDeleteCMCustomerShipment_ByCustID
    @CustID nvarchar(50)
AS
BEGIN
    -- Removes every shipment address of the customer.
    DELETE FROM CMCustomerShipment WHERE CustID = @CustID;
END
GO
