-- Serial numbers of document lines (ICSerial: DocID the document, DTIDRef the line) and the
-- procedures of class ICSerial.
CREATE TABLE ICSerial (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    DocID nvarchar(50) NULL,
    DTIDRef nvarchar(50) NULL,
    SerialNo nvarchar(100) NULL,
    ExpireDate datetime NULL,
    Remark nvarchar(500) NULL,
    ListNo smallint NULL
);
GO

CREATE PROCEDURE ICExistsICSerial
    @DTID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM ICSerial WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICGetAllICSerial
AS
BEGIN
    SELECT DTID, DocID, DTIDRef, SerialNo, ExpireDate, Remark, ListNo
    FROM ICSerial
    ORDER BY DocID, ListNo;
END
GO

CREATE PROCEDURE ICGetICSerial
    @DTID nvarchar(50)
AS
BEGIN
    SELECT DTID, DocID, DTIDRef, SerialNo, ExpireDate, Remark, ListNo
    FROM ICSerial
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICAddICSerial
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DTIDRef nvarchar(50),
    @SerialNo nvarchar(100),
    @ExpireDate datetime,
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    INSERT INTO ICSerial (DTID, DocID, DTIDRef, SerialNo, ExpireDate, Remark, ListNo)
    VALUES (@DTID, @DocID, @DTIDRef, @SerialNo, @ExpireDate, @Remark, @ListNo);
END
GO

CREATE PROCEDURE ICUpdateICSerial
    @DTID nvarchar(50),
    @DocID nvarchar(50),
    @DTIDRef nvarchar(50),
    @SerialNo nvarchar(100),
    @ExpireDate datetime,
    @Remark nvarchar(500),
    @ListNo smallint
AS
BEGIN
    UPDATE ICSerial
    SET DocID = @DocID,
        DTIDRef = @DTIDRef,
        SerialNo = @SerialNo,
        ExpireDate = @ExpireDate,
        Remark = @Remark,
        ListNo = @ListNo
    WHERE DTID = @DTID;
END
GO

CREATE PROCEDURE ICDeleteICSerial
    @DTID nvarchar(50)
AS
BEGIN
    DELETE FROM ICSerial WHERE DTID = @DTID;
END
GO

-- Removes every line of document @DocID.
CREATE PROCEDURE ICDeleteICSerial_ByDocID
    @DocID nvarchar(50)
AS
BEGIN
    DELETE FROM ICSerial WHERE DocID = @DocID;
END
GO
