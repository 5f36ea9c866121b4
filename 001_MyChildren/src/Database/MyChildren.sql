-- MyChildren.accdb (ConKids): the program's data.
-- Types as the OleDb stand-in reads them: autonumber key INTEGER PRIMARY KEY AUTOINCREMENT,
-- whole numbers INTEGER, fractional numbers and money DOUBLE, text and memo TEXT, dates and
-- times DATETIME, Yes/No BOOLEAN (0/1), pictures BLOB (raw image file bytes).
-- Build: sqlite3 <file>.accdb < <file>.sql

-- The single user/settings row. Updates use WHERE LineCounter = 1 (MasterKid, frmTerm, frmUser)
-- and WHERE RecID = 1 (frmRegistration), so both are 1 on that row.
-- FirstName .. MailAdresse are the registration fields frmRegistration writes (its spellings).
-- frmRegistration reads SMTPserver: the column is SMPTServerName.
CREATE TABLE MyRecord (
    LineCounter     INTEGER PRIMARY KEY AUTOINCREMENT,
    RecID           INTEGER,
    LanguageScreen  TEXT,
    LanguagePrint   TEXT,
    ChildID         INTEGER,
    ChildName       TEXT,
    RegistrationKey TEXT,
    DateInstalled   DATETIME,
    LastForm        TEXT,
    TermDueDate     DATETIME,
    MotherFirstName TEXT,
    MotherLastName  TEXT,
    FatherFirstName TEXT,
    FatherLastName  TEXT,
    Address1        TEXT,
    Address2        TEXT,
    Zip             TEXT,
    Town            TEXT,
    County          TEXT,
    Country         TEXT,
    Telefon         TEXT,
    Fax             TEXT,
    EMail           TEXT,
    Currency        TEXT,
    UseWord         BOOLEAN,
    UseWordView     BOOLEAN,
    UseOutlook      BOOLEAN,
    SMPTServerName  TEXT,
    SupplierEmail   TEXT,
    HtmlFolderPath  TEXT,
    FtpFolderPath   TEXT,
    UserName        TEXT,
    PassWord        TEXT,
    FirstName       TEXT,
    LastName        TEXT,
    Adress1         TEXT,
    Adress2         TEXT,
    MailAdresse     TEXT
);

-- Screen colours (.NET KnownColor names for MasterKid.SelectColors) and background pictures
-- (ButtonPictures.ButtonPictureID, 0 = none). Only row 0 is read.
-- FormForegroundColor, Menu1Color, ToolStrip1Color and Status1Color are named after frmUser's
-- colour combos (Screen Format tab); no code reads them yet.
CREATE TABLE FormSetUp (
    LineCounter           INTEGER PRIMARY KEY AUTOINCREMENT,
    FormBackColor         TEXT,
    FormTextForeColor     TEXT,
    ButtonForeColor       TEXT,
    FrameForegroundColor  TEXT,
    FrameBackgroundColor  TEXT,
    FormForegroundColor   TEXT,
    Menu1Color            TEXT,
    ToolStrip1Color       TEXT,
    Status1Color          TEXT,
    ToolStrip1PictureID   INTEGER,
    ButtonPictureID       INTEGER,
    StatusStrip1PictureID INTEGER
);

-- Background pictures for menus, buttons and status bar (raw image bytes).
CREATE TABLE ButtonPictures (
    ButtonPictureID   INTEGER PRIMARY KEY AUTOINCREMENT,
    ButtonPictureName TEXT,
    ButtonPicture     BLOB
);

-- The maker's mail settings (row 0).
CREATE TABLE Supplier (
    LineCounter              INTEGER PRIMARY KEY AUTOINCREMENT,
    SupplierSMTPServer       TEXT,
    SupplierEmailSysResponse TEXT
);

-- One row per child; every child table refers to it by ChildNo.
CREATE TABLE Children (
    ChildNo          INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildCallingName TEXT,
    ChildFemale      BOOLEAN,
    BirthDate        DATETIME,
    BirthTime        DATETIME,
    LaburDuration    INTEGER,
    LaburDurationDim TEXT,
    BabyWeight       DOUBLE,
    BabyWeightDim    TEXT,
    BabyLength       INTEGER,
    BabyLengthDim    TEXT
);

