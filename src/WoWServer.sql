-- The schema of WoWServer.mdb and its first rows. The build makes WoWServer.mdb from this file
-- beside Switchex.exe when none is there; an existing one holds the user's list and is left alone.

-- Text columns default to '' so that a row inserted with fewer columns reads back as text. Lengths
-- past the typed data set's MaxLength are refused, as Jet refuses a value too long for its field.
CREATE TABLE ServerInfo (
    ServerName TEXT NOT NULL DEFAULT '' CHECK (length(ServerName) <= 250),
    ServerPath TEXT NOT NULL DEFAULT '',
    ServerWebsite TEXT NOT NULL DEFAULT '' CHECK (length(ServerWebsite) <= 50),
    ServerPatch TEXT NOT NULL DEFAULT '',
    ServerRating TEXT NOT NULL DEFAULT '' CHECK (length(ServerRating) <= 255),
    ServerNotes TEXT NOT NULL DEFAULT ''
);

-- One row: the realmlist.wtf and Wow.exe locations, at first the game's usual Windows install paths.
CREATE TABLE WoWPath (
    WoWRLPath TEXT NOT NULL DEFAULT '',
    WoWPathInfo TEXT NOT NULL DEFAULT ''
);
INSERT INTO WoWPath VALUES ('C:\Program Files\World of Warcraft\realmlist.wtf', 'C:\Program Files\World of Warcraft\Wow.exe');

-- One row: the sort column (0 to 5) and order (1 ascending, 2 descending), and the column widths.
CREATE TABLE DatagridOptions (
    SortColumn INTEGER NOT NULL DEFAULT 0,
    SortOrder INTEGER NOT NULL DEFAULT 1,
    Column0 INTEGER NOT NULL DEFAULT 100,
    Column1 INTEGER NOT NULL DEFAULT 100,
    Column2 INTEGER NOT NULL DEFAULT 100,
    Column3 INTEGER NOT NULL DEFAULT 100,
    Column4 INTEGER NOT NULL DEFAULT 100,
    Column5 INTEGER NOT NULL DEFAULT 100
);
INSERT INTO DatagridOptions VALUES (0, 1, 150, 150, 150, 100, 100, 125);

-- One row: the main window's size.
CREATE TABLE WindowSize (
    Width INTEGER NOT NULL,
    Height INTEGER NOT NULL
);
INSERT INTO WindowSize VALUES (982, 541);

-- One row: the colours as Color.ToArgb values (Gainsboro, Black, White, Transparent, LightGray).
CREATE TABLE Colors (
    WinBack INTEGER NOT NULL,
    WinFore INTEGER NOT NULL,
    BtnBack INTEGER NOT NULL,
    BtnFore INTEGER NOT NULL,
    TxtBack INTEGER NOT NULL,
    TxtFore INTEGER NOT NULL,
    BtnBackTab INTEGER NOT NULL,
    DgvGrid INTEGER NOT NULL
);
INSERT INTO Colors VALUES (-2302756, -16777216, -2302756, -16777216, -1, -16777216, 16777215, -2894893);
