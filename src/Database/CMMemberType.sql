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
CREATE PROCEDURE CMExistsCMMemberType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMMemberType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMGetAllCMMemberType
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, PrivilegesType, PriceLevel, DiscountRegular, DiscountBirthMonth, DiscountBirthday, IsCollectPoints, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMMemberType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetCMMemberType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, PrivilegesType, PriceLevel, DiscountRegular, DiscountBirthMonth, DiscountBirthday, IsCollectPoints, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMMemberType
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMAddCMMemberType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(150),
    @TypeNameEng nvarchar(150),
    @PrivilegesType nvarchar(50),
    @PriceLevel int,
    @DiscountRegular decimal(18,4),
    @DiscountBirthMonth decimal(18,4),
    @DiscountBirthday decimal(18,4),
    @IsCollectPoints nvarchar(1),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMMemberType (TypeID, TypeCode, TypeName, TypeNameEng, PrivilegesType, PriceLevel, DiscountRegular, DiscountBirthMonth, DiscountBirthday, IsCollectPoints, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@TypeID, @TypeCode, @TypeName, @TypeNameEng, @PrivilegesType, @PriceLevel, @DiscountRegular, @DiscountBirthMonth, @DiscountBirthday, @IsCollectPoints, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMMemberType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(150),
    @TypeNameEng nvarchar(150),
    @PrivilegesType nvarchar(50),
    @PriceLevel int,
    @DiscountRegular decimal(18,4),
    @DiscountBirthMonth decimal(18,4),
    @DiscountBirthday decimal(18,4),
    @IsCollectPoints nvarchar(1),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMMemberType
    SET TypeCode = @TypeCode,
        TypeName = @TypeName,
        TypeNameEng = @TypeNameEng,
        PrivilegesType = @PrivilegesType,
        PriceLevel = @PriceLevel,
        DiscountRegular = @DiscountRegular,
        DiscountBirthMonth = @DiscountBirthMonth,
        DiscountBirthday = @DiscountBirthday,
        IsCollectPoints = @IsCollectPoints,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMDeleteCMMemberType
    @TypeID nvarchar(50)
AS
BEGIN
    DELETE FROM CMMemberType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMRowCountCMMemberType
AS
BEGIN
    SELECT COUNT(*) FROM CMMemberType;
END
GO
CREATE PROCEDURE CMGetAllCMMemberTypeSearch
AS
BEGIN
    -- The rows of the member-type search grid, key first.
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, PrivilegesType, PriceLevel, DiscountRegular,
        DiscountBirthMonth, DiscountBirthday, IsCollectPoints, Remark
    FROM CMMemberType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetNameCMMemberType_ByTypeID
    @TypeID nvarchar(50),
    @TypeName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @TypeName = TypeName FROM CMMemberType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMMemberType_ByTypeCode
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMMemberType WHERE TypeCode = @TypeCode AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMMemberType_ByTypeCodeOnly
    @TypeID nvarchar(50) OUTPUT,
    @TypeCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @TypeID = TypeID FROM CMMemberType WHERE TypeCode = @TypeCode;
END
GO
CREATE PROCEDURE CMExistsCMMemberType_ByTypeName
    @TypeID nvarchar(50),
    @TypeName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMMemberType WHERE TypeName = @TypeName AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMMemberType_ByTypeNameEng
    @TypeID nvarchar(50),
    @TypeNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMMemberType WHERE TypeNameEng = @TypeNameEng AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMUsedCMMemberType
    @TypeID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many members are of this type, and whether the options make it the type of new members.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CMMember WHERE TypeID = @TypeID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CMOption WHERE MemberTypeID = @TypeID;
END
GO