CREATE TABLE Midwife (
    LineCounter  INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstName    TEXT,
    LastName     TEXT,
    Proffesion   TEXT,
    Address1     TEXT,
    Address2     TEXT,
    ZipCode      TEXT,
    Town         TEXT,
    Country      TEXT,
    TelephoneNo  TEXT,
    FaxNo        TEXT,
    MidwifeEmail TEXT,
    MidwifeNote  TEXT
);

-- frmCountry: countries and the screen languages (CountryLanguage).
-- ExchangeRate defaults to 0 as an Access number column does: frmCountry's INSERT leaves it out
-- and shows it with CDbl.
-- frmWhenIWasBorn.LoadCurrency reads this table's currency as Currency; the column is CountryCurrency.
CREATE TABLE Country (
    CountryID           INTEGER PRIMARY KEY AUTOINCREMENT,
    CountryName         TEXT,
    CountryCurrency     TEXT,
    CountryFix          TEXT,
    CountryLanguage     TEXT,
    CountryCapital      TEXT,
    ExchangeRate        DOUBLE DEFAULT 0,
    CountryPrefix       INTEGER,
    ContryDescription   TEXT,
    CountryFlag         BLOB,
    NightAllowance      DOUBLE,
    BoardAllowance      DOUBLE,
    SixToTwelveHours    DOUBLE,
    MoreThanTwelveHours DOUBLE,
    SpellName           TEXT
);

-- Star signs per language (frmHoroscope). HoroscopeFromDate/HoroscopeToDate are text "dd.mm"
-- (frmTerm appends "." & year; frmZodiac reads day and month from them).
CREATE TABLE Horoscope (
    LineCounter       INTEGER PRIMARY KEY AUTOINCREMENT,
    HoroscopeLanguage TEXT,
    HoroscopeFromDate TEXT,
    HoroscopeToDate   TEXT,
    HoroscopeShort    TEXT,
    HoroscopeText     TEXT,
    ZodiacSignPicture BLOB
);

-- Units offered in the unit lists (frmDimensions), per language: time, length, weight, volume.
CREATE TABLE DimTime (
    LineCounter  INTEGER PRIMARY KEY AUTOINCREMENT,
    TimeDim      TEXT,
    TimeLanguage TEXT
);

CREATE TABLE DimLength (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    LengthDim      TEXT,
    LengthLanguage TEXT
);

CREATE TABLE DimWeight (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    WeightDim      TEXT,
    WeightLanguage TEXT
);

CREATE TABLE DimVolume (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    VolumeDim      TEXT,
    VolumeLanguage TEXT
);

-- Named web addresses with a note (frmInternet).
CREATE TABLE Internet (
    LineCounter     INTEGER PRIMARY KEY AUTOINCREMENT,
    InternetName    TEXT,
    InternetAddress TEXT,
    InternetNote    TEXT
);

-- Alarms shown by MasterKid.CheckAlarm (frmNotice).
CREATE TABLE Alarm (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    AlarmDate     DATETIME,
    RealAlarmDate DATETIME,
    AlarmTimeSet  DATETIME,
    RealAlarmTime DATETIME,
    AlarmNote     TEXT
);

-- Reminders (frmRemember, frmAlarm, frmPrint.SelectRemember).
CREATE TABLE ToRemember (
    LineCounter  INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo      INTEGER,
    WhenToRember DATETIME,
    Purpose      TEXT,
    ToRemember   TEXT
);

-- One row per child.
CREATE TABLE IamPregnant (
    LineCounter           INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo               INTEGER,
    ConfirmationDate      DATETIME,
    TestTaken             TEXT,
    DoctorName            TEXT,
    FirstSign             TEXT,
    FirstPersonToKnow     TEXT,
    FirstPersonReaction   TEXT,
    LaterPersons          TEXT,
    LaterPersonsReactions TEXT,
    ScanPicture           BLOB,
    PictureType           TEXT
);

CREATE TABLE PregnancyControl (
    LineCounter     INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo         INTEGER,
    ControlDate     DATETIME,
    MidwifeName     TEXT,
    Results         TEXT,
    MidwifeComments TEXT,
    MyWeight        DOUBLE,
    MyWeightDim     TEXT,
    MyTommy         DOUBLE,
    MyTommyDim      TEXT,
    Questions       TEXT,
    OwnNotes        TEXT
);

CREATE TABLE PregnancyNotes (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo       INTEGER,
    NoteDate      DATETIME,
    PregnancyNote TEXT
);

