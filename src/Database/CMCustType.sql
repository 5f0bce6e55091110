-- Customer types (CMCustType / CMCustTypeBase).
CREATE TABLE CMCustType (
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
CREATE PROCEDURE CMExistsCMCustType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCustType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMGetAllCMCustType
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCustType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetCMCustType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCustType
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMAddCMCustType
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
    INSERT INTO CMCustType (TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@TypeID, @TypeCode, @TypeName, @TypeNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMCustType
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
    UPDATE CMCustType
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
CREATE PROCEDURE CMDeleteCMCustType
    @TypeID nvarchar(50)
AS
BEGIN
    DELETE FROM CMCustType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMRowCountCMCustType
AS
BEGIN
    SELECT COUNT(*) FROM CMCustType;
END
GO
CREATE PROCEDURE CMGetAllCMCustTypeSearch
AS
BEGIN
    -- The rows of the customer-type search grid, key first.
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark
    FROM CMCustType
    ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetNameCMCustType_ByTypeID
    @TypeID nvarchar(50),
    @TypeName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @TypeName = TypeName FROM CMCustType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMCustType_ByTypeCode
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMCustType WHERE TypeCode = @TypeCode AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMCustType_ByTypeCodeOnly
    @TypeID nvarchar(50) OUTPUT,
    @TypeCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @TypeID = TypeID FROM CMCustType WHERE TypeCode = @TypeCode;
END
GO
CREATE PROCEDURE CMExistsCMCustType_ByTypeName
    @TypeID nvarchar(50),
    @TypeName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMCustType WHERE TypeName = @TypeName AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMCustType_ByTypeNameEng
    @TypeID nvarchar(50),
    @TypeNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMCustType WHERE TypeNameEng = @TypeNameEng AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMUsedCMCustType
    @TypeID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many customers are of this type.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM CMCustomer WHERE TypeID = @TypeID;
END
GO
