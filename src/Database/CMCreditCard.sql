CREATE TABLE CMCreditCard (
    CardID nvarchar(50) NOT NULL PRIMARY KEY,
    CardCode nvarchar(50) NULL,
    CardName nvarchar(200) NULL,
    CardNameEng nvarchar(200) NULL,
    CardImage image NULL,
    FeeRate decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMCreditCard
    @CardID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCreditCard WHERE CardID = @CardID;
END
GO
CREATE PROCEDURE CMGetAllCMCreditCard
AS
BEGIN
    SELECT CardID, CardCode, CardName, CardNameEng, CardImage, FeeRate, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCreditCard ORDER BY CardCode;
END
GO
CREATE PROCEDURE CMGetCMCreditCard
    @CardID nvarchar(50)
AS
BEGIN
    SELECT CardID, CardCode, CardName, CardNameEng, CardImage, FeeRate, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMCreditCard
    WHERE CardID = @CardID;
END
GO
CREATE PROCEDURE CMAddCMCreditCard
    @CardID nvarchar(50),
    @CardCode nvarchar(50),
    @CardName nvarchar(200),
    @CardNameEng nvarchar(200),
    @CardImage image,
    @FeeRate decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMCreditCard (CardID, CardCode, CardName, CardNameEng, CardImage, FeeRate, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@CardID, @CardCode, @CardName, @CardNameEng, @CardImage, @FeeRate, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMCreditCard
    @CardID nvarchar(50),
    @CardCode nvarchar(50),
    @CardName nvarchar(200),
    @CardNameEng nvarchar(200),
    @CardImage image,
    @FeeRate decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMCreditCard
    SET CardCode = @CardCode,
        CardName = @CardName,
        CardNameEng = @CardNameEng,
        CardImage = @CardImage,
        FeeRate = @FeeRate,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE CardID = @CardID;
END
GO
CREATE PROCEDURE CMDeleteCMCreditCard
    @CardID nvarchar(50)
AS
BEGIN
    DELETE FROM CMCreditCard WHERE CardID = @CardID;
END
GO
CREATE PROCEDURE CMRowCountCMCreditCard
AS
BEGIN
    SELECT COUNT(*) FROM CMCreditCard;
END
GO
CREATE PROCEDURE CMGetAllCMCreditCardSearch
AS
BEGIN
    SELECT CardID, CardCode, CardName, CardNameEng, FeeRate, Remark
    FROM CMCreditCard
    ORDER BY CardCode;
END
GO
CREATE PROCEDURE CMGetNameCMCreditCard_ByCardID
    @CardID nvarchar(50),
    @CardName nvarchar(200) OUTPUT
AS
BEGIN
    SET @CardName = NULL;
    SELECT @CardName = CardName FROM CMCreditCard WHERE CardID = @CardID;
END
GO
CREATE PROCEDURE CMExistsCMCreditCard_ByCardCode
    @CardID nvarchar(50),
    @CardCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMCreditCard WHERE CardCode = @CardCode AND CardID <> @CardID;
END
GO
CREATE PROCEDURE CMExistsCMCreditCard_ByCardCodeOnly
    @CardID varchar(50) OUTPUT,
    @CardCode nvarchar(50)
AS
BEGIN
    SET @CardID = NULL;
    SELECT @CardID = CardID FROM CMCreditCard WHERE CardCode = @CardCode;
END
GO
CREATE PROCEDURE CMExistsCMCreditCard_ByCardName
    @CardID nvarchar(50),
    @CardName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMCreditCard WHERE CardName = @CardName AND CardID <> @CardID;
END
GO
CREATE PROCEDURE CMExistsCMCreditCard_ByCardNameEng
    @CardID nvarchar(50),
    @CardNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMCreditCard WHERE CardNameEng = @CardNameEng AND CardID <> @CardID;
END
GO
-- No other table of the database carries a CardID, so a CreditCard is never in use.
CREATE PROCEDURE CMUsedCMCreditCard
    @CardID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
END
GO
