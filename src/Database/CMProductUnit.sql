CREATE TABLE CMProductUnit (
    UnitID nvarchar(50) NOT NULL PRIMARY KEY,
    UnitCode nvarchar(50) NULL,
    UnitName nvarchar(200) NULL,
    UnitNameEng nvarchar(200) NULL,
    UnitRatio decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductUnit
    @UnitID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductUnit WHERE UnitID = @UnitID;
END
GO

CREATE PROCEDURE CMGetAllCMProductUnit
AS
BEGIN
    SELECT UnitID, UnitCode, UnitName, UnitNameEng, UnitRatio, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductUnit
    ORDER BY UnitCode;
END
GO

CREATE PROCEDURE CMGetCMProductUnit
    @UnitID nvarchar(50)
AS
BEGIN
    SELECT UnitID, UnitCode, UnitName, UnitNameEng, UnitRatio, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductUnit
    WHERE UnitID = @UnitID;
END
GO

CREATE PROCEDURE CMAddCMProductUnit
    @UnitID nvarchar(50),
    @UnitCode nvarchar(50),
    @UnitName nvarchar(200),
    @UnitNameEng nvarchar(200),
    @UnitRatio decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductUnit (UnitID, UnitCode, UnitName, UnitNameEng, UnitRatio, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@UnitID, @UnitCode, @UnitName, @UnitNameEng, @UnitRatio, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductUnit
    @UnitID nvarchar(50),
    @UnitCode nvarchar(50),
    @UnitName nvarchar(200),
    @UnitNameEng nvarchar(200),
    @UnitRatio decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductUnit
    SET UnitCode = @UnitCode,
        UnitName = @UnitName,
        UnitNameEng = @UnitNameEng,
        UnitRatio = @UnitRatio,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE UnitID = @UnitID;
END
GO

CREATE PROCEDURE CMDeleteCMProductUnit
    @UnitID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductUnit WHERE UnitID = @UnitID;
END
GO

CREATE PROCEDURE CMRowCountCMProductUnit
AS
BEGIN
    SELECT COUNT(*) FROM CMProductUnit;
END
GO

CREATE PROCEDURE CMGetAllCMProductUnitSearch
AS
BEGIN
    SELECT UnitID, UnitCode, UnitName, UnitNameEng, Remark
    FROM CMProductUnit
    ORDER BY UnitCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductUnit_ByUnitID
    @UnitID nvarchar(50),
    @UnitName nvarchar(200) OUTPUT
AS
BEGIN
    SET @UnitName = NULL;
    SELECT @UnitName = UnitName FROM CMProductUnit WHERE UnitID = @UnitID;
END
GO

CREATE PROCEDURE CMExistsCMProductUnit_ByUnitCode
    @UnitID nvarchar(50),
    @UnitCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductUnit WHERE UnitCode = @UnitCode AND UnitID <> @UnitID;
END
GO

CREATE PROCEDURE CMExistsCMProductUnit_ByUnitCodeOnly
    @UnitID nvarchar(50) OUTPUT,
    @UnitCode nvarchar(50)
AS
BEGIN
    SET @UnitID = NULL;
    SELECT @UnitID = UnitID FROM CMProductUnit WHERE UnitCode = @UnitCode;
END
GO

CREATE PROCEDURE CMExistsCMProductUnit_ByUnitName
    @UnitID nvarchar(50),
    @UnitName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductUnit WHERE UnitName = @UnitName AND UnitID <> @UnitID;
END
GO

CREATE PROCEDURE CMExistsCMProductUnit_ByUnitNameEng
    @UnitID nvarchar(50),
    @UnitNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductUnit WHERE UnitNameEng = @UnitNameEng AND UnitID <> @UnitID;
END
GO

CREATE PROCEDURE CMUsedCMProductUnit
    @UnitID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this unit
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM CMProductBarcode WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM CMProductMultiUnit WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM ICAdjustDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM ICBeginDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM ICIssueDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM ICReceiptDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM ICTransDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM POCashDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM POCreditDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM PODecDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM POOrderDT WHERE UnitID = @UnitID)
        + (SELECT COUNT(*) FROM SOSaleDT WHERE UnitID = @UnitID);
END
GO

CREATE PROCEDURE CMGetAllCMProductMultiUnitSearch
AS
BEGIN
    -- each product's extra units with their rates (how many base units one of them holds)
    SELECT CMProductMultiUnit.ProductID, CMProduct.ProductCode, CMProduct.ProductName,
        CMProductMultiUnit.UnitID, CMProductUnit.UnitCode, CMProductUnit.UnitName,
        CMProductMultiUnit.UnitRate, CMProductMultiUnit.ForBuy
    FROM CMProductMultiUnit
        INNER JOIN CMProduct ON CMProductMultiUnit.ProductID = CMProduct.ProductID
        LEFT OUTER JOIN CMProductUnit ON CMProductMultiUnit.UnitID = CMProductUnit.UnitID
    ORDER BY CMProduct.ProductCode, CMProductMultiUnit.UnitRate;
END
GO
