CREATE TABLE BDEData (
    xDate datetime,
    xType nvarchar(50),
    xPersId nvarchar(50),
    xMachNo nvarchar(50),
    xOrderNo nvarchar(50),
    xValue nvarchar(50),
    xInfo nvarchar(255),
    xJobId bigint,
    xToDo nvarchar(255)
);
CREATE TABLE BDEJobList (
    JobId bigint NOT NULL PRIMARY KEY,
    Typ nvarchar(50),
    Date1 datetime,
    OrderNo nvarchar(50),
    CustNo nvarchar(50),
    ToDo nvarchar(255),
    Val1 decimal(18, 4),
    Unit1 nvarchar(20),
    DatePlan datetime,
    PersNoPlan nvarchar(50),
    Loc1 nvarchar(50),
    Info nvarchar(255),
    PersNo nvarchar(50),
    DateStart datetime,
    Val2 decimal(18, 4),
    DateEnd datetime,
    Kennz1 nvarchar(50),
    ToDoText nvarchar(255),
    LockState nvarchar(50)
);
CREATE TABLE BDEWorkRegister (
    ActivityId nvarchar(50),
    ActivityText nvarchar(255),
    ActivityIndex bigint NOT NULL
);
