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
CREATE PROCEDURE CMExistsCMRunning
    @RunningID int
AS
BEGIN
    SELECT COUNT(*) FROM CMRunning WHERE RunningID = @RunningID;
END
GO
CREATE PROCEDURE CMGetAllCMRunning
AS
BEGIN
    SELECT RunningID, ModuleName, MenuName, PrefixChar, FormatDate, ShowYear, SeparateChar, CountChar, LastNumber, IsRunning, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMRunning ORDER BY RunningID;
END
GO
CREATE PROCEDURE CMGetCMRunning
    @RunningID int
AS
BEGIN
    SELECT RunningID, ModuleName, MenuName, PrefixChar, FormatDate, ShowYear, SeparateChar, CountChar, LastNumber, IsRunning, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMRunning
    WHERE RunningID = @RunningID;
END
GO
CREATE PROCEDURE CMAddCMRunning
    @RunningID int,
    @ModuleName nvarchar(200),
    @MenuName nvarchar(200),
    @PrefixChar nvarchar(20),
    @FormatDate nvarchar(20),
    @ShowYear int,
    @SeparateChar nvarchar(10),
    @CountChar int,
    @LastNumber int,
    @IsRunning nvarchar(10),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMRunning (RunningID, ModuleName, MenuName, PrefixChar, FormatDate, ShowYear, SeparateChar, CountChar, LastNumber, IsRunning, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@RunningID, @ModuleName, @MenuName, @PrefixChar, @FormatDate, @ShowYear, @SeparateChar, @CountChar, @LastNumber, @IsRunning, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMRunning
    @RunningID int,
    @ModuleName nvarchar(200),
    @MenuName nvarchar(200),
    @PrefixChar nvarchar(20),
    @FormatDate nvarchar(20),
    @ShowYear int,
    @SeparateChar nvarchar(10),
    @CountChar int,
    @LastNumber int,
    @IsRunning nvarchar(10),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMRunning
    SET ModuleName = @ModuleName,
        MenuName = @MenuName,
        PrefixChar = @PrefixChar,
        FormatDate = @FormatDate,
        ShowYear = @ShowYear,
        SeparateChar = @SeparateChar,
        CountChar = @CountChar,
        LastNumber = @LastNumber,
        IsRunning = @IsRunning,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE RunningID = @RunningID;
END
GO
CREATE PROCEDURE CMDeleteCMRunning
    @RunningID int
AS
BEGIN
    DELETE FROM CMRunning WHERE RunningID = @RunningID;
END
GO
CREATE PROCEDURE CMRowCountCMRunning
AS
BEGIN
    SELECT COUNT(*) FROM CMRunning;
END
GO
