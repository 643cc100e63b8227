-- Tables the program writes to and reads from (plain SQL for SQL Server and SQLite alike).
-- BDEData: one row per weighing, filled by InsertSqLValue_wPublic (column names as in the setup defaults).
CREATE TABLE BDEData (
    xDate DATETIME,
    xType NVARCHAR(50),
    xPersId NVARCHAR(50),
    xJobId NVARCHAR(50),
    xMachNo NVARCHAR(50),
    xOrderNo NVARCHAR(50),
    xToDo NVARCHAR(50),
    xInfo NVARCHAR(255),
    xValue NVARCHAR(50)
);

-- DATALOGHOST: the weight list read by item number.
CREATE TABLE DATALOGHOST (
    ItemNo NVARCHAR(50),
    SubItem NVARCHAR(50),
    ItemText NVARCHAR(255)
);