CREATE TABLE AntenatalClasses (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo        INTEGER,
    AntenatalDate  DATETIME,
    AntenatalNotes TEXT
);

-- Fathers notes, one table per section.
CREATE TABLE FathersNotesPregnancy (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    NoteDate    DATETIME,
    FathersNote TEXT
);

CREATE TABLE FathersNotesBirth (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    NoteDate    DATETIME,
    FathersNote TEXT
);

CREATE TABLE FathersNotesBaptism (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    NoteDate    DATETIME,
    FathersNote TEXT
);

CREATE TABLE FathersNotesInfancy (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    NoteDate    DATETIME,
    FathersNote TEXT
);

CREATE TABLE FathersNotesChild (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    NoteDate    DATETIME,
    FathersNote TEXT
);

-- One row per child.
CREATE TABLE Birth (
    LineCounter        INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo            INTEGER,
    LabourDate         DATETIME,
    LabourStartAt      DATETIME,
    LabourWhere        TEXT,
    Symptoms           TEXT,
    WentToHospitalDate DATETIME,
    WentToHospitalTime DATETIME,
    WasMetBy           TEXT,
    LaburDuration      INTEGER,
    LaburDurationDim   TEXT,
    BirthDate          DATETIME,
    BirthTime          DATETIME,
    Girl               BOOLEAN,
    EyeColor           TEXT,
    HairColor          TEXT,
    BabyWeight         DOUBLE,
    BabyWeightDim      TEXT,
    BabyLength         INTEGER,
    BabyLengthDim      TEXT,
    HospitalName       TEXT,
    MidwifeName        TEXT,
    NurseNames         TEXT,
    BirthNotes         TEXT,
    HospitalPicture    BLOB
);

-- One row per child.
CREATE TABLE Hospital (
    LineCounter       INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    DiaryNotes        TEXT,
    AcquaintanceNote  TEXT,
    LeftHospitalDate  DATETIME,
    LeftHospitalHour  DATETIME,
    DrivenBy          TEXT,
    OurCar            TEXT,
    OurCarPic         BLOB,
    HospitalPic       BLOB,
    PictureType       TEXT,
    OurAddress        TEXT,
    CameHomeTime      DATETIME,
    WasMetBy          TEXT,
    FirstNightSleptAt DATETIME,
    WokeNoOfTimes     INTEGER,
    FirstToVisit      TEXT
);

-- One row per child.
CREATE TABLE FirstPram (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo       INTEGER,
    PurchaseDate  DATETIME,
    PurchasePrice DOUBLE,
    PurchaseWhere TEXT,
    Description   TEXT,
    PramPicture   BLOB,
    PictureType   TEXT
);

-- One row per child (frmWhenIWasBorn). CostPetrolim is the volume unit of CostPetrol.
CREATE TABLE WhenBorn (
    LineCounter       INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    NewsPapers        TEXT,
    CostBread         DOUBLE,
    CostMilk          DOUBLE,
    CostNewspaper     DOUBLE,
    CostPetrol        DOUBLE,
    CostPetrolim      TEXT,
    NormalWageHour    DOUBLE,
    ExRateYen         DOUBLE,
    ExRateMark        DOUBLE,
    ExRateDollar      DOUBLE,
    ExRateEuro        DOUBLE,
    ExRateCountry1    TEXT,
    ExRateCountry1Val DOUBLE,
    ExRateCountry2    TEXT,
    ExRateCountry2Val DOUBLE,
    Fashions          TEXT,
    FashionPic        BLOB,
    PictureType       TEXT
);

-- One row per child.
CREATE TABLE Baptism (
    LineCounter         INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo             INTEGER,
    ChildName           TEXT,
    BaptismDate         DATETIME,
    BaptismTime         DATETIME,
    BaptismWhere        TEXT,
    BaptismMinisterName TEXT,
    GodFatherGodMother  TEXT,
    BaptismAttendees    TEXT,
    BaptismGifts        TEXT,
    BaptismNotes        TEXT,
    IWasCalled          TEXT,
    NameChosenBy        TEXT,
    GotTheNameBecause   TEXT,
    ChurchPicture       BLOB,
    PictureType         TEXT
);

