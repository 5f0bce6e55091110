-- Transport (carriers) (CMTransport / CMTransportBase, the latter kept in CMVendor.vb).
CREATE TABLE CMTransport (
    TransportID nvarchar(50) NOT NULL PRIMARY KEY,
    TransportCode nvarchar(50) NULL,
    TransportName nvarchar(150) NULL,
    TransportNameEng nvarchar(150) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMTransport
    @TransportID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMTransport WHERE TransportID = @TransportID;
END
GO
CREATE PROCEDURE CMGetAllCMTransport
AS
BEGIN
    SELECT TransportID, TransportCode, TransportName, TransportNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMTransport
    ORDER BY TransportCode;
END
GO
CREATE PROCEDURE CMGetCMTransport
    @TransportID nvarchar(50)
AS
BEGIN
    SELECT TransportID, TransportCode, TransportName, TransportNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMTransport
    WHERE TransportID = @TransportID;
END
GO
CREATE PROCEDURE CMAddCMTransport
    @TransportID nvarchar(50),
    @TransportCode nvarchar(50),
    @TransportName nvarchar(150),
    @TransportNameEng nvarchar(150),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMTransport (TransportID, TransportCode, TransportName, TransportNameEng, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@TransportID, @TransportCode, @TransportName, @TransportNameEng, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMTransport
    @TransportID nvarchar(50),
    @TransportCode nvarchar(50),
    @TransportName nvarchar(150),
    @TransportNameEng nvarchar(150),
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMTransport
    SET TransportCode = @TransportCode,
        TransportName = @TransportName,
        TransportNameEng = @TransportNameEng,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE TransportID = @TransportID;
END
GO
CREATE PROCEDURE CMDeleteCMTransport
    @TransportID nvarchar(50)
AS
BEGIN
    DELETE FROM CMTransport WHERE TransportID = @TransportID;
END
GO
CREATE PROCEDURE CMRowCountCMTransport
AS
BEGIN
    SELECT COUNT(*) FROM CMTransport;
END
GO
CREATE PROCEDURE CMGetAllCMTransportSearch
AS
BEGIN
    -- The rows of the transport search grid, key first.
    SELECT TransportID, TransportCode, TransportName, TransportNameEng, Remark
    FROM CMTransport
    ORDER BY TransportCode;
END
GO
CREATE PROCEDURE CMGetNameCMTransport_ByTransportID
    @TransportID nvarchar(50),
    @TransportName nvarchar(200) OUTPUT
AS
BEGIN
    -- The name of the record, left NULL when no record has this id.
    SELECT @TransportName = TransportName FROM CMTransport WHERE TransportID = @TransportID;
END
GO
CREATE PROCEDURE CMExistsCMTransport_ByTransportCode
    @TransportID nvarchar(50),
    @TransportCode nvarchar(50)
AS
BEGIN
    -- How many OTHER records already use this code (the record itself is no duplicate).
    SELECT COUNT(*) FROM CMTransport WHERE TransportCode = @TransportCode AND TransportID <> @TransportID;
END
GO
CREATE PROCEDURE CMExistsCMTransport_ByTransportCodeOnly
    @TransportID nvarchar(50) OUTPUT,
    @TransportCode nvarchar(50)
AS
BEGIN
    -- The id of the record that holds this code, left NULL when none does.
    SELECT @TransportID = TransportID FROM CMTransport WHERE TransportCode = @TransportCode;
END
GO
CREATE PROCEDURE CMExistsCMTransport_ByTransportName
    @TransportID nvarchar(50),
    @TransportName nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this name.
    SELECT COUNT(*) FROM CMTransport WHERE TransportName = @TransportName AND TransportID <> @TransportID;
END
GO
CREATE PROCEDURE CMExistsCMTransport_ByTransportNameEng
    @TransportID nvarchar(50),
    @TransportNameEng nvarchar(150)
AS
BEGIN
    -- How many OTHER records already use this English name.
    SELECT COUNT(*) FROM CMTransport WHERE TransportNameEng = @TransportNameEng AND TransportID <> @TransportID;
END
GO
CREATE PROCEDURE CMUsedCMTransport
    @TransportID nvarchar(50),
    @HaveUsed bigint OUTPUT
AS
BEGIN
    -- How many purchase documents name this transport.
    SET @HaveUsed = 0;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POOrder WHERE TransportID = @TransportID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCash WHERE TransportID = @TransportID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM POCredit WHERE TransportID = @TransportID;
    SELECT @HaveUsed = @HaveUsed + COUNT(*) FROM PODec WHERE TransportID = @TransportID;
END
GO
