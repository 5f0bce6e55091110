CREATE TABLE CMProductColor (
    ColorID nvarchar(50) NOT NULL PRIMARY KEY,
    ColorCode nvarchar(50) NULL,
    ColorName nvarchar(200) NULL,
    ColorNameEng nvarchar(200) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO

CREATE PROCEDURE CMExistsCMProductColor
    @ColorID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductColor WHERE ColorID = @ColorID;
END
GO

CREATE PROCEDURE CMGetAllCMProductColor
AS
BEGIN
    SELECT ColorID, ColorCode, ColorName, ColorNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductColor
    ORDER BY ColorCode;
END
GO

CREATE PROCEDURE CMGetCMProductColor
    @ColorID nvarchar(50)
AS
BEGIN
    SELECT ColorID, ColorCode, ColorName, ColorNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMProductColor
    WHERE ColorID = @ColorID;
END
GO

CREATE PROCEDURE CMAddCMProductColor
    @ColorID nvarchar(50),
    @ColorCode nvarchar(50),
    @ColorName nvarchar(200),
    @ColorNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMProductColor (ColorID, ColorCode, ColorName, ColorNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@ColorID, @ColorCode, @ColorName, @ColorNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO

CREATE PROCEDURE CMUpdateCMProductColor
    @ColorID nvarchar(50),
    @ColorCode nvarchar(50),
    @ColorName nvarchar(200),
    @ColorNameEng nvarchar(200),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMProductColor
    SET ColorCode = @ColorCode,
        ColorName = @ColorName,
        ColorNameEng = @ColorNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE ColorID = @ColorID;
END
GO

CREATE PROCEDURE CMDeleteCMProductColor
    @ColorID nvarchar(50)
AS
BEGIN
    DELETE FROM CMProductColor WHERE ColorID = @ColorID;
END
GO

CREATE PROCEDURE CMRowCountCMProductColor
AS
BEGIN
    SELECT COUNT(*) FROM CMProductColor;
END
GO

CREATE PROCEDURE CMGetAllCMProductColorSearch
AS
BEGIN
    SELECT ColorID, ColorCode, ColorName, ColorNameEng, Remark
    FROM CMProductColor
    ORDER BY ColorCode;
END
GO

CREATE PROCEDURE CMGetNameCMProductColor_ByColorID
    @ColorID nvarchar(50),
    @ColorName nvarchar(200) OUTPUT
AS
BEGIN
    SET @ColorName = NULL;
    SELECT @ColorName = ColorName FROM CMProductColor WHERE ColorID = @ColorID;
END
GO

CREATE PROCEDURE CMExistsCMProductColor_ByColorCode
    @ColorID nvarchar(50),
    @ColorCode nvarchar(50)
AS
BEGIN
    -- another record with this code (the record itself is no duplicate)
    SELECT COUNT(*) FROM CMProductColor WHERE ColorCode = @ColorCode AND ColorID <> @ColorID;
END
GO

CREATE PROCEDURE CMExistsCMProductColor_ByColorCodeOnly
    @ColorID nvarchar(50) OUTPUT,
    @ColorCode nvarchar(50)
AS
BEGIN
    SET @ColorID = NULL;
    SELECT @ColorID = ColorID FROM CMProductColor WHERE ColorCode = @ColorCode;
END
GO

CREATE PROCEDURE CMExistsCMProductColor_ByColorName
    @ColorID nvarchar(50),
    @ColorName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductColor WHERE ColorName = @ColorName AND ColorID <> @ColorID;
END
GO

CREATE PROCEDURE CMExistsCMProductColor_ByColorNameEng
    @ColorID nvarchar(50),
    @ColorNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMProductColor WHERE ColorNameEng = @ColorNameEng AND ColorID <> @ColorID;
END
GO

CREATE PROCEDURE CMUsedCMProductColor
    @ColorID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- rows of other tables that refer to this color
    SET @HaveUsed = (SELECT COUNT(*) FROM CMProduct WHERE ColorID = @ColorID);
END
GO
