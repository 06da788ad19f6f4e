CREATE TABLE Test_Master (
    TestID INTEGER PRIMARY KEY AUTOINCREMENT,
    TestName TEXT,
    TotalQuestion INTEGER
);

CREATE TABLE Test_Details (
    TestID INTEGER,
    QuestionNumber INTEGER,
    Image TEXT,
    WordName TEXT
);

CREATE TABLE TestPassword (
    Password TEXT,
    HintPassword TEXT
);