-- One row per child: check-up 0 (birth) to 12 (months).
CREATE TABLE WeightLength (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    "0Date"     DATETIME,
    "1Date"     DATETIME,
    "2Date"     DATETIME,
    "3Date"     DATETIME,
    "4Date"     DATETIME,
    "5Date"     DATETIME,
    "6Date"     DATETIME,
    "7Date"     DATETIME,
    "8Date"     DATETIME,
    "9Date"     DATETIME,
    "10Date"    DATETIME,
    "11Date"    DATETIME,
    "12Date"    DATETIME,
    "0Weight"   DOUBLE,
    "1Weight"   DOUBLE,
    "2Weight"   DOUBLE,
    "3Weight"   DOUBLE,
    "4Weight"   DOUBLE,
    "5Weight"   DOUBLE,
    "6Weight"   DOUBLE,
    "7Weight"   DOUBLE,
    "8Weight"   DOUBLE,
    "9Weight"   DOUBLE,
    "10Weight"  DOUBLE,
    "11Weight"  DOUBLE,
    "12Weight"  DOUBLE,
    "0Length"   DOUBLE,
    "1Length"   DOUBLE,
    "2Length"   DOUBLE,
    "3Length"   DOUBLE,
    "4Length"   DOUBLE,
    "5Length"   DOUBLE,
    "6Length"   DOUBLE,
    "7Length"   DOUBLE,
    "8Length"   DOUBLE,
    "9Length"   DOUBLE,
    "10Length"  DOUBLE,
    "11Length"  DOUBLE,
    "12Length"  DOUBLE,
    WeightDim   TEXT,
    LengthDim   TEXT
);

-- One row per child. Teeth(1)..Teeth(10) lower jaw, Teeth(11)..Teeth(20) upper jaw
-- (captions frmTeeth.Label1_0..Label1_19).
CREATE TABLE Teeth (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    "Teeth(1)"  TEXT,
    "Teeth(2)"  TEXT,
    "Teeth(3)"  TEXT,
    "Teeth(4)"  TEXT,
    "Teeth(5)"  TEXT,
    "Teeth(6)"  TEXT,
    "Teeth(7)"  TEXT,
    "Teeth(8)"  TEXT,
    "Teeth(9)"  TEXT,
    "Teeth(10)" TEXT,
    "Teeth(11)" TEXT,
    "Teeth(12)" TEXT,
    "Teeth(13)" TEXT,
    "Teeth(14)" TEXT,
    "Teeth(15)" TEXT,
    "Teeth(16)" TEXT,
    "Teeth(17)" TEXT,
    "Teeth(18)" TEXT,
    "Teeth(19)" TEXT,
    "Teeth(20)" TEXT,
    TeethPic    BLOB,
    PictureType TEXT,
    Note        TEXT
);

-- One row per child (spellings as the code reads them).
CREATE TABLE FirstTime (
    LineCounter        INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo            INTEGER,
    FirstTimeSleep     DATETIME,
    SleepNote          TEXT,
    FirstTimeSat       DATETIME,
    SatNote            TEXT,
    FirstTimeCrawl     DATETIME,
    CrawlNote          TEXT,
    FirstTimeStood     DATETIME,
    StoodNote          TEXT,
    FirstTimeClap      DATETIME,
    ClapNote           TEXT,
    FirstTimeVave      DATETIME,
    VaveNote           TEXT,
    FirstimeSpeak      DATETIME,
    SpeakNote          TEXT,
    FirstTimeWalk      DATETIME,
    WalkNote           TEXT,
    FirstimeTravel     DATETIME,
    TravelNote         TEXT,
    FirstTimeHaircut   DATETIME,
    HaircutNote        TEXT,
    FirstChristmasYear DATETIME,
    ChristmasNote      TEXT
);

-- One row per child.
CREATE TABLE FoodHabits (
    LineCounter         INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo             INTEGER,
    BreastfeedMonths    INTEGER,
    DrankOfCupMonths    INTEGER,
    EatPorridgeMonths   INTEGER,
    EatVegetablesMonths INTEGER,
    BestMeal            TEXT
);

-- frmHealth lists (Infant = first year, Child = childhood).
CREATE TABLE HealthControlInfant (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    ChildName   TEXT,
    ControlDate DATETIME,
    ControlNote TEXT
);

CREATE TABLE HealthControlChild (
    LineCounter INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo     INTEGER,
    ChildName   TEXT,
    ControlDate DATETIME,
    ControlNote TEXT
);

