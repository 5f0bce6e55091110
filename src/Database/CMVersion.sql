CREATE TABLE CMVersion (
    VerID nvarchar(50) NOT NULL PRIMARY KEY,
    DBVersion nvarchar(50) NULL
);
GO
