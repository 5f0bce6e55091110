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