CREATE TABLE VaccinationInfant (
    LineCounter         INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo             INTEGER,
    ChildName           TEXT,
    VaccinationDate     DATETIME,
    VaccinationByDoctor TEXT,
    VaccinationWhere    TEXT,
    VaccinationNote     TEXT
);

CREATE TABLE VaccinationChild (
    LineCounter         INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo             INTEGER,
    ChildName           TEXT,
    VaccinationDate     DATETIME,
    VaccinationByDoctor TEXT,
    VaccinationWhere    TEXT,
    VaccinationNote     TEXT
);

CREATE TABLE IllnessInfant (
    LineCounter       INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    IllnessDate       DATETIME,
    IllnessSymptom    TEXT,
    IllnessNote       TEXT,
    IllnessDoctor     BOOLEAN,
    IllnessDoctorName TEXT
);

CREATE TABLE IllnessChild (
    LineCounter       INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo           INTEGER,
    ChildName         TEXT,
    IllnessDate       DATETIME,
    IllnessSymptom    TEXT,
    IllnessNote       TEXT,
    IllnessDoctor     BOOLEAN,
    IllnessDoctorName TEXT
);

-- frmBooks lists.
CREATE TABLE BooksToRememberInfant (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo        INTEGER,
    BookName       TEXT,
    BookAuthor     TEXT,
    BookSynopsis   TEXT,
    BookIsbn       TEXT,
    PurchaseDate   DATETIME,
    PurchasePrice  DOUBLE,
    WherePurchased TEXT,
    BookPicture    BLOB
);

CREATE TABLE BooksToRememberChild (
    LineCounter    INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo        INTEGER,
    BookName       TEXT,
    BookAuthor     TEXT,
    BookSynopsis   TEXT,
    BookIsbn       TEXT,
    PurchaseDate   DATETIME,
    PurchasePrice  DOUBLE,
    WherePurchased TEXT,
    BookPicture    BLOB
);

-- frmToys lists.
CREATE TABLE ToysToRememberInfant (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo       INTEGER,
    ToyName       TEXT,
    PurchaseDate  DATETIME,
    PurchasePrice DOUBLE,
    ToyNote       TEXT,
    ToyPicture    BLOB,
    PictureType   TEXT
);

CREATE TABLE ToysToRememberChild (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo       INTEGER,
    ToyName       TEXT,
    PurchaseDate  DATETIME,
    PurchasePrice DOUBLE,
    ToyNote       TEXT,
    ToyPicture    BLOB,
    PictureType   TEXT
);

-- Birthday parties; MyChildrenPic.BirthDayPictures.BirthdayField = LineCounter.
CREATE TABLE BirthDays (
    LineCounter   INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo       INTEGER,
    BirthDayDate  DATETIME,
    BirthDayGuest TEXT,
    BirthDayNote  TEXT
);

-- Video clips (frmVideo tabs: birth, baptism, infancy, childhood); the files stay on disk.
CREATE TABLE VideoBirth (
    RecordID  INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo   INTEGER,
    ChildName TEXT,
    VideoName TEXT,
    VideoDate DATETIME,
    VideoPath TEXT
);

CREATE TABLE VideoBaptism (
    RecordID  INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo   INTEGER,
    ChildName TEXT,
    VideoName TEXT,
    VideoDate DATETIME,
    VideoPath TEXT
);

CREATE TABLE VideoBaby (
    RecordID  INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo   INTEGER,
    ChildName TEXT,
    VideoName TEXT,
    VideoDate DATETIME,
    VideoPath TEXT
);

CREATE TABLE VideoChild (
    RecordID  INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo   INTEGER,
    ChildName TEXT,
    VideoName TEXT,
    VideoDate DATETIME,
    VideoPath TEXT
);

-- Complete memory book settings, one row per child (frmCompleteBookSetUp).
CREATE TABLE BookSetUp (
    LineCounter         INTEGER PRIMARY KEY AUTOINCREMENT,
    ChildNo             INTEGER,
    ChildName           TEXT,
    ReportName          TEXT,
    FrontPageFontName   TEXT,
    FrontPageFontSize   INTEGER,
    FrontPageFontColor  TEXT,
    ReportBackColor     TEXT,
    SecondPageFontName  TEXT,
    SecondPageFontSize  INTEGER,
    SecondPageFontColor TEXT,
    FrontPagePicture    BLOB,
    FtpFolderPath       TEXT,
    HtmlFolderPath      TEXT,
    UserName            TEXT,
    PassWord            TEXT
);

