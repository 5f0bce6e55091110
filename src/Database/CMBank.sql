CREATE TABLE CMBank (
    BankID nvarchar(50) NOT NULL PRIMARY KEY,
    BankCode nvarchar(50) NULL,
    BankName nvarchar(200) NULL,
    BankNameEng nvarchar(200) NULL,
    BankImage image NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMBank
    @BankID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBank WHERE BankID = @BankID;
END
GO
CREATE PROCEDURE CMGetAllCMBank
AS
BEGIN
    SELECT BankID, BankCode, BankName, BankNameEng, BankImage, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBank ORDER BY BankCode;
END
GO
CREATE PROCEDURE CMGetCMBank
    @BankID nvarchar(50)
AS
BEGIN
    SELECT BankID, BankCode, BankName, BankNameEng, BankImage, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBank
    WHERE BankID = @BankID;
END
GO
CREATE PROCEDURE CMAddCMBank
    @BankID nvarchar(50),
    @BankCode nvarchar(50),
    @BankName nvarchar(200),
    @BankNameEng nvarchar(200),
    @BankImage image,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMBank (BankID, BankCode, BankName, BankNameEng, BankImage, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@BankID, @BankCode, @BankName, @BankNameEng, @BankImage, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMBank
    @BankID nvarchar(50),
    @BankCode nvarchar(50),
    @BankName nvarchar(200),
    @BankNameEng nvarchar(200),
    @BankImage image,
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMBank
    SET BankCode = @BankCode,
        BankName = @BankName,
        BankNameEng = @BankNameEng,
        BankImage = @BankImage,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE BankID = @BankID;
END
GO
CREATE PROCEDURE CMDeleteCMBank
    @BankID nvarchar(50)
AS
BEGIN
    DELETE FROM CMBank WHERE BankID = @BankID;
END
GO
CREATE PROCEDURE CMRowCountCMBank
AS
BEGIN
    SELECT COUNT(*) FROM CMBank;
END
GO
CREATE PROCEDURE CMGetAllCMBankSearch
AS
BEGIN
    SELECT BankID, BankCode, BankName, BankNameEng, Remark
    FROM CMBank
    ORDER BY BankCode;
END
GO
CREATE PROCEDURE CMGetNameCMBank_ByBankID
    @BankID nvarchar(50),
    @BankName nvarchar(200) OUTPUT
AS
BEGIN
    SET @BankName = NULL;
    SELECT @BankName = BankName FROM CMBank WHERE BankID = @BankID;
END
GO
CREATE PROCEDURE CMExistsCMBank_ByBankCode
    @BankID nvarchar(50),
    @BankCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBank WHERE BankCode = @BankCode AND BankID <> @BankID;
END
GO
CREATE PROCEDURE CMExistsCMBank_ByBankCodeOnly
    @BankID varchar(50) OUTPUT,
    @BankCode nvarchar(50)
AS
BEGIN
    SET @BankID = NULL;
    SELECT @BankID = BankID FROM CMBank WHERE BankCode = @BankCode;
END
GO
CREATE PROCEDURE CMExistsCMBank_ByBankName
    @BankID nvarchar(50),
    @BankName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBank WHERE BankName = @BankName AND BankID <> @BankID;
END
GO
CREATE PROCEDURE CMExistsCMBank_ByBankNameEng
    @BankID nvarchar(50),
    @BankNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBank WHERE BankNameEng = @BankNameEng AND BankID <> @BankID;
END
GO
-- How many rows of other tables refer to this BankID: CMBankBook, CQCheque, CQTransfer.
CREATE PROCEDURE CMUsedCMBank
    @BankID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    DECLARE @Count bigint;
    SET @HaveUsed = 0;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CMBankBook WHERE BankID = @BankID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CQCheque WHERE BankID = @BankID;
    SET @HaveUsed = @HaveUsed + @Count;
    SET @Count = 0;
    SELECT @Count = COUNT(*) FROM CQTransfer WHERE BankID = @BankID;
    SET @HaveUsed = @HaveUsed + @Count;
END
GO
