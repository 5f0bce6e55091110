-- Members (CMMember / CMMemberBase). TypeID refers to CMMemberType; MemberImage is the photo.
CREATE TABLE CMMember (
    MemberID nvarchar(50) NOT NULL PRIMARY KEY,
    MemberCode nvarchar(50) NULL,
    MemberName nvarchar(150) NULL,
    MemberNameEng nvarchar(150) NULL,
    MemberShortName nvarchar(100) NULL,
    MemberAddr1 nvarchar(250) NULL,
    MemberAddr2 nvarchar(250) NULL,
    MemberAddr3 nvarchar(250) NULL,
    MemberAddr4 nvarchar(250) NULL,
    MemberTel nvarchar(150) NULL,
    MemberEmail nvarchar(150) NULL,
    MemberCardID nvarchar(50) NULL,
    MemberSex nvarchar(10) NULL,
    MemberImage image NULL,
    TypeID nvarchar(50) NULL,
    CardCode nvarchar(50) NULL,
    BirthDay datetime NULL,
    IssueDate datetime NULL,
    ExpireDate datetime NULL,
    CreditAmt decimal(18,4) NULL,
    CreditDay int NULL,
    IsActive nvarchar(1) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMMember
    @MemberID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMMember WHERE MemberID = @MemberID;
END
GO
CREATE PROCEDURE CMGetAllCMMember
AS
BEGIN
    SELECT MemberID, MemberCode, MemberName, MemberNameEng, MemberShortName, MemberAddr1, MemberAddr2, MemberAddr3, MemberAddr4, MemberTel, MemberEmail, MemberCardID, MemberSex, MemberImage, TypeID, CardCode, BirthDay, IssueDate, ExpireDate, CreditAmt, CreditDay, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMMember
    ORDER BY MemberCode;
END
GO
CREATE PROCEDURE CMGetCMMember
    @MemberID nvarchar(50)
AS
BEGIN
    SELECT MemberID, MemberCode, MemberName, MemberNameEng, MemberShortName, MemberAddr1, MemberAddr2, MemberAddr3, MemberAddr4, MemberTel, MemberEmail, MemberCardID, MemberSex, MemberImage, TypeID, CardCode, BirthDay, IssueDate, ExpireDate, CreditAmt, CreditDay, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMMember
    WHERE MemberID = @MemberID;
END
GO
CREATE PROCEDURE CMAddCMMember
    @MemberID nvarchar(50),
    @MemberCode nvarchar(50),
    @MemberName nvarchar(150),
    @MemberNameEng nvarchar(150),
    @MemberShortName nvarchar(100),
    @MemberAddr1 nvarchar(250),
    @MemberAddr2 nvarchar(250),
    @MemberAddr3 nvarchar(250),
    @MemberAddr4 nvarchar(250),
    @MemberTel nvarchar(150),
    @MemberEmail nvarchar(150),
    @MemberCardID nvarchar(50),
    @MemberSex nvarchar(10),
    @MemberImage image,
    @TypeID nvarchar(50),
    @CardCode nvarchar(50),
    @BirthDay datetime,
    @IssueDate datetime,
    @ExpireDate datetime,
    @CreditAmt decimal(18,4),
    @CreditDay int,
    @IsActive nvarchar(1),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMMember (MemberID, MemberCode, MemberName, MemberNameEng, MemberShortName, MemberAddr1, MemberAddr2, MemberAddr3, MemberAddr4, MemberTel, MemberEmail, MemberCardID, MemberSex, MemberImage, TypeID, CardCode, BirthDay, IssueDate, ExpireDate, CreditAmt, CreditDay, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@MemberID, @MemberCode, @MemberName, @MemberNameEng, @MemberShortName, @MemberAddr1, @MemberAddr2, @MemberAddr3, @MemberAddr4, @MemberTel, @MemberEmail, @MemberCardID, @MemberSex, @MemberImage, @TypeID, @CardCode, @BirthDay, @IssueDate, @ExpireDate, @CreditAmt, @CreditDay, @IsActive, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMMember
    @MemberID nvarchar(50),
    @MemberCode nvarchar(50),
    @MemberName nvarchar(150),
    @MemberNameEng nvarchar(150),
    @MemberShortName nvarchar(100),
    @MemberAddr1 nvarchar(250),
    @MemberAddr2 nvarchar(250),
    @MemberAddr3 nvarchar(250),
    @MemberAddr4 nvarchar(250),
    @MemberTel nvarchar(150),
    @MemberEmail nvarchar(150),
    @MemberCardID nvarchar(50),
    @MemberSex nvarchar(10),
    @MemberImage image,
    @TypeID nvarchar(50),
    @CardCode nvarchar(50),
    @BirthDay datetime,
    @IssueDate datetime,
    @ExpireDate datetime,
    @CreditAmt decimal(18,4),
    @CreditDay int,
    @IsActive nvarchar(1),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMMember
    SET MemberCode = @MemberCode,
        MemberName = @MemberName,
        MemberNameEng = @MemberNameEng,
        MemberShortName = @MemberShortName,
        MemberAddr1 = @MemberAddr1,
        MemberAddr2 = @MemberAddr2,
        MemberAddr3 = @MemberAddr3,
        MemberAddr4 = @MemberAddr4,
        MemberTel = @MemberTel,
        MemberEmail = @MemberEmail,
        MemberCardID = @MemberCardID,
        MemberSex = @MemberSex,
        MemberImage = @MemberImage,
        TypeID = @TypeID,
        CardCode = @CardCode,
        BirthDay = @BirthDay,
        IssueDate = @IssueDate,
        ExpireDate = @ExpireDate,
        CreditAmt = @CreditAmt,
        CreditDay = @CreditDay,
        IsActive = @IsActive,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE MemberID = @MemberID;
END
GO
CREATE PROCEDURE CMDeleteCMMember
    @MemberID nvarchar(50)
AS
BEGIN
    DELETE FROM CMMember WHERE MemberID = @MemberID;
END
GO
CREATE PROCEDURE CMRowCountCMMember
AS
BEGIN
    SELECT COUNT(*) FROM CMMember;
END
GO
CREATE PROCEDURE CMGetAllCMMemberSearch
AS
BEGIN
    -- The rows of the member search grid, key first, with the name of the member type.
    SELECT m.MemberID, m.MemberCode, m.MemberName, m.MemberNameEng, m.MemberShortName, m.MemberTel,
        m.MemberCardID, m.CardCode, m.TypeID, t.TypeCode, t.TypeName, m.BirthDay, m.IssueDate, m.ExpireDate,
        m.IsActive
    FROM CMMember m
    LEFT JOIN CMMemberType t ON t.TypeID = m.TypeID
    ORDER BY m.MemberCode;
END
GO
CREATE PROCEDURE CMGetNameCMMember_ByMemberID
    @MemberID nvarchar(50),
    @MemberName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @MemberName = MemberName FROM CMMember WHERE MemberID = @MemberID;
END
GO
CREATE PROCEDURE CMExistsCMMember_ByMemberCode
    @MemberID nvarchar(50),
    @MemberCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMMember WHERE MemberCode = @MemberCode AND MemberID <> @MemberID;
END
GO
CREATE PROCEDURE CMExistsCMMember_ByMemberCodeOnly
    @MemberID nvarchar(50) OUTPUT,
    @MemberCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @MemberID = MemberID FROM CMMember WHERE MemberCode = @MemberCode;
END
GO
CREATE PROCEDURE CMExistsCMMember_ByMemberName
    @MemberID nvarchar(50),
    @MemberName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMMember WHERE MemberName = @MemberName AND MemberID <> @MemberID;
END
GO
CREATE PROCEDURE CMExistsCMMember_ByMemberNameEng
    @MemberID nvarchar(50),
    @MemberNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMMember WHERE MemberNameEng = @MemberNameEng AND MemberID <> @MemberID;
END
GO
CREATE PROCEDURE CMExistsCMMember_ByCardCode
    @MemberID nvarchar(50),
    @CardCode nvarchar(50)
AS
BEGIN
    -- How many OTHER members already hold this member card code.
    SELECT COUNT(*) FROM CMMember WHERE CardCode = @CardCode AND MemberID <> @MemberID;
END
GO
CREATE PROCEDURE CMUsedCMMember
    @MemberID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many sales name this member.
    SET @HaveUsed = (SELECT COUNT(*) FROM SOSale WHERE MemberID = @MemberID);
END
GO