-- Seed rows

INSERT INTO MyRecord (
    LineCounter, RecID, LanguageScreen, LanguagePrint, ChildID, ChildName, RegistrationKey,
    DateInstalled, LastForm, UseWord, UseWordView, UseOutlook, SMPTServerName, SupplierEmail
) VALUES (
    1, -- LineCounter
    1, -- RecID
    'English', -- LanguageScreen
    'English', -- LanguagePrint
    0, -- ChildID
    '', -- ChildName
    '', -- RegistrationKey
    NULL, -- DateInstalled
    '', -- LastForm
    0, -- UseWord
    0, -- UseWordView
    0, -- UseOutlook
    'localhost', -- SMPTServerName
    'mail@ralvarix.example' -- SupplierEmail
);

INSERT INTO FormSetUp (
    LineCounter, FormBackColor, FormTextForeColor, ButtonForeColor, FrameForegroundColor,
    FrameBackgroundColor, FormForegroundColor, Menu1Color, ToolStrip1Color, Status1Color,
    ToolStrip1PictureID, ButtonPictureID, StatusStrip1PictureID
) VALUES (
    1, -- LineCounter
    'Control', -- FormBackColor
    'ControlText', -- FormTextForeColor
    'ControlText', -- ButtonForeColor
    'ControlText', -- FrameForegroundColor
    'Control', -- FrameBackgroundColor
    'ControlText', -- FormForegroundColor
    'MenuBar', -- Menu1Color
    'Control', -- ToolStrip1Color
    'Control', -- Status1Color
    0, -- ToolStrip1PictureID
    0, -- ButtonPictureID
    0 -- StatusStrip1PictureID
);

INSERT INTO Supplier (LineCounter, SupplierSMTPServer, SupplierEmailSysResponse) VALUES (1, 'localhost', 'mail@ralvarix.example');

INSERT INTO DimTime (TimeDim, TimeLanguage) VALUES ('Hours', 'English');
INSERT INTO DimTime (TimeDim, TimeLanguage) VALUES ('Minutes', 'English');
INSERT INTO DimLength (LengthDim, LengthLanguage) VALUES ('cm', 'English');
INSERT INTO DimLength (LengthDim, LengthLanguage) VALUES ('inch', 'English');
INSERT INTO DimWeight (WeightDim, WeightLanguage) VALUES ('kg', 'English');
INSERT INTO DimWeight (WeightDim, WeightLanguage) VALUES ('g', 'English');
INSERT INTO DimWeight (WeightDim, WeightLanguage) VALUES ('lb', 'English');
INSERT INTO DimVolume (VolumeDim, VolumeLanguage) VALUES ('litre', 'English');
INSERT INTO DimVolume (VolumeDim, VolumeLanguage) VALUES ('gallon', 'English');

INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'United Kingdom', -- CountryName
    'GBP', -- CountryCurrency
    'N/A', -- CountryFix
    'English', -- CountryLanguage
    'London', -- CountryCapital
    1.0, -- ExchangeRate
    44, -- CountryPrefix
    'The United Kingdom of Great Britain and Northern Ireland.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);
INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'United States', -- CountryName
    'USD', -- CountryCurrency
    'N/A', -- CountryFix
    'English', -- CountryLanguage
    'Washington, D.C.', -- CountryCapital
    1.0, -- ExchangeRate
    1, -- CountryPrefix
    'The United States of America.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);
INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'Norway', -- CountryName
    'NOK', -- CountryCurrency
    'N/A', -- CountryFix
    'Norwegian', -- CountryLanguage
    'Oslo', -- CountryCapital
    1.0, -- ExchangeRate
    47, -- CountryPrefix
    'The Kingdom of Norway.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);
INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'Denmark', -- CountryName
    'DKK', -- CountryCurrency
    'N/A', -- CountryFix
    'Danish', -- CountryLanguage
    'Copenhagen', -- CountryCapital
    1.0, -- ExchangeRate
    45, -- CountryPrefix
    'The Kingdom of Denmark.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);
INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'Sweden', -- CountryName
    'SEK', -- CountryCurrency
    'N/A', -- CountryFix
    'Swedish', -- CountryLanguage
    'Stockholm', -- CountryCapital
    1.0, -- ExchangeRate
    46, -- CountryPrefix
    'The Kingdom of Sweden.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);
