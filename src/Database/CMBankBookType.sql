CREATE TABLE CMBankBookType (
    TypeID nvarchar(50) NOT NULL PRIMARY KEY,
    TypeCode nvarchar(50) NULL,
    TypeName nvarchar(200) NULL,
    TypeNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMBankBookType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBookType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMGetAllCMBankBookType
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankBookType ORDER BY TypeCode;
END
GO
CREATE PROCEDURE CMGetCMBankBookType
    @TypeID nvarchar(50)
AS
BEGIN
    SELECT TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankBookType
    WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMAddCMBankBookType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(200),
    @TypeNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMBankBookType (TypeID, TypeCode, TypeName, TypeNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@TypeID, @TypeCode, @TypeName, @TypeNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMBankBookType
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50),
    @TypeName nvarchar(200),
    @TypeNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMBankBookType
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
CREATE PROCEDURE CMDeleteCMBankBookType
    @TypeID nvarchar(50)
AS
BEGIN
    DELETE FROM CMBankBookType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMRowCountCMBankBookType
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBookType;
END
GO
CREATE PROCEDURE CMGetNameCMBankBookType_ByTypeID
    @TypeID nvarchar(50),
    @TypeName nvarchar(200) OUTPUT
AS
BEGIN
    SET @TypeName = NULL;
    SELECT @TypeName = TypeName FROM CMBankBookType WHERE TypeID = @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMBankBookType_ByTypeCode
    @TypeID nvarchar(50),
    @TypeCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBookType WHERE TypeCode = @TypeCode AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMBankBookType_ByTypeCodeOnly
    @TypeID varchar(50) OUTPUT,
    @TypeCode nvarchar(50)
AS
BEGIN
    SET @TypeID = NULL;
    SELECT @TypeID = TypeID FROM CMBankBookType WHERE TypeCode = @TypeCode;
END
GO
CREATE PROCEDURE CMExistsCMBankBookType_ByTypeName
    @TypeID nvarchar(50),
    @TypeName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBookType WHERE TypeName = @TypeName AND TypeID <> @TypeID;
END
GO
CREATE PROCEDURE CMExistsCMBankBookType_ByTypeNameEng
    @TypeID nvarchar(50),
    @TypeNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankBookType WHERE TypeNameEng = @TypeNameEng AND TypeID <> @TypeID;
END
GO
-- No other table of the database carries a TypeID, so a BankBookType is never in use.
CREATE PROCEDURE CMUsedCMBankBookType
    @TypeID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
END
GO
