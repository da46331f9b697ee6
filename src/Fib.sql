-- Schema of Fib.sdf, the program's database (the tables of FibCEDataSet).
-- Plain SQL in SQLite's dialect: the build runs `sqlite3 Fib.sdf < Fib.sql` when Fib.sdf is missing.
-- The type names are those SQL Server Compact had; they bring the values back as the
-- data set's types (DECIMAL as Decimal, REAL as Single, BIT as Boolean, SMALLINT as Short, INT as Integer).

CREATE TABLE Tickers (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    TickerSymbol NVARCHAR(50),
    StartPrice DECIMAL,
    EndPrice DECIMAL,
    RetracementPercentage REAL,
    ProjectionPercentage REAL,
    DirectionUp BIT,
    Notes NTEXT
);

CREATE TABLE SysSettings (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DecimalPlaces SMALLINT,
    Fav1 NTEXT,
    Fav2 NTEXT,
    Fav3 NTEXT,
    MouseCopy BIT
);

CREATE TABLE SysSetup (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    CLK NVARCHAR(20),
    PID NVARCHAR(15),
    SetUpCodes NTEXT,
    RC INT,
    CodeVal NTEXT,
    DVal NTEXT,
    UserName NVARCHAR(50)
);
