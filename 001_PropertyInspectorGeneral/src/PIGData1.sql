-- Schema of PIGData1.accdb, the inspection program's database. Under the Access database engine
-- stand-in (stubs/OleDb) the file is a SQLite database made from this script at build time.
-- Declared types give the .NET types read back: INTEGER -> Integer, TEXT -> String,
-- BOOLEAN -> Boolean (Yes/No), DATETIME -> DateTime, CURRENCY -> Decimal.

CREATE TABLE [000DBVersion] (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Updated BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE Clients (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  FirstName1 TEXT,
  LastName1 TEXT,
  FirstName2 TEXT,
  LastName2 TEXT,
  Phone TEXT,
  Fax TEXT,
  Email TEXT,
  BillingAddr1 TEXT,
  BillingAddr2 TEXT,
  BillingCity TEXT,
  BillingState TEXT,
  BillingZip TEXT,
  Comments TEXT
);

CREATE TABLE Company (
  CoName TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,
  CoAddr1 TEXT,
  CoAddr2 TEXT,
  CoAddr3 TEXT,
  CoPhone TEXT,
  CoFax TEXT,
  CoEmail TEXT,
  CoWebSite TEXT,
  CoLicenses TEXT,
  CoEmailServerOut TEXT,
  CoEmailReplyTo TEXT,
  CoDefaultMsg TEXT,
  CoLogoPath TEXT,
  CoContact TEXT,
  CoDefaultReportType TEXT,
  CoDefaultOutput TEXT,
  CoIncludeCover BOOLEAN NOT NULL DEFAULT 0,
  CoIncludeTOC BOOLEAN NOT NULL DEFAULT 0,
  CoIncludeIntro BOOLEAN NOT NULL DEFAULT 0,
  CoIncludeDef BOOLEAN NOT NULL DEFAULT 0,
  CoIncludeSummary BOOLEAN NOT NULL DEFAULT 0,
  CoIncludeDisclaimer BOOLEAN NOT NULL DEFAULT 0,
  CoSaveToFolder TEXT
);

CREATE TABLE Conditions (
  CondID TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,
  CondDescription TEXT,
  CondDefinition TEXT
);

CREATE TABLE DocCoverPage (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CoverPage TEXT
);

CREATE TABLE DocDefinitions (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Definitions TEXT
);

CREATE TABLE DocDisclaimer (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Disclaimer TEXT
);

CREATE TABLE DocIntroduction (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Introduction TEXT
);

CREATE TABLE DocSummary (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SummaryNotes TEXT
);

CREATE TABLE DocTOC (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  TOC TEXT
);

CREATE TABLE InspHeader (
  ClientID INTEGER NOT NULL,
  Address1 TEXT NOT NULL COLLATE NOCASE,
  Address2 TEXT,
  City TEXT,
  State TEXT,
  Zip TEXT,
  Fee CURRENCY,
  AgentName TEXT,
  InspDate DATETIME,
  AgeOfHome TEXT,
  SqFeet TEXT,
  BedsBaths TEXT,
  Weather TEXT,
  OutsideTemp TEXT,
  PicPath1 TEXT,
  PRIMARY KEY (ClientID, Address1)
);

CREATE TABLE InspDetail (
  ClientID INTEGER NOT NULL,
  Address1 TEXT NOT NULL COLLATE NOCASE,
  TabName TEXT NOT NULL COLLATE NOCASE,
  TabKey TEXT,
  TabID INTEGER,
  Condition TEXT,
  TemplateComments TEXT,
  LstBoxItem1 TEXT NOT NULL DEFAULT '',
  LstBoxItem2 TEXT NOT NULL DEFAULT '',
  LstBoxItem3 TEXT NOT NULL DEFAULT '',
  LstBoxItem4 TEXT NOT NULL DEFAULT '',
  LstBoxItem5 TEXT NOT NULL DEFAULT '',
  LstBoxItem6 TEXT NOT NULL DEFAULT '',
  LstBoxItem7 TEXT NOT NULL DEFAULT '',
  LstBoxItem8 TEXT NOT NULL DEFAULT '',
  LstBoxItem9 TEXT NOT NULL DEFAULT '',
  LstBoxItem10 TEXT NOT NULL DEFAULT '',
  LstBoxItem11 TEXT NOT NULL DEFAULT '',
  LstBoxItem12 TEXT NOT NULL DEFAULT '',
  LstBoxItem13 TEXT NOT NULL DEFAULT '',
  LstBoxItem14 TEXT NOT NULL DEFAULT '',
  LstBoxItem15 TEXT NOT NULL DEFAULT '',
  LstBoxItem16 TEXT NOT NULL DEFAULT '',
  LstBoxItem17 TEXT NOT NULL DEFAULT '',
  LstBoxItem18 TEXT NOT NULL DEFAULT '',
  LstBoxItem19 TEXT NOT NULL DEFAULT '',
  LstBoxItem20 TEXT NOT NULL DEFAULT '',
  LstBoxItem21 TEXT NOT NULL DEFAULT '',
  LstBoxItem22 TEXT NOT NULL DEFAULT '',
  LstBoxItem23 TEXT NOT NULL DEFAULT '',
  LstBoxItem24 TEXT NOT NULL DEFAULT '',
  LstBoxItem25 TEXT NOT NULL DEFAULT '',
  LstBoxItem26 TEXT NOT NULL DEFAULT '',
  LstBoxItem27 TEXT NOT NULL DEFAULT '',
  LstBoxItem28 TEXT NOT NULL DEFAULT '',
  LstBoxItem29 TEXT NOT NULL DEFAULT '',
  LstBoxItem30 TEXT NOT NULL DEFAULT '',
  AdditionalNotes TEXT,
  PicPath1 TEXT,
  PicPath2 TEXT,
  PicPath3 TEXT,
  PicPath4 TEXT,
  PicCaption1 TEXT,
  PicCaption2 TEXT,
  PicCaption3 TEXT,
  PicCaption4 TEXT,
  PRIMARY KEY (ClientID, Address1, TabName)
);

CREATE TABLE InspPictures (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  ClientID INTEGER NOT NULL,
  Address TEXT COLLATE NOCASE,
  Section TEXT COLLATE NOCASE,
  PictureID INTEGER,
  PicturePath TEXT,
  PictureCaption TEXT
);

CREATE TABLE InspSummary (
  ClientID INTEGER NOT NULL,
  Address1 TEXT NOT NULL COLLATE NOCASE,
  Summary TEXT,
  PRIMARY KEY (ClientID, Address1)
);

CREATE TABLE PropertySections (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SectionName TEXT COLLATE NOCASE,
  SectionNumber INTEGER
);

CREATE TABLE Template (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Include BOOLEAN NOT NULL DEFAULT 0,
  TabName TEXT COLLATE NOCASE,
  TabKey TEXT,
  Comments TEXT,
  LstBoxItem1 TEXT,
  LstBoxItem2 TEXT,
  LstBoxItem3 TEXT,
  LstBoxItem4 TEXT,
  LstBoxItem5 TEXT,
  LstBoxItem6 TEXT,
  LstBoxItem7 TEXT,
  LstBoxItem8 TEXT,
  LstBoxItem9 TEXT,
  LstBoxItem10 TEXT,
  LstBoxItem11 TEXT,
  LstBoxItem12 TEXT,
  LstBoxItem13 TEXT,
  LstBoxItem14 TEXT,
  LstBoxItem15 TEXT,
  LstBoxItem16 TEXT,
  LstBoxItem17 TEXT,
  LstBoxItem18 TEXT,
  LstBoxItem19 TEXT,
  LstBoxItem20 TEXT,
  LstBoxItem21 TEXT,
  LstBoxItem22 TEXT,
  LstBoxItem23 TEXT,
  LstBoxItem24 TEXT,
  LstBoxItem25 TEXT,
  LstBoxItem26 TEXT,
  LstBoxItem27 TEXT,
  LstBoxItem28 TEXT,
  LstBoxItem29 TEXT,
  LstBoxItem30 TEXT
);

-- The trial-lock flag: one row, not yet set.
INSERT INTO [000DBVersion] (Updated) VALUES (0);
