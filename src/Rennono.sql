-- The data database (Rennono.mdb), made with sqlite3 and reached through the Jet stand-in.
-- RecID is each table's row counter (the Access AutoNumber); the other IDs are given by the
-- program (MAX + 1). Names compare without case, as Jet's text does.

CREATE TABLE Bases (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    BaseID INTEGER NOT NULL,
    BaseName TEXT COLLATE NOCASE
);

CREATE TABLE Series (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    SeriID INTEGER NOT NULL,
    SeriName TEXT COLLATE NOCASE,
    BaseID INTEGER
);

-- Colour series ("groups").
CREATE TABLE ColorSeries (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    ColSeriID INTEGER NOT NULL,
    ColSeriName TEXT COLLATE NOCASE
);

-- Components (colorants).
CREATE TABLE Paints (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    PaintID INTEGER NOT NULL,
    PaintCode TEXT COLLATE NOCASE,
    PaintName TEXT COLLATE NOCASE,
    PaintDensity DOUBLE
);

CREATE TABLE Recipes (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    RecipeID INTEGER NOT NULL,
    BaseID INTEGER,
    SeriID INTEGER,
    ColSeriID INTEGER,
    ColorNo TEXT COLLATE NOCASE,
    SaveDate DATETIME
);

-- Component rows of a recipe, in percent.
CREATE TABLE RecipeDetails (
    RecID INTEGER PRIMARY KEY AUTOINCREMENT,
    RecDetID INTEGER NOT NULL,
    RecipeID INTEGER,
    PaintID INTEGER,
    PaintPercent DOUBLE
);

-- The formula view indexes the first base, series and group, so one of each ships.
INSERT INTO Bases(BaseID, BaseName) VALUES (1, 'Base 1');
INSERT INTO Series(SeriID, SeriName, BaseID) VALUES (1, 'Series 1', 1);
INSERT INTO ColorSeries(ColSeriID, ColSeriName) VALUES (1, 'Group 1');
