-- Member types and their privileges (CMMemberType / CMMemberTypeBase).
CREATE TABLE CMMemberType (
    TypeID nvarchar(50) NOT NULL PRIMARY KEY,
    TypeCode nvarchar(50) NULL,
    TypeName nvarchar(150) NULL,
    TypeNameEng nvarchar(150) NULL,
    PrivilegesType nvarchar(50) NULL,
    PriceLevel int NULL,
    DiscountRegular decimal(18,4) NULL,
    DiscountBirthMonth decimal(18,4) NULL,
    DiscountBirthday decimal(18,4) NULL,
    IsCollectPoints nvarchar(1) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
