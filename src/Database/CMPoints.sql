-- The rules by which members earn points, one row per period (CMPoints, kept in CMPointsBase.vb):
-- from BeginDate to EndDate, on the days in DayAvailable, one point per AmountPerPoint spent, each
-- point worth ValuePerPoint, multiplied on the birthday / in the birth month when flagged 'Y'.
CREATE TABLE CMPoints (
    ID nvarchar(50) NOT NULL PRIMARY KEY,
    BeginDate datetime NULL,
    EndDate datetime NULL,
    DayAvailable nvarchar(100) NULL,
    AmountPerPoint decimal(18,4) NULL,
    ValuePerPoint decimal(18,4) NULL,
    IsMultiplyBirthday nvarchar(1) NULL,
    IsMultiplyMonthBirth nvarchar(1) NULL,
    MultiplyBirthday int NULL,
    MultiplyMonthBirth int NULL,
    ListNo int NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
CREATE PROCEDURE CMExistsCMPoints
    @ID nvarchar(50)
AS
BEGIN
    SELECT COUNT(*) FROM CMPoints WHERE ID = @ID;
END
GO
CREATE PROCEDURE CMGetAllCMPoints
AS
BEGIN
    SELECT ID, BeginDate, EndDate, DayAvailable, AmountPerPoint, ValuePerPoint, IsMultiplyBirthday, IsMultiplyMonthBirth, MultiplyBirthday, MultiplyMonthBirth, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMPoints
    ORDER BY ListNo, BeginDate;
END
GO
CREATE PROCEDURE CMGetCMPoints
    @ID nvarchar(50)
AS
BEGIN
    SELECT ID, BeginDate, EndDate, DayAvailable, AmountPerPoint, ValuePerPoint, IsMultiplyBirthday, IsMultiplyMonthBirth, MultiplyBirthday, MultiplyMonthBirth, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate
    FROM CMPoints
    WHERE ID = @ID;
END
GO
CREATE PROCEDURE CMAddCMPoints
    @ID nvarchar(50),
    @BeginDate datetime,
    @EndDate datetime,
    @DayAvailable nvarchar(100),
    @AmountPerPoint decimal(18,4),
    @ValuePerPoint decimal(18,4),
    @IsMultiplyBirthday nvarchar(1),
    @IsMultiplyMonthBirth nvarchar(1),
    @MultiplyBirthday int,
    @MultiplyMonthBirth int,
    @ListNo int,
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    INSERT INTO CMPoints (ID, BeginDate, EndDate, DayAvailable, AmountPerPoint, ValuePerPoint, IsMultiplyBirthday, IsMultiplyMonthBirth, MultiplyBirthday, MultiplyMonthBirth, ListNo, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate)
    VALUES (@ID, @BeginDate, @EndDate, @DayAvailable, @AmountPerPoint, @ValuePerPoint, @IsMultiplyBirthday, @IsMultiplyMonthBirth, @MultiplyBirthday, @MultiplyMonthBirth, @ListNo, @Remark, @CreateBy, @CreateDate, @ModifyBy, @ModifyDate);
END
GO
CREATE PROCEDURE CMUpdateCMPoints
    @ID nvarchar(50),
    @BeginDate datetime,
    @EndDate datetime,
    @DayAvailable nvarchar(100),
    @AmountPerPoint decimal(18,4),
    @ValuePerPoint decimal(18,4),
    @IsMultiplyBirthday nvarchar(1),
    @IsMultiplyMonthBirth nvarchar(1),
    @MultiplyBirthday int,
    @MultiplyMonthBirth int,
    @ListNo int,
    @Remark nvarchar(250),
    @CreateBy nvarchar(50),
    @CreateDate datetime,
    @ModifyBy nvarchar(50),
    @ModifyDate datetime
AS
BEGIN
    UPDATE CMPoints
    SET BeginDate = @BeginDate,
        EndDate = @EndDate,
        DayAvailable = @DayAvailable,
        AmountPerPoint = @AmountPerPoint,
        ValuePerPoint = @ValuePerPoint,
        IsMultiplyBirthday = @IsMultiplyBirthday,
        IsMultiplyMonthBirth = @IsMultiplyMonthBirth,
        MultiplyBirthday = @MultiplyBirthday,
        MultiplyMonthBirth = @MultiplyMonthBirth,
        ListNo = @ListNo,
        Remark = @Remark,
        CreateBy = @CreateBy,
        CreateDate = @CreateDate,
        ModifyBy = @ModifyBy,
        ModifyDate = @ModifyDate
    WHERE ID = @ID;
END
GO
CREATE PROCEDURE CMDeleteCMPoints
    @ID nvarchar(50)
AS
BEGIN
    DELETE FROM CMPoints WHERE ID = @ID;
END
GO
CREATE PROCEDURE CMDeleteCMPointsAll
AS
BEGIN
    -- Removes every points rule.
    DELETE FROM CMPoints;
END
GO
