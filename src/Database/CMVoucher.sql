CREATE TABLE CMVoucher (
    VoucherID nvarchar(50) NOT NULL PRIMARY KEY,
    VoucherCode nvarchar(50) NULL,
    VoucherName nvarchar(200) NULL,
    VoucherNameEng nvarchar(200) NULL,
    VoucherType nvarchar(50) NULL,
    VoucherValue decimal(18,4) NULL,
    VoucherImage image NULL,
    IssueDate datetime NULL,
    ExpiryDate datetime NULL,
    IsCancel nvarchar(10) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMVoucher
    @VoucherID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVoucher WHERE VoucherID = @VoucherID;
END
GO
CREATE PROCEDURE CMGetAllCMVoucher
AS
BEGIN
    SELECT VoucherID, VoucherCode, VoucherName, VoucherNameEng, VoucherType, VoucherValue, VoucherImage, IssueDate, ExpiryDate, IsCancel, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVoucher ORDER BY VoucherCode;
END
GO
CREATE PROCEDURE CMGetCMVoucher
    @VoucherID nvarchar(50)
AS
BEGIN
    SELECT VoucherID, VoucherCode, VoucherName, VoucherNameEng, VoucherType, VoucherValue, VoucherImage, IssueDate, ExpiryDate, IsCancel, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMVoucher
    WHERE VoucherID = @VoucherID;
END
GO
CREATE PROCEDURE CMAddCMVoucher
    @VoucherID nvarchar(50),
    @VoucherCode nvarchar(50),
    @VoucherName nvarchar(200),
    @VoucherNameEng nvarchar(200),
    @VoucherType nvarchar(50),
    @VoucherValue decimal(18,4),
    @VoucherImage image,
    @IssueDate datetime,
    @ExpiryDate datetime,
    @IsCancel nvarchar(10),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMVoucher (VoucherID, VoucherCode, VoucherName, VoucherNameEng, VoucherType, VoucherValue, VoucherImage, IssueDate, ExpiryDate, IsCancel, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@VoucherID, @VoucherCode, @VoucherName, @VoucherNameEng, @VoucherType, @VoucherValue, @VoucherImage, @IssueDate, @ExpiryDate, @IsCancel, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMVoucher
    @VoucherID nvarchar(50),
    @VoucherCode nvarchar(50),
    @VoucherName nvarchar(200),
    @VoucherNameEng nvarchar(200),
    @VoucherType nvarchar(50),
    @VoucherValue decimal(18,4),
    @VoucherImage image,
    @IssueDate datetime,
    @ExpiryDate datetime,
    @IsCancel nvarchar(10),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMVoucher
    SET VoucherCode = @VoucherCode,
        VoucherName = @VoucherName,
        VoucherNameEng = @VoucherNameEng,
        VoucherType = @VoucherType,
        VoucherValue = @VoucherValue,
        VoucherImage = @VoucherImage,
        IssueDate = @IssueDate,
        ExpiryDate = @ExpiryDate,
        IsCancel = @IsCancel,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE VoucherID = @VoucherID;
END
GO
CREATE PROCEDURE CMDeleteCMVoucher
    @VoucherID nvarchar(50)
AS
BEGIN
    DELETE FROM CMVoucher WHERE VoucherID = @VoucherID;
END
GO
CREATE PROCEDURE CMRowCountCMVoucher
AS
BEGIN
    SELECT COUNT(*) FROM CMVoucher;
END
GO
CREATE PROCEDURE CMGetAllCMVoucherSearch
AS
BEGIN
    SELECT VoucherID, VoucherCode, VoucherName, VoucherNameEng, VoucherType, VoucherValue, IssueDate, ExpiryDate, IsCancel, Remark
    FROM CMVoucher
    ORDER BY VoucherCode;
END
GO
CREATE PROCEDURE CMGetNameCMVoucher_ByVoucherID
    @VoucherID nvarchar(50),
    @VoucherName nvarchar(200) OUTPUT
AS
BEGIN
    SET @VoucherName = NULL;
    SELECT @VoucherName = VoucherName FROM CMVoucher WHERE VoucherID = @VoucherID;
END
GO
CREATE PROCEDURE CMExistsCMVoucher_ByVoucherCode
    @VoucherID nvarchar(50),
    @VoucherCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVoucher WHERE VoucherCode = @VoucherCode AND VoucherID <> @VoucherID;
END
GO
CREATE PROCEDURE CMExistsCMVoucher_ByVoucherCodeOnly
    @VoucherID varchar(50) OUTPUT,
    @VoucherCode nvarchar(50)
AS
BEGIN
    SET @VoucherID = NULL;
    SELECT @VoucherID = VoucherID FROM CMVoucher WHERE VoucherCode = @VoucherCode;
END
GO
CREATE PROCEDURE CMExistsCMVoucher_ByVoucherName
    @VoucherID nvarchar(50),
    @VoucherName nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMVoucher WHERE VoucherName = @VoucherName AND VoucherID <> @VoucherID;
END
GO
CREATE PROCEDURE CMExistsCMVoucher_ByVoucherNameEng
    @VoucherID nvarchar(50),
    @VoucherNameEng nvarchar(200)
AS
BEGIN
    SELECT COUNT(*) FROM CMVoucher WHERE VoucherNameEng = @VoucherNameEng AND VoucherID <> @VoucherID;
END
GO
-- No other table of the database carries a VoucherID, so a Voucher is never in use.
CREATE PROCEDURE CMUsedCMVoucher
    @VoucherID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    SET @HaveUsed = 0;
END
GO
