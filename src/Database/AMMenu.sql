-- Menu entries of the program (AMMenu / AMMenuBase).
CREATE TABLE AMMenu (
    MenuID nvarchar(50) NOT NULL PRIMARY KEY,
    MenuCode nvarchar(50) NULL,
    MenuName nvarchar(255) NULL,
    MenuType nvarchar(50) NULL,
    FormName nvarchar(255) NULL,
    ListName nvarchar(255) NULL,
    Status nvarchar(50) NULL,
    ListNo smallint NULL
);
GO
