-- QMMaster220: the template database (master data, empty lab tables), as a plain SQLite script.
-- The build runs `sqlite3 QMMaster220.mdb < QMMaster220.sql` beside zalmeRo.exe; new lab files are
-- copies of it. Column types follow the Jet types the code reads (Long = INTEGER, Integer =
-- SMALLINT, Single = REAL, Yes/No = BIT, Text(n) = VARCHAR(n)). Text compares without case, as in
-- Jet; a Yes/No column takes No when given Null, as in Jet.

-- Master tables -------------------------------------------------------------------------------

CREATE TABLE Version (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    TableName VARCHAR(50) COLLATE NOCASE,
    DBVersion REAL,
    DateTimeVersion DATETIME
);

CREATE TABLE ControlStrips (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    [Index] INTEGER,
    Manufacturer VARCHAR(20) COLLATE NOCASE,
    NPR VARCHAR(1) COLLATE NOCASE,
    Name VARCHAR(25) COLLATE NOCASE,
    Description VARCHAR(255) COLLATE NOCASE,
    Reference BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Aim BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    ReverseOffsets BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Hidden BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Densitometer BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Instructions VARCHAR(255) COLLATE NOCASE
);

CREATE TABLE ControlStripVariants (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlStripID INTEGER,
    [Index] INTEGER,
    Name VARCHAR(20) COLLATE NOCASE,
    Sort INTEGER
);

CREATE TABLE ProcessInputs (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlStripID INTEGER,
    Step SMALLINT,
    StepName VARCHAR(20) COLLATE NOCASE,
    Density VARCHAR(5) COLLATE NOCASE,
    Red VARCHAR(5) COLLATE NOCASE,
    Green VARCHAR(5) COLLATE NOCASE,
    Blue VARCHAR(5) COLLATE NOCASE,
    DisplayOrder SMALLINT
);

CREATE TABLE ProcessResults (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlStripID INTEGER,
    Parameter VARCHAR(20) COLLATE NOCASE,
    Step SMALLINT,
    Density VARCHAR(255) COLLATE NOCASE,
    Red VARCHAR(255) COLLATE NOCASE,
    Green VARCHAR(255) COLLATE NOCASE,
    Blue VARCHAR(255) COLLATE NOCASE,
    DisplayOrder SMALLINT
);

CREATE TABLE ProcessLimits (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlStripID INTEGER,
    Step SMALLINT,
    UControl SMALLINT,
    UAction SMALLINT,
    LAction SMALLINT,
    LControl SMALLINT,
    SPREADLimit SMALLINT
);

CREATE TABLE EquipmentMaster (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Model VARCHAR(50) COLLATE NOCASE,
    Process VARCHAR(20) COLLATE NOCASE,
    NPR VARCHAR(1) COLLATE NOCASE,
    Vol1 INTEGER,
    Vol2 INTEGER,
    Vol3 INTEGER,
    Vol4 INTEGER
);

CREATE TABLE Process (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    ProcessName VARCHAR(20) COLLATE NOCASE,
    NPR VARCHAR(1) COLLATE NOCASE,
    Description VARCHAR(50) COLLATE NOCASE
);

-- Lab tables (empty in the template) ------------------------------------------------------------

CREATE TABLE LabDetails (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    LabID VARCHAR(50) COLLATE NOCASE,
    LabName VARCHAR(50) COLLATE NOCASE,
    LabAddress VARCHAR(255) COLLATE NOCASE,
    Phone VARCHAR(50) COLLATE NOCASE,
    ContactName VARCHAR(50) COLLATE NOCASE,
    Email VARCHAR(100) COLLATE NOCASE,
    Fax VARCHAR(50) COLLATE NOCASE,
    DateSent DATETIME,
    AgentID SMALLINT
);

CREATE TABLE LabMemo (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    Memo VARCHAR(255) COLLATE NOCASE,
    Source VARCHAR(50) COLLATE NOCASE
);

