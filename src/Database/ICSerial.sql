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
