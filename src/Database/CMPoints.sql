-- The rules by which members earn points, one row per period (CMPoints, kept in CMPointsBase.vb):
-- from BeginDate to EndDate, on the days in DayAvailable, one point per AmountPerPoint spent, each
-- point worth ValuePerPoint, multiplied on the birthday / in the birth month when flagged 'Y'.
CREATE TABLE CMPoints (
    ID nvarchar(50) NOT NULL PRIMARY KEY,
    BeginDate datetime NULL,
    EndDate datetime NULL,
    DayAvailable nvarchar(100) NULL,
    AmountPerPoint decimal(18,4) NULL,
    ValuePerPoint decimal(18,4) NULL,
    IsMultiplyBirthday nvarchar(1) NULL,
    IsMultiplyMonthBirth nvarchar(1) NULL,
    MultiplyBirthday int NULL,
    MultiplyMonthBirth int NULL,
    ListNo int NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
