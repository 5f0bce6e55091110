CREATE TABLE CMBankNote (
    BankNoteID nvarchar(50) NOT NULL PRIMARY KEY,
    BankNoteCode nvarchar(50) NULL,
    BankNoteName nvarchar(200) NULL,
    BankNoteNameEng nvarchar(200) NULL,
    BankNoteImage image NULL,
    BankNoteValue decimal(18,4) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMBankNote
    @BankNoteID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankNote WHERE BankNoteID = @BankNoteID;
END
GO
CREATE PROCEDURE CMGetAllCMBankNote
AS
BEGIN
    SELECT BankNoteID, BankNoteCode, BankNoteName, BankNoteNameEng, BankNoteImage, BankNoteValue, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankNote ORDER BY BankNoteCode;
END
GO
CREATE PROCEDURE CMGetCMBankNote
    @BankNoteID nvarchar(50)
AS
BEGIN
    SELECT BankNoteID, BankNoteCode, BankNoteName, BankNoteNameEng, BankNoteImage, BankNoteValue, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMBankNote
    WHERE BankNoteID = @BankNoteID;
END
GO
CREATE PROCEDURE CMAddCMBankNote
    @BankNoteID nvarchar(50),
    @BankNoteCode nvarchar(50),
    @BankNoteName nvarchar(200),
    @BankNoteNameEng nvarchar(200),
    @BankNoteImage image,
    @BankNoteValue decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMBankNote (BankNoteID, BankNoteCode, BankNoteName, BankNoteNameEng, BankNoteImage, BankNoteValue, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@BankNoteID, @BankNoteCode, @BankNoteName, @BankNoteNameEng, @BankNoteImage, @BankNoteValue, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMBankNote
    @BankNoteID nvarchar(50),
    @BankNoteCode nvarchar(50),
    @BankNoteName nvarchar(200),
    @BankNoteNameEng nvarchar(200),
    @BankNoteImage image,
    @BankNoteValue decimal(18,4),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMBankNote
    SET BankNoteCode = @BankNoteCode,
        BankNoteName = @BankNoteName,
        BankNoteNameEng = @BankNoteNameEng,
        BankNoteImage = @BankNoteImage,
        BankNoteValue = @BankNoteValue,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE BankNoteID = @BankNoteID;
END
GO
CREATE PROCEDURE CMDeleteCMBankNote
    @BankNoteID nvarchar(50)
AS
BEGIN
    DELETE FROM CMBankNote WHERE BankNoteID = @BankNoteID;
END
GO
CREATE PROCEDURE CMRowCountCMBankNote
AS
BEGIN
    SELECT COUNT(*) FROM CMBankNote;
END
GO
CREATE PROCEDURE CMGetAllCMBankNoteSearch
AS
BEGIN
    SELECT BankNoteID, BankNoteCode, BankNoteName, BankNoteNameEng, BankNoteValue, Remark
    FROM CMBankNote
    ORDER BY BankNoteValue, BankNoteCode;
END
GO
CREATE PROCEDURE CMGetNameCMBankNote_ByBankNoteID
    @BankNoteID nvarchar(50),
    @BankNoteName nvarchar(200) OUTPUT
AS
BEGIN
    SET @BankNoteName = NULL;
    SELECT @BankNoteName = BankNoteName FROM CMBankNote WHERE BankNoteID = @BankNoteID;
END
GO
CREATE PROCEDURE CMExistsCMBankNote_ByBankNoteCode
    @BankNoteID nvarchar(50),
    @BankNoteCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankNote WHERE BankNoteCode = @BankNoteCode AND BankNoteID <> @BankNoteID;
END
GO
CREATE PROCEDURE CMExistsCMBankNote_ByBankNoteCodeOnly
    @BankNoteID varchar(50) OUTPUT,
    @BankNoteCode nvarchar(50)
AS
BEGIN
    SET @BankNoteID = NULL;
    SELECT @BankNoteID = BankNoteID FROM CMBankNote WHERE BankNoteCode = @BankNoteCode;
END
GO
CREATE PROCEDURE CMExistsCMBankNote_ByBankNoteName
    @BankNoteID nvarchar(50),
    @BankNoteName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankNote WHERE BankNoteName = @BankNoteName AND BankNoteID <> @BankNoteID;
END
GO
CREATE PROCEDURE CMExistsCMBankNote_ByBankNoteNameEng
    @BankNoteID nvarchar(50),
    @BankNoteNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMBankNote WHERE BankNoteNameEng = @BankNoteNameEng AND BankNoteID <> @BankNoteID;
END
GO
-- No other table of the database carries a BankNoteID, so a BankNote is never in use.
CREATE PROCEDURE CMUsedCMBankNote
    @BankNoteID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
END
GO
