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
