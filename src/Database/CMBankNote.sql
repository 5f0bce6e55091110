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
