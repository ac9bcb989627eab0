CREATE TABLE Classes (
    SectionNumber TEXT PRIMARY KEY,
    ClassName TEXT,
    Instructor TEXT
);

CREATE TABLE Assignments (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    SectionNumber TEXT,
    Title TEXT,
    Description TEXT,
    DueDate DATETIME,
    Type TEXT,
    PointsRecieved REAL,
    PointsPossible REAL,
    Status TEXT
);
