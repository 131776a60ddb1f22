-- Schema of PadDb.mdb: the program's softwares, the submission websites, and each software's submission to each website.
CREATE TABLE tblSoftwares (
    SoftId INTEGER PRIMARY KEY AUTOINCREMENT,
    SoftName TEXT,
    PadLocationUrl TEXT,
    Email TEXT
);

CREATE TABLE tblWebSites (
    WebId INTEGER PRIMARY KEY AUTOINCREMENT,
    WebAddress TEXT,
    Login TEXT
);

CREATE TABLE tblSubmit (
    SubmitId INTEGER PRIMARY KEY AUTOINCREMENT,
    SoftId INTEGER,
    WebId INTEGER,
    Sent YESNO NOT NULL DEFAULT 0,
    Approved YESNO NOT NULL DEFAULT 0,
    Published YESNO NOT NULL DEFAULT 0
);
