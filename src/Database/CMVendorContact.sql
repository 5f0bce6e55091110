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
