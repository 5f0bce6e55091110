CREATE TABLE CMOrg (
    OrgID nvarchar(50) NOT NULL PRIMARY KEY,
    TaxID nvarchar(50) NULL,
    BusinessReg nvarchar(50) NULL,
    OrgCode nvarchar(50) NULL,
    OrgName nvarchar(200) NULL,
    OrgNameOwner nvarchar(200) NULL,
    OrgAddr1 nvarchar(200) NULL,
    OrgAddr2 nvarchar(200) NULL,
    OrgAddr3 nvarchar(200) NULL,
    OrgAddr4 nvarchar(200) NULL,
    OrgNameEng nvarchar(200) NULL,
    OrgNameEngOwner nvarchar(200) NULL,
    OrgAddrEng1 nvarchar(200) NULL,
    OrgAddrEng2 nvarchar(200) NULL,
    OrgAddrEng3 nvarchar(200) NULL,
    OrgAddrEng4 nvarchar(200) NULL,
    OrgTel nvarchar(200) NULL,
    OrgFax nvarchar(200) NULL,
    OrgLogo image NULL,
    OrgWebSite nvarchar(200) NULL,
    OrgEmail nvarchar(200) NULL,
    Establishment nvarchar(200) NULL,
    BranchNo nvarchar(50) NULL,
    Remark nvarchar(500) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMOrg
    @OrgID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMOrg WHERE OrgID = @OrgID;
END
GO
CREATE PROCEDURE CMGetAllCMOrg
AS
BEGIN
    SELECT OrgID, TaxID, BusinessReg, OrgCode, OrgName, OrgNameOwner, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgNameEngOwner, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMOrg ORDER BY OrgCode;
END
GO
CREATE PROCEDURE CMGetCMOrg
    @OrgID nvarchar(50)
AS
BEGIN
    SELECT OrgID, TaxID, BusinessReg, OrgCode, OrgName, OrgNameOwner, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgNameEngOwner, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMOrg
    WHERE OrgID = @OrgID;
END
GO
CREATE PROCEDURE CMAddCMOrg
    @OrgID nvarchar(50),
    @TaxID nvarchar(50),
    @BusinessReg nvarchar(50),
    @OrgCode nvarchar(50),
    @OrgName nvarchar(200),
    @OrgNameOwner nvarchar(200),
    @OrgAddr1 nvarchar(200),
    @OrgAddr2 nvarchar(200),
    @OrgAddr3 nvarchar(200),
    @OrgAddr4 nvarchar(200),
    @OrgNameEng nvarchar(200),
    @OrgNameEngOwner nvarchar(200),
    @OrgAddrEng1 nvarchar(200),
    @OrgAddrEng2 nvarchar(200),
    @OrgAddrEng3 nvarchar(200),
    @OrgAddrEng4 nvarchar(200),
    @OrgTel nvarchar(200),
    @OrgFax nvarchar(200),
    @OrgLogo image,
    @OrgWebSite nvarchar(200),
    @OrgEmail nvarchar(200),
    @Establishment nvarchar(200),
    @BranchNo nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMOrg (OrgID, TaxID, BusinessReg, OrgCode, OrgName, OrgNameOwner, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgNameEngOwner, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, Establishment, BranchNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@OrgID, @TaxID, @BusinessReg, @OrgCode, @OrgName, @OrgNameOwner, @OrgAddr1, @OrgAddr2, @OrgAddr3, @OrgAddr4, @OrgNameEng, @OrgNameEngOwner, @OrgAddrEng1, @OrgAddrEng2, @OrgAddrEng3, @OrgAddrEng4, @OrgTel, @OrgFax, @OrgLogo, @OrgWebSite, @OrgEmail, @Establishment, @BranchNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMOrg
    @OrgID nvarchar(50),
    @TaxID nvarchar(50),
    @BusinessReg nvarchar(50),
    @OrgCode nvarchar(50),
    @OrgName nvarchar(200),
    @OrgNameOwner nvarchar(200),
    @OrgAddr1 nvarchar(200),
    @OrgAddr2 nvarchar(200),
    @OrgAddr3 nvarchar(200),
    @OrgAddr4 nvarchar(200),
    @OrgNameEng nvarchar(200),
    @OrgNameEngOwner nvarchar(200),
    @OrgAddrEng1 nvarchar(200),
    @OrgAddrEng2 nvarchar(200),
    @OrgAddrEng3 nvarchar(200),
    @OrgAddrEng4 nvarchar(200),
    @OrgTel nvarchar(200),
    @OrgFax nvarchar(200),
    @OrgLogo image,
    @OrgWebSite nvarchar(200),
    @OrgEmail nvarchar(200),
    @Establishment nvarchar(200),
    @BranchNo nvarchar(50),
    @Remark nvarchar(500),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMOrg
    SET TaxID = @TaxID,
        BusinessReg = @BusinessReg,
        OrgCode = @OrgCode,
        OrgName = @OrgName,
        OrgNameOwner = @OrgNameOwner,
        OrgAddr1 = @OrgAddr1,
        OrgAddr2 = @OrgAddr2,
        OrgAddr3 = @OrgAddr3,
        OrgAddr4 = @OrgAddr4,
        OrgNameEng = @OrgNameEng,
        OrgNameEngOwner = @OrgNameEngOwner,
        OrgAddrEng1 = @OrgAddrEng1,
        OrgAddrEng2 = @OrgAddrEng2,
        OrgAddrEng3 = @OrgAddrEng3,
        OrgAddrEng4 = @OrgAddrEng4,
        OrgTel = @OrgTel,
        OrgFax = @OrgFax,
        OrgLogo = @OrgLogo,
        OrgWebSite = @OrgWebSite,
        OrgEmail = @OrgEmail,
        Establishment = @Establishment,
        BranchNo = @BranchNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE OrgID = @OrgID;
END
GO
CREATE PROCEDURE CMDeleteCMOrg
    @OrgID nvarchar(50)
AS
BEGIN
    DELETE FROM CMOrg WHERE OrgID = @OrgID;
END
GO
CREATE PROCEDURE CMRowCountCMOrg
AS
BEGIN
    SELECT COUNT(*) FROM CMOrg;
END
GO
CREATE PROCEDURE CMExistsCMOrg_ByOrgCode
    @OrgID nvarchar(50),
    @OrgCode nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMOrg WHERE OrgCode = @OrgCode AND OrgID <> @OrgID;
END
GO
CREATE PROCEDURE CMExistsCMOrg_ByOrgCodeOnly
    @OrgID varchar(50) OUTPUT,
    @OrgCode nvarchar(50)
AS
BEGIN
    SET @OrgID = NULL;
    SELECT @OrgID = OrgID FROM CMOrg WHERE OrgCode = @OrgCode;
END
GO