CREATE TABLE Equipment (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    Name VARCHAR(50) COLLATE NOCASE,
    Model VARCHAR(50) COLLATE NOCASE,
    NPR VARCHAR(1) COLLATE NOCASE,
    ProcessName VARCHAR(20) COLLATE NOCASE,
    ProcessID INTEGER,
    Enabled BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    UpdateFlag BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Alert BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE EquipmentIndex (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    EquipmentID INTEGER,
    ControlStripID INTEGER,
    ControlStripName VARCHAR(50) COLLATE NOCASE,
    VariantID INTEGER,
    AimsSourceID INTEGER,
    Status SMALLINT,
    Score SMALLINT,
    Monitors INTEGER,
    LastMonDate DATETIME,
    Hidden BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    NPR VARCHAR(1) COLLATE NOCASE
);

CREATE TABLE AimsSource (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    Code VARCHAR(15) COLLATE NOCASE,
    Aim VARCHAR(20) COLLATE NOCASE,
    ControlStripID INTEGER,
    ControlVariantID INTEGER,
    ReferenceStripID INTEGER,
    ReferenceOffsetID INTEGER,
    AdjustmentID INTEGER,
    ExpiryDate DATETIME,
    Comment VARCHAR(255) COLLATE NOCASE,
    DateSent DATETIME
);

CREATE TABLE Aims (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    AimsSourceID INTEGER,
    Step SMALLINT,
    Density SMALLINT,
    Red SMALLINT,
    Green SMALLINT,
    Blue SMALLINT
);

CREATE TABLE RefStripsSource (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    Code VARCHAR(15) COLLATE NOCASE,
    ControlStripID INTEGER,
    DensitometerID INTEGER,
    Average BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE ReferenceStrips (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    RefStripsSourceID INTEGER,
    Step SMALLINT,
    Density SMALLINT,
    Red SMALLINT,
    Green SMALLINT,
    Blue SMALLINT
);

CREATE TABLE RefOffsetsSource (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    ControlStripID INTEGER,
    VariantID INTEGER,
    Code VARCHAR(15) COLLATE NOCASE,
    ReverseInput BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE ReferenceOffsets (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    RefOffsetsSourceID INTEGER,
    Step SMALLINT,
    Density SMALLINT,
    Red SMALLINT,
    Green SMALLINT,
    Blue SMALLINT
);

CREATE TABLE AdjustmentSource (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTime DATETIME DEFAULT (datetime('now', 'localtime')),
    ControlStripID INTEGER,
    AdjustName VARCHAR(50) COLLATE NOCASE NOT NULL,
    Description VARCHAR(100) COLLATE NOCASE
);

CREATE TABLE AdjustmentFactors (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    AdjustmentSourceID INTEGER,
    Step SMALLINT,
    Density SMALLINT,
    Red SMALLINT,
    Green SMALLINT,
    Blue SMALLINT
);

CREATE TABLE ResultsSource (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    EquipmentID INTEGER,
    AimsSourceID INTEGER,
    DateTime DATETIME,
    Comment VARCHAR(255) COLLATE NOCASE,
    Status INTEGER,
    Score INTEGER,
    DateEntered DATETIME DEFAULT (datetime('now', 'localtime')),
    DateSent DATETIME,
    Hidden BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Diagnostic VARCHAR(255) COLLATE NOCASE
);

CREATE TABLE Results (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    ResultsSourceID INTEGER,
    Step SMALLINT,
    RDensity SMALLINT,
    RRed SMALLINT,
    RGreen SMALLINT,
    RBlue SMALLINT
);

CREATE TABLE Calculations (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    ResultsSourceID INTEGER,
    Step SMALLINT,
    CDensity SMALLINT,
    CRed SMALLINT,
    CGreen SMALLINT,
    CBlue SMALLINT,
    DDensity SMALLINT,
    DRed SMALLINT,
    DGreen SMALLINT,
    DBlue SMALLINT
);

-- Seed master data ------------------------------------------------------------------------------

INSERT INTO Version (TableName, DBVersion, DateTimeVersion) VALUES ('Global', 2.3, '2009-06-01 00:00:00');

-- ID equals Index: every ControlStripID holds the Index value. The E-6 strip is read against a
-- reference strip (Reference = 1); the others take their aims directly.
INSERT INTO ControlStrips (ID, [Index], Manufacturer, NPR, Name, Description, Reference, Aim, ReverseOffsets, Hidden, Densitometer, Instructions) VALUES
    (1, 1, 'Generic', 'N', 'C-41 Control Strip', 'Colour negative film process C-41', 0, 1, 0, 0, 0, 'Read Dmin, LD and HD patches in red, green and blue.'),
    (2, 2, 'Generic', 'P', 'RA-4 Control Strip', 'Colour paper process RA-4', 0, 1, 0, 0, 0, 'Read Dmin, LD and HD patches in red, green and blue.'),
    (3, 3, 'Generic', 'R', 'E-6 Control Strip', 'Colour reversal film process E-6', 1, 1, 0, 0, 0, 'Read Dmax, HD and LD patches in red, green and blue.'),
    (4, 4, 'Generic', 'V', 'B&W Film Strip', 'Black and white film process', 0, 1, 0, 0, 0, 'Read base+fog, speed and contrast patches in visual density.'),
    (5, 5, 'Generic', 'W', 'B&W Paper Strip', 'Black and white paper process', 0, 1, 0, 0, 0, 'Read white, mid and high patches in visual density.'),
    (6, 6, 'Generic', 'I', 'Printer Test Print', 'Colour printer balance print', 0, 1, 0, 0, 0, 'Read white, grey and dark patches in red, green and blue.');

INSERT INTO ControlStripVariants (ControlStripID, [Index], Name, Sort) VALUES
    (1, 1, 'Standard', 1),
    (1, 2, 'Low replenishment', 2),
    (3, 3, 'Standard', 1),
    (3, 4, 'Low replenishment', 2);

-- Input steps: a non-empty channel text marks a measured channel.
INSERT INTO ProcessInputs (ControlStripID, Step, StepName, Density, Red, Green, Blue, DisplayOrder) VALUES
    (1, 1, 'D-min', NULL, 'R', 'G', 'B', 1),
    (1, 2, 'LD', NULL, 'R', 'G', 'B', 2),
    (1, 3, 'HD', NULL, 'R', 'G', 'B', 3),
    (2, 1, 'D-min', NULL, 'R', 'G', 'B', 1),
    (2, 2, 'LD', NULL, 'R', 'G', 'B', 2),
    (2, 3, 'HD', NULL, 'R', 'G', 'B', 3),
    (3, 1, 'D-max', NULL, 'R', 'G', 'B', 1),
    (3, 2, 'HD', NULL, 'R', 'G', 'B', 2),
    (3, 3, 'LD', NULL, 'R', 'G', 'B', 3),
    (4, 1, 'Base+Fog', 'D', NULL, NULL, NULL, 1),
    (4, 2, 'Speed', 'D', NULL, NULL, NULL, 2),
    (4, 3, 'Contrast', 'D', NULL, NULL, NULL, 3),
    (5, 1, 'White', 'D', NULL, NULL, NULL, 1),
    (5, 2, 'Mid', 'D', NULL, NULL, NULL, 2),
    (5, 3, 'High', 'D', NULL, NULL, NULL, 3),
    (6, 1, 'White', NULL, 'R', 'G', 'B', 1),
    (6, 2, 'Grey', NULL, 'R', 'G', 'B', 2),
    (6, 3, 'Dark', NULL, 'R', 'G', 'B', 3);

-- Result steps: formulas over input rows (D1 = Density of input step 1, R2 = Red of step 2, ...).
INSERT INTO ProcessResults (ControlStripID, Parameter, Step, Density, Red, Green, Blue, DisplayOrder) VALUES
    (1, 'D-min', 1, NULL, 'R1', 'G1', 'B1', 1),
    (1, 'LD-Dmin', 2, NULL, 'R2-R1', 'G2-G1', 'B2-B1', 2),
    (1, 'HD-LD', 3, NULL, 'R3-R2', 'G3-G2', 'B3-B2', 3),
    (2, 'D-min', 1, NULL, 'R1', 'G1', 'B1', 1),
    (2, 'LD', 2, NULL, 'R2', 'G2', 'B2', 2),
    (2, 'HD-LD', 3, NULL, 'R3-R2', 'G3-G2', 'B3-B2', 3),
    (3, 'D-max', 1, NULL, 'R1', 'G1', 'B1', 1),
    (3, 'HD', 2, NULL, 'R2', 'G2', 'B2', 2),
    (3, 'LD', 3, NULL, 'R3', 'G3', 'B3', 3),
    (4, 'Base+Fog', 1, 'D1', NULL, NULL, NULL, 1),
    (4, 'Speed', 2, 'D2-D1', NULL, NULL, NULL, 2),
    (4, 'Contrast', 3, 'D3-D2', NULL, NULL, NULL, 3),
    (5, 'White', 1, 'D1', NULL, NULL, NULL, 1),
    (5, 'Mid', 2, 'D2', NULL, NULL, NULL, 2),
    (5, 'High-Mid', 3, 'D3-D2', NULL, NULL, NULL, 3),
    (6, 'White', 1, NULL, 'R1', 'G1', 'B1', 1),
    (6, 'Grey', 2, NULL, 'R2', 'G2', 'B2', 2),
    (6, 'Dark-Grey', 3, NULL, 'R3-R2', 'G3-G2', 'B3-B2', 3);

-- Limits in density x 100, one row per result step.
INSERT INTO ProcessLimits (ControlStripID, Step, UControl, UAction, LAction, LControl, SPREADLimit) VALUES
    (1, 1, 5, 3, -3, -5, 4),
    (1, 2, 8, 5, -5, -8, 6),
    (1, 3, 10, 7, -7, -10, 8),
    (2, 1, 3, 2, -2, -3, 3),
    (2, 2, 8, 5, -5, -8, 6),
    (2, 3, 10, 7, -7, -10, 8),
    (3, 1, 12, 8, -8, -12, 10),
    (3, 2, 8, 5, -5, -8, 6),
    (3, 3, 8, 5, -5, -8, 6),
    (4, 1, 5, 3, -3, -5, 0),
    (4, 2, 10, 6, -6, -10, 0),
    (4, 3, 12, 8, -8, -12, 0),
    (5, 1, 3, 2, -2, -3, 0),
    (5, 2, 8, 5, -5, -8, 0),
    (5, 3, 10, 7, -7, -10, 0),
    (6, 1, 4, 2, -2, -4, 4),
    (6, 2, 8, 5, -5, -8, 6),
    (6, 3, 10, 7, -7, -10, 8);

INSERT INTO EquipmentMaster (Model, Process, NPR, Vol1, Vol2, Vol3, Vol4) VALUES
    ('Minilab film processor', 'C-41', 'N', NULL, NULL, NULL, NULL),
    ('Minilab paper processor', 'RA-4', 'P', NULL, NULL, NULL, NULL),
    ('E-6 rack processor', 'E-6', 'R', NULL, NULL, NULL, NULL),
    ('B&W film processor', 'B&W film', 'V', NULL, NULL, NULL, NULL),
    ('B&W paper processor', 'B&W paper', 'W', NULL, NULL, NULL, NULL),
    ('Minilab printer', 'RA-4', 'I', NULL, NULL, NULL, NULL);

INSERT INTO Process (DateTime, ProcessName, NPR, Description) VALUES
    ('2009-06-01 00:00:00', 'C-41', 'N', 'Colour negative film'),
    ('2009-06-01 00:00:00', 'RA-4', 'P', 'Colour paper'),
    ('2009-06-01 00:00:00', 'E-6', 'R', 'Colour reversal film'),
    ('2009-06-01 00:00:00', 'B&W film', 'V', 'Black and white film'),
    ('2009-06-01 00:00:00', 'B&W paper', 'W', 'Black and white paper');
