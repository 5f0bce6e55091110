CREATE TABLE CMVersion (
    VerID nvarchar(50) NOT NULL PRIMARY KEY,
    DBVersion nvarchar(50) NULL
);
GO
CREATE PROCEDURE CMExistsCMVersion
    @VerID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMVersion WHERE VerID = @VerID;
END
GO
CREATE PROCEDURE CMGetAllCMVersion
AS
BEGIN
    SELECT VerID, DBVersion
    FROM CMVersion ORDER BY DBVersion;
END
GO
CREATE PROCEDURE CMGetCMVersion
    @VerID nvarchar(50)
AS
BEGIN
    SELECT VerID, DBVersion
    FROM CMVersion
    WHERE VerID = @VerID;
END
GO
CREATE PROCEDURE CMAddCMVersion
    @VerID nvarchar(50),
    @DBVersion nvarchar(50)
AS
BEGIN
    INSERT INTO CMVersion (VerID, DBVersion)
    VALUES (@VerID, @DBVersion);
END
GO
CREATE PROCEDURE CMUpdateCMVersion
    @VerID nvarchar(50),
    @DBVersion nvarchar(50)
AS
BEGIN
    UPDATE CMVersion
    SET DBVersion = @DBVersion
    WHERE VerID = @VerID;
END
GO
CREATE PROCEDURE CMDeleteCMVersion
    @VerID nvarchar(50)
AS
BEGIN
    DELETE FROM CMVersion WHERE VerID = @VerID;
END
GO
