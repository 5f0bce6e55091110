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
