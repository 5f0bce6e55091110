-- Vendor types (CMVendorType / CMVendorTypeBase).
CREATE TABLE CMVendorType (
    TypeID nvarchar(50) NOT NULL PRIMARY KEY,
    TypeCode nvarchar(50) NULL,
    TypeName nvarchar(150) NULL,
    TypeNameEng nvarchar(150) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMVendorType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVendorType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMGetAllCMVendorType
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVendorType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetCMVendorType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVendorType
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMAddCMVendorType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(150),
    @TypeNameEng nvarchar(150),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMVendorType (TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@TypeID, @TypeCode, @TypeName, @TypeNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMVendorType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(150),
    @TypeNameEng nvarchar(150),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMVendorType
    SET TypeCode = @TypeCode,
        TypeName = @TypeName,
        TypeNameEng = @TypeNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMDeleteCMVendorType
    @TypeID nvarchar(50)
AS
BEGIN
    DELETE FROM CMVendorType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMRowCountCMVendorType
AS
BEGIN
    SELECT COUNT(*) FROM CMVendorType;
END
GO
CREATE PROCEDURE CMGetAllCMVendorTypeSearch
AS
BEGIN
    -- The rows of the vendor-type search grid, key first.
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark
    FROM CMVendorType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetNameCMVendorType_ByTypeID
    @TypeID nvarchar(50),
    @TypeName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @TypeName = TypeName FROM CMVendorType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMVendorType_ByTypeCode
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMVendorType WHERE TypeCode = @TypeCode AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMVendorType_ByTypeCodeOnly
    @TypeID nvarchar(50) OUTPUT,
    @TypeCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @TypeID = TypeID FROM CMVendorType WHERE TypeCode = @TypeCode;
END
GO
CREATE PROCEDURE CMExistsCMVendorType_ByTypeName
    @TypeID nvarchar(50),
    @TypeName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMVendorType WHERE TypeName = @TypeName AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMVendorType_ByTypeNameEng
    @TypeID nvarchar(50),
    @TypeNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMVendorType WHERE TypeNameEng = @TypeNameEng AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMUsedCMVendorType
    @TypeID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many vendors are of this type.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CMVendor WHERE TypeID = @TypeID;
END
GO
