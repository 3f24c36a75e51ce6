-- The schema of punch.mdb and its one Settings row. The build makes DB/punch.mdb from it.
CREATE TABLE Jobs (
    JobID INTEGER PRIMARY KEY AUTOINCREMENT,
    JobTitle VARCHAR(50) NOT NULL UNIQUE CHECK (JobTitle <> ''),
    HourPaym DOUBLE DEFAULT 0
);
CREATE TABLE users (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    name VARCHAR(100),
    code VARCHAR(50),
    JobID INTEGER,
    Comment VARCHAR(255),
    Active BOOLEAN DEFAULT 1
);
CREATE TABLE Transactions (
    tid INTEGER PRIMARY KEY AUTOINCREMENT,
    UserId INTEGER,
    InDate DATETIME,
    OutDate DATETIME,
    Tariff DOUBLE DEFAULT 0,
    TotalCost DOUBLE DEFAULT 0,
    chadd BOOLEAN DEFAULT 0,
    TransClosed BOOLEAN DEFAULT 0,
    TotalHours DOUBLE DEFAULT 0,
    TotalSeconds DOUBLE DEFAULT 0
);
CREATE TABLE Settings (
    PPP VARCHAR(50),
    AlwaysOnTop BOOLEAN DEFAULT 0,
    ExitButtonExit BOOLEAN DEFAULT 0,
    closeafterreg BOOLEAN DEFAULT 0,
    adminregusers BOOLEAN DEFAULT 0
);
INSERT INTO Settings (PPP, AlwaysOnTop, ExitButtonExit, closeafterreg, adminregusers) VALUES ('111', 0, 0, 0, 0);
