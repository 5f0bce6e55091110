CREATE TABLE CMRunning (
    RunningID int NOT NULL PRIMARY KEY,
    ModuleName nvarchar(200) NULL,
    MenuName nvarchar(200) NULL,
    PrefixChar nvarchar(20) NULL,
    FormatDate nvarchar(20) NULL,
    ShowYear int NULL,
    SeparateChar nvarchar(10) NULL,
    CountChar int NULL,
    LastNumber int NULL,
    IsRunning nvarchar(10) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
