-- MyChildrenPic.accdb (ConKidPic): the picture albums.
-- Types as the OleDb stand-in reads them: autonumber key INTEGER PRIMARY KEY AUTOINCREMENT,
-- whole numbers INTEGER, fractional numbers and money DOUBLE, text and memo TEXT, dates and
-- times DATETIME, Yes/No BOOLEAN (0/1), pictures BLOB (raw image file bytes).
-- Build: sqlite3 <file>.accdb < <file>.sql

-- Picture album (frmPictures tab 1). The picture is either stored in BirthPicture (PictureInDatabase)
-- or read from PicturePath.
CREATE TABLE BirthPictures (
    RecordID          INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    PictureName       TEXT,
    PictureDate       DATETIME,
    PictureCaption    TEXT,
    PicturePath       TEXT,
    PictureType       TEXT,
    PictureInDatabase BOOLEAN,
    BirthPicture      BLOB
);

CREATE TABLE InfancyPictures (
    RecordID          INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    PictureName       TEXT,
    PictureDate       DATETIME,
    PictureCaption    TEXT,
    PicturePath       TEXT,
    PictureType       TEXT,
    PictureInDatabase BOOLEAN,
    InfancyPicture    BLOB
);

CREATE TABLE ChildPictures (
    RecordID          INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    PictureName       TEXT,
    PictureDate       DATETIME,
    PictureCaption    TEXT,
    PicturePath       TEXT,
    PictureType       TEXT,
    PictureInDatabase BOOLEAN,
    ChildPicture      BLOB
);

-- frmBaptism's picture album (its spellings: BabtismPictureDate, BabtismPictureNote,
-- BabtismPicture).
CREATE TABLE BaptismPictures (
    RecordID           INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo            INTEGER,
    ChildName          TEXT,
    PictureName        TEXT,
    BabtismPictureDate DATETIME,
    BabtismPictureNote TEXT,
    PicturePath        TEXT,
    PictureType        TEXT,
    PictureInDatabase  BOOLEAN,
    BabtismPicture     BLOB
);

-- Birthday pictures; BirthdayField = MyChildren.BirthDays.LineCounter of the party.
CREATE TABLE BirthDayPictures (
    RecordID          INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    BirthdayField     INTEGER,
    PictureName       TEXT,
    PictureDate       DATETIME,
    PictureCaption    TEXT,
    PicturePath       TEXT,
    PictureType       TEXT,
    PictureInDatabase BOOLEAN,
    BirthdayPicture   BLOB
);