INSERT INTO Country (
    CountryName, CountryCurrency, CountryFix, CountryLanguage, CountryCapital, ExchangeRate,
    CountryPrefix, ContryDescription, NightAllowance, BoardAllowance, SixToTwelveHours,
    MoreThanTwelveHours, SpellName
) VALUES (
    'Germany', -- CountryName
    'EUR', -- CountryCurrency
    'N/A', -- CountryFix
    'German', -- CountryLanguage
    'Berlin', -- CountryCapital
    1.0, -- ExchangeRate
    49, -- CountryPrefix
    'The Federal Republic of Germany.', -- ContryDescription
    0.0, -- NightAllowance
    0.0, -- BoardAllowance
    0.0, -- SixToTwelveHours
    0.0, -- MoreThanTwelveHours
    'N/A' -- SpellName
);

INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '21.03', -- HoroscopeFromDate
    '19.04', -- HoroscopeToDate
    'Aries, the Ram', -- HoroscopeShort
    'Aries is a fire sign ruled by Mars. Aries children are lively, brave and full of energy, and like to be first.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '20.04', -- HoroscopeFromDate
    '20.05', -- HoroscopeToDate
    'Taurus, the Bull', -- HoroscopeShort
    'Taurus is an earth sign ruled by Venus. Taurus children are calm, patient and loyal, and love comfort and good food.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '21.05', -- HoroscopeFromDate
    '20.06', -- HoroscopeToDate
    'Gemini, the Twins', -- HoroscopeShort
    'Gemini is an air sign ruled by Mercury. Gemini children are curious, quick and talkative, and love to learn new things.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '21.06', -- HoroscopeFromDate
    '22.07', -- HoroscopeToDate
    'Cancer, the Crab', -- HoroscopeShort
    'Cancer is a water sign ruled by the Moon. Cancer children are caring, sensitive and close to their family.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '23.07', -- HoroscopeFromDate
    '22.08', -- HoroscopeToDate
    'Leo, the Lion', -- HoroscopeShort
    'Leo is a fire sign ruled by the Sun. Leo children are warm, generous and proud, and enjoy being seen.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '23.08', -- HoroscopeFromDate
    '22.09', -- HoroscopeToDate
    'Virgo, the Virgin', -- HoroscopeShort
    'Virgo is an earth sign ruled by Mercury. Virgo children are careful, helpful and tidy, and notice every detail.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '23.09', -- HoroscopeFromDate
    '22.10', -- HoroscopeToDate
    'Libra, the Scales', -- HoroscopeShort
    'Libra is an air sign ruled by Venus. Libra children are friendly, fair and charming, and want everyone to get along.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '23.10', -- HoroscopeFromDate
    '21.11', -- HoroscopeToDate
    'Scorpio, the Scorpion', -- HoroscopeShort
    'Scorpio is a water sign ruled by Mars and Pluto. Scorpio children are intense, determined and deeply loyal.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '22.11', -- HoroscopeFromDate
    '21.12', -- HoroscopeToDate
    'Sagittarius, the Archer', -- HoroscopeShort
    'Sagittarius is a fire sign ruled by Jupiter. Sagittarius children are cheerful, honest and love adventure.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '22.12', -- HoroscopeFromDate
    '19.01', -- HoroscopeToDate
    'Capricorn, the Goat', -- HoroscopeShort
    'Capricorn is an earth sign ruled by Saturn. Capricorn children are sensible, hard-working and patient.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '20.01', -- HoroscopeFromDate
    '18.02', -- HoroscopeToDate
    'Aquarius, the Water Carrier', -- HoroscopeShort
    'Aquarius is an air sign ruled by Saturn and Uranus. Aquarius children are original, independent and kind.' -- HoroscopeText
);
INSERT INTO Horoscope (
    HoroscopeLanguage, HoroscopeFromDate, HoroscopeToDate, HoroscopeShort, HoroscopeText
) VALUES (
    'English', -- HoroscopeLanguage
    '19.02', -- HoroscopeFromDate
    '20.03', -- HoroscopeToDate
    'Pisces, the Fishes', -- HoroscopeShort
    'Pisces is a water sign ruled by Jupiter and Neptune. Pisces children are gentle, imaginative and full of feeling.' -- HoroscopeText
);
