-- Schema of xlic10.accdb, the licence database. Under the Access database engine stand-in
-- (stubs/OleDb) the file is a SQLite database made from this script at build time.

CREATE TABLE tblLicense (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  License TEXT
);

CREATE TABLE tblWorkstations (
  WorkstationID TEXT NOT NULL PRIMARY KEY,
  WorkstationName TEXT,
  Username TEXT
);

CREATE TABLE tblCount (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  [Count] INTEGER NOT NULL DEFAULT 0
);

-- One licence row (no key yet) and the run counter at 0.
INSERT INTO tblLicense (License) VALUES ('');
INSERT INTO tblCount ([Count]) VALUES (0);
