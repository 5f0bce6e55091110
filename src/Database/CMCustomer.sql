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
