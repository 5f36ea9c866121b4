-- MyChildrenLang.accdb (ConKidLang): screen texts and help, one table per form, named after it.
-- Every form table: RecordID (key; frmCountry copies a language row except column 0),
-- MyLanguage (the language name, e.g. 'English'), Form (window title), one column per caption
-- the code reads (named after the control where the form has one), MyHelp (RTF help text that
-- frmHelp shows and frmEditHelp edits). One 'English' row each.
-- Types as the OleDb stand-in reads them: autonumber key INTEGER PRIMARY KEY AUTOINCREMENT,
-- whole numbers INTEGER, fractional numbers and money DOUBLE, text and memo TEXT, dates and
-- times DATETIME, Yes/No BOOLEAN (0/1), pictures BLOB (raw image file bytes).
-- Build: sqlite3 <file>.accdb < <file>.sql

CREATE TABLE frmAbout (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    cmdOK      TEXT,
    MyHelp     TEXT
);
INSERT INTO frmAbout (
    RecordID, MyLanguage, Form, Label1, Label2, cmdOK, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'About MyChildren', -- Form
    'Version:', -- Label1
    'Made by:', -- Label2
    '&OK', -- cmdOK
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b About MyChildren}\par
\par Shows the version of the program and how to reach its maker.
}' -- MyHelp
);

CREATE TABLE frmAlarm (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdCancel  TEXT,
    cmdOK      TEXT,
    Label1     TEXT,
    Label2     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmAlarm (
    RecordID, MyLanguage, Form, cmdCancel, cmdOK, Label1, Label2, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Alarm Event', -- Form
    '&Delete', -- cmdCancel
    '&OK', -- cmdOK
    'Alarm Date', -- Label1
    'Alarm Purpose', -- Label2
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Alarm Event}\par
\par Shows a reminder that is due. OK closes the window; Delete removes the reminder.
}' -- MyHelp
);

CREATE TABLE frmAllNameExplanation (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmAllNameExplanation (
    RecordID, MyLanguage, Form, Label1, Label2, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Name Explanations', -- Form
    'Name Explanation:', -- Label1
    'Names', -- Label2
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Name Explanations}\par
\par Pick a name in the list to read what it means. You can write or change the explanation in your own language.
}' -- MyHelp
);

CREATE TABLE frmAntenatal (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmAntenatal (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Antenatal Classes', -- Form
    'Previous Classes', -- Label1
    'Date', -- Label2
    'Notes', -- Label3
    'Child Name:', -- Label4
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Antenatal Classes}\par
\par Keep dated notes from the antenatal classes.
}' -- MyHelp
);

CREATE TABLE frmBaptism (
    RecordID      INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage    TEXT,
    Form          TEXT,
    chkInDatabase TEXT,
    cmdLoadAll    TEXT,
    Frame2        TEXT,
    Frame3        TEXT,
    Frame4        TEXT,
    Frame5        TEXT,
    Label1        TEXT,
    Label2        TEXT,
    Label3        TEXT,
    Label4        TEXT,
    Label5        TEXT,
    Label6        TEXT,
    Label7        TEXT,
    Label8        TEXT,
    Label9        TEXT,
    Label10       TEXT,
    Label11       TEXT,
    Label12       TEXT,
    Label13       TEXT,
    Label14       TEXT,
    TabPage1      TEXT,
    TabPage2      TEXT,
    TabPage3      TEXT,
    TabPage4      TEXT,
    TabPage5      TEXT,
    TabPage6      TEXT,
    TabPage7      TEXT,
    MyHelp        TEXT
);
INSERT INTO frmBaptism (
    RecordID, MyLanguage, Form, chkInDatabase, cmdLoadAll, Frame2, Frame3, Frame4, Frame5, Label1,
    Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12,
    Label13, Label14, TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, TabPage7, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Baptism', -- Form
    'Picture In Database?', -- chkInDatabase
    '&Load From Disk', -- cmdLoadAll
    'Names, Address and notes about Goodmothers / Goodfathers:', -- Frame2
    'Attendees, Names and family relation:', -- Frame3
    'Baptism gifts and from whom:', -- Frame4
    'Baptism notes:', -- Frame5
    'Christening date:', -- Label1
    'Christening time:', -- Label2
    'Where:', -- Label3
    'Minister Name:', -- Label4
    'Church picture:', -- Label5
    'I was named:', -- Label6
    'This name was chosen by:', -- Label7
    'Got this name because:', -- Label8
    'Picture Date:', -- Label9
    'Picture Name:', -- Label10
    'Picture Type:', -- Label11
    'Picture Path:', -- Label12
    'Picture Note:', -- Label13
    'Child Name:', -- Label14
    'Baptism', -- TabPage1
    'Goodfathers/Goodmothers', -- TabPage2
    'Attendees', -- TabPage3
    'Gifts', -- TabPage4
    'Notes', -- TabPage5
    'MyName', -- TabPage6
    'Baptism Pictures', -- TabPage7
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Baptism}\par
\par Keep the christening: date, time, church, minister, godparents, attendees, gifts, notes, the story of the name and the pictures of the day.
}' -- MyHelp
);

CREATE TABLE frmBirth (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    chkBoy     TEXT,
    chkGirl    TEXT,
    Frame6     TEXT,
    Frame7     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    Label14    TEXT,
    Label15    TEXT,
    Label16    TEXT,
    Label17    TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    WhatSex    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmBirth (
    RecordID, MyLanguage, Form, chkBoy, chkGirl, Frame6, Frame7, Label1, Label2, Label3, Label4,
    Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15,
    Label16, Label17, TabPage1, TabPage2, TabPage3, WhatSex, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'The Birth', -- Form
    'Boy', -- chkBoy
    'Girl', -- chkGirl
    'Baby Weight:', -- Frame6
    'Baby Height:', -- Frame7
    'Date Of Labour:', -- Label1
    'Child Name:', -- Label2
    'Time Of Labour:', -- Label3
    'Where did labour start:', -- Label4
    'Symptons:', -- Label5
    'Went to Hospital date:', -- Label6
    'Went to Hospital time:', -- Label7
    'Was Met By:', -- Label8
    'Labour Duration:', -- Label9
    'Date Of Birth:', -- Label10
    'Time Of Birth:', -- Label11
    'Eye Color:', -- Label12
    'Hair Color:', -- Label13
    'Hospital/Clinic Name:', -- Label14
    'Doctor/Midwife Name:', -- Label15
    'Nurse(s) Name(s):', -- Label16
    'Hospital/Clinic Picture:', -- Label17
    'The Birth', -- TabPage1
    'On The Hospital/Clinic', -- TabPage2
    'Birth Notes', -- TabPage3
    'Sex:', -- WhatSex
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b The Birth}\par
\par Choose the child at the top. The Birth tab keeps the labour and birth data, the hospital tab the hospital, midwife and nurses with a picture, and the notes tab your own notes about the birth.
\par Click a date field to pick the date from a calendar.
}' -- MyHelp
);

CREATE TABLE frmBirthDates (
    RecordID         INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage       TEXT,
    Form             TEXT,
    Label1           TEXT,
    Label2           TEXT,
    Label3           TEXT,
    Label4           TEXT,
    Label5           TEXT,
    Label6           TEXT,
    Label10          TEXT,
    Label11          TEXT,
    TabPage1         TEXT,
    TabPage2         TEXT,
    chkInDatabase    TEXT,
    cmdNew           TEXT,
    cmdDelete        TEXT,
    cmdHelp          TEXT,
    cmdNewPicture    TEXT,
    cmdDeletePicture TEXT,
    cmdLoadPic       TEXT,
    cmdDeletePic     TEXT,
    cmdCopyPic       TEXT,
    cmdPastePic      TEXT,
    cmdShowPic       TEXT,
    cmdLoadAll       TEXT,
    MyHelp           TEXT
);
INSERT INTO frmBirthDates (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label6, Label10, Label11,
    TabPage1, TabPage2, chkInDatabase, cmdNew, cmdDelete, cmdHelp, cmdNewPicture, cmdDeletePicture,
    cmdLoadPic, cmdDeletePic, cmdCopyPic, cmdPastePic, cmdShowPic, cmdLoadAll, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Birthdays', -- Form
    'Birthdays:', -- Label1
    'Child Name:', -- Label2
    'Picture name:', -- Label3
    'Date', -- Label4
    'Caption:', -- Label5
    'Picture path:', -- Label6
    'Notes', -- Label10
    'Guests', -- Label11
    'Birthdays', -- TabPage1
    'Pictures', -- TabPage2
    'Picture kept in the database', -- chkInDatabase
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    'New picture', -- cmdNewPicture
    'Delete picture', -- cmdDeletePicture
    'From file', -- cmdLoadPic
    'Remove', -- cmdDeletePic
    'Copy', -- cmdCopyPic
    'Paste', -- cmdPastePic
    'Show', -- cmdShowPic
    'Import pictures', -- cmdLoadAll
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Birthdays}\par
\par Keep the birthday parties with guests, notes and pictures.
}' -- MyHelp
);

CREATE TABLE frmBooks (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    Label14    TEXT,
    Label15    TEXT,
    Label16    TEXT,
    Label17    TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    TabPage4   TEXT,
    TabPage5   TEXT,
    TabPage6   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmBooks (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8,
    Label9, Label10, Label11, Label12, Label13, Label14, Label15, Label16, Label17, TabPage1,
    TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Books To Remember', -- Form
    'Book Name:', -- Label1
    'Author:', -- Label2
    'Synopsis:', -- Label3
    'ISBN Number:', -- Label4
    'Purchase Date:', -- Label5
    'Purchase Price:', -- Label6
    'Purchased Where:', -- Label7
    'Book Name:', -- Label8
    'Author:', -- Label9
    'Synopsis:', -- Label10
    'ISBN Number:', -- Label11
    'Purchase Date:', -- Label12
    'Purchase Price:', -- Label13
    'Purchased Where:', -- Label14
    'Child Name:', -- Label15
    'Books', -- Label16
    'Books', -- Label17
    'Infant (0 -1 year)', -- TabPage1
    'Child', -- TabPage2
    'Book Information', -- TabPage3
    'Book Picture', -- TabPage4
    'Book Information', -- TabPage5
    'Book Picture', -- TabPage6
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Books To Remember}\par
\par Keep the books your child loved, with author, synopsis, ISBN, price, where it was bought and a picture of the cover. The first tab is for the first year, the second for childhood.
}' -- MyHelp
);

CREATE TABLE frmCompleteBookSetUp (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label14    TEXT,
    Label22    TEXT,
    Label24    TEXT,
    Label25    TEXT,
    Label26    TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    TabPage4   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmCompleteBookSetUp (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8,
    Label14, Label22, Label24, Label25, Label26, TabPage1, TabPage2, TabPage3, TabPage4, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Complete Memory Book SetUp', -- Form
    'Complete Report Frontpage Text:', -- Label1
    'Frontpage Text Font:', -- Label2
    'Frontpage Text Font Size:', -- Label3
    'Frontpage Text Font Color:', -- Label4
    'Text Font Color:', -- Label5
    'Text Font Size:', -- Label6
    'Text Font:', -- Label7
    'Report Backgrounds Color:', -- Label8
    'Child Name:', -- Label14
    'FTP Upload URL:', -- Label22
    'User Name:', -- Label24
    'Password:', -- Label25
    'If you want to include pictures on the ''Print to HTML-files'' option, you have to declare an FTP adress as well as the  HTML adress, the User name as well as the Password.', -- Label26
    'Frontpage Text', -- TabPage1
    'Frontpage Picture', -- TabPage2
    'The Other Pages', -- TabPage3
    'Internet Information', -- TabPage4
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Complete Memory Book Set-Up}\par
\par Set the front page text, fonts, colours and picture of the complete memory book for each child. On the Internet tab give the FTP upload address, the web address, the user name and the password used when the book is published as HTML pages.
}' -- MyHelp
);

CREATE TABLE frmCompleteMemoryBook (
    RecordID      INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage    TEXT,
    Form          TEXT,
    cmdStartPrint TEXT,
    Frame1        TEXT,
    Home          TEXT,
    Label1        TEXT,
    Label2        TEXT,
    Label3        TEXT,
    Label4        TEXT,
    MyHelp        TEXT
);
INSERT INTO frmCompleteMemoryBook (
    RecordID, MyLanguage, Form, cmdStartPrint, Frame1, Home, Label1, Label2, Label3, Label4,
    MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Print Complete MemoryBook', -- Form
    '&Start Printing', -- cmdStartPrint
    'Front Page Picture:', -- Frame1
    'Home', -- Home
    'Child Name:', -- Label1
    'Print to a MS Word file (.doc)', -- Label2
    'Print to a PDF-File (.pdf)', -- Label3
    'Print to a HTML-File (internet)', -- Label4
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Print Complete MemoryBook}\par
\par Choose the child and the kind of output and click Start Printing to make the complete memory book.
}' -- MyHelp
);

CREATE TABLE frmCopyAllPictures (
    RecordID      INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage    TEXT,
    Form          TEXT,
    cmdCopy       TEXT,
    cmdDeletePic  TEXT,
    cmdSelectFile TEXT,
    Frame2        TEXT,
    Label1        TEXT,
    MyHelp        TEXT
);
INSERT INTO frmCopyAllPictures (
    RecordID, MyLanguage, Form, cmdCopy, cmdDeletePic, cmdSelectFile, Frame2, Label1, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Copy all Pictures', -- Form
    'Import all the selected pictures', -- cmdCopy
    'Delete Selected Picture', -- cmdDeletePic
    'Select Pictures', -- cmdSelectFile
    'Picture Dates:', -- Frame2
    'Save Pictures in Database ?', -- Label1
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Copy all Pictures}\par
\par Select the pictures on disk, choose whether to save them in the database and import them all at once.
}' -- MyHelp
);

CREATE TABLE frmCopyAllVideo (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdCopyAll TEXT,
    MyHelp     TEXT
);
INSERT INTO frmCopyAllVideo (
    RecordID, MyLanguage, Form, cmdCopyAll, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Copy all Video', -- Form
    'Import all the selected video', -- cmdCopyAll
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Copy all Video}\par
\par Select the video clips on disk and import them all at once.
}' -- MyHelp
);

CREATE TABLE frmCountry (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdOK      TEXT,
    GroupBox2  TEXT,
    GroupBox3  TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmCountry (
    RecordID, MyLanguage, Form, cmdOK, GroupBox2, GroupBox3, Label1, Label2, Label3, Label4, Label5,
    Label6, Label7, Label8, TabPage1, TabPage2, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Country', -- Form
    '&OK', -- cmdOK
    'Flag:', -- GroupBox2
    'Country Description:', -- GroupBox3
    'Select one of the folowing Languages:', -- Label1
    'Country Name:', -- Label2
    'Currency:', -- Label3
    'Exchange Rate:', -- Label4
    'Phone Prefix:', -- Label5
    'Country Short:', -- Label6
    'Country Language:', -- Label7
    'Country Capital:', -- Label8
    'Select a Language', -- TabPage1
    'Change Country Informations', -- TabPage2
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Country}\par
\par Choose the screen language on the first tab. On the second tab keep the countries with their currency, capital, phone prefix, language and flag.
}' -- MyHelp
);

CREATE TABLE frmDimensions (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    GroupBox1  TEXT,
    optTime    TEXT,
    optLength  TEXT,
    optWeight  TEXT,
    optVolume  TEXT,
    cmdNew     TEXT,
    cmdDelete  TEXT,
    cmdHelp    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmDimensions (
    RecordID, MyLanguage, Form, Label1, Label2, GroupBox1, optTime, optLength, optWeight, optVolume,
    cmdNew, cmdDelete, cmdHelp, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Dimensions', -- Form
    'Language:', -- Label1
    'Unit:', -- Label2
    'Units for', -- GroupBox1
    'Time', -- optTime
    'Length', -- optLength
    'Weight', -- optWeight
    'Volume', -- optVolume
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Dimensions}\par
\par Keep the units for time, length, weight and volume offered in the lists, per language.
}' -- MyHelp
);

CREATE TABLE frmEditHelp (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmEditHelp (
    RecordID, MyLanguage, Form, Label1, Label2, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Edit Help', -- Form
    'The English Text', -- Label1
    'Your Language Text', -- Label2
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Edit Help}\par
\par Edit the help texts: the English text is on the left and the text in your own language on the right.
}' -- MyHelp
);

CREATE TABLE frmFathersNotesBaptism (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFathersNotesBaptism (
    RecordID, MyLanguage, Form, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Fathers Baptism Notes', -- Form
    'Note Dates', -- Label2
    'Note Date:', -- Label3
    'Note:', -- Label4
    'Child Name:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Fathers Baptism Notes}\par
\par The father''s own dated notes from the baptism.
}' -- MyHelp
);

CREATE TABLE frmFathersNotesBirth (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFathersNotesBirth (
    RecordID, MyLanguage, Form, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Fathers Birth Notes', -- Form
    'Note Dates', -- Label2
    'Note Date:', -- Label3
    'Note:', -- Label4
    'Child Name:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Fathers Birth Notes}\par
\par The father''s own dated notes from the birth.
}' -- MyHelp
);

CREATE TABLE frmFathersNotesChild (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFathersNotesChild (
    RecordID, MyLanguage, Form, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Fathers Child Notes', -- Form
    'Note Dates', -- Label2
    'Note Date:', -- Label3
    'Note:', -- Label4
    'Child Name:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Fathers Child Notes}\par
\par The father''s own dated notes from the childhood years. Pick a date to read an earlier note; use New to write a new one.
}' -- MyHelp
);

CREATE TABLE frmFathersNotesInfancy (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFathersNotesInfancy (
    RecordID, MyLanguage, Form, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Fathers Infancy Notes', -- Form
    'Note Dates', -- Label2
    'Note Date:', -- Label3
    'Note:', -- Label4
    'Child Name:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Fathers Infancy Notes}\par
\par The father''s own dated notes from the first year.
}' -- MyHelp
);

CREATE TABLE frmFathersNotesPregnancy (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFathersNotesPregnancy (
    RecordID, MyLanguage, Form, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Fathers Pregnancy Notes', -- Form
    'Note Dates', -- Label2
    'Note Date:', -- Label3
    'Note:', -- Label4
    'Child Name:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Fathers Pregnancy Notes}\par
\par The father''s own dated notes from the pregnancy.
}' -- MyHelp
);

CREATE TABLE frmFertilityCalc (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdCalc    TEXT,
    Frame1     TEXT,
    Frame2     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFertilityCalc (
    RecordID, MyLanguage, Form, cmdCalc, Frame1, Frame2, Label1, Label2, Label3, Label4, Label5,
    Label6, Label7, Label8, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Ovulation Calculation', -- Form
    '&Calculate', -- cmdCalc
    'Ovulation variable:', -- Frame1
    'Calculated values:', -- Frame2
    'Day:', -- Label1
    'Month:', -- Label2
    'Year:', -- Label3
    'Syklus length:', -- Label4
    '(Cyclus length is 28 days in average, if you are uncertin of your cylcus length)', -- Label5
    'Your fertility period are:', -- Label6
    'Ovulation takes place:', -- Label7
    'Your calculated term is:', -- Label8
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Ovulation Calculation}\par
\par Give the first day of the last period and the cycle length to calculate the fertile days, the ovulation and the term.
}' -- MyHelp
);

CREATE TABLE frmFirstPram (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    lblName    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFirstPram (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, lblName, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'My First Pram', -- Form
    'Purchase date:', -- Label1
    'Purchase price:', -- Label2
    'Purchased where:', -- Label3
    'Description:', -- Label4
    'Child Name:', -- lblName
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b My First Pram}\par
\par Keep the first pram: when and where it was bought, the price, a description and a picture.
}' -- MyHelp
);

CREATE TABLE frmFirstScreen (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1 TEXT,
    cmdOK TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFirstScreen (
    RecordID, MyLanguage, Form, Label1, cmdOK, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Welcome to MyChildren', -- Form
    'Welcome to MyChildren, the memory book for your child from the pregnancy to the childhood. You can try the program for 21 days; then please register it. Click OK to start the trial.', -- Label1
    'OK', -- cmdOK
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Welcome to MyChildren}\par
\par Welcome. Fill in your own information and choose the language before you start.
}' -- MyHelp
);

CREATE TABLE frmFirstTimes (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    FirstTimes TEXT,
    Frame1     TEXT,
    Frame2     TEXT,
    Frame3     TEXT,
    Frame4     TEXT,
    Frame5     TEXT,
    Frame6     TEXT,
    Frame7     TEXT,
    Frame8     TEXT,
    Frame9     TEXT,
    Frame10    TEXT,
    Frame11    TEXT,
    Label1     TEXT,
    Label2     TEXT,
    lblChild   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFirstTimes (
    RecordID, MyLanguage, Form, FirstTimes, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7,
    Frame8, Frame9, Frame10, Frame11, Label1, Label2, lblChild, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'The First Times', -- Form
    'The first time', -- FirstTimes
    'Slept the whole night', -- Frame1
    'Sat up', -- Frame2
    'Crawled', -- Frame3
    'Stood up', -- Frame4
    'Clapped hands', -- Frame5
    'Waved', -- Frame6
    'Spoke', -- Frame7
    'Walked', -- Frame8
    'Travelled', -- Frame9
    'Had a haircut', -- Frame10
    'First Christmas', -- Frame11
    'Date', -- Label1
    'Note', -- Label2
    'Child Name:', -- lblChild
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b The First Times}\par
\par Keep the dates and notes of the first times: sleeping the whole night, sitting, crawling, standing, walking, speaking and more.
}' -- MyHelp
);

CREATE TABLE frmFoodHabits (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    FormName   TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    lblChild   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmFoodHabits (
    RecordID, MyLanguage, Form, FormName, Label1, Label2, Label3, Label4, Label5, Label6, lblChild,
    MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Food Habits', -- Form
    'Food Habits', -- FormName
    'Breastfed for:', -- Label1
    'Drank from a cup at:', -- Label2
    'Ate porridge at:', -- Label3
    'Ate vegetables at:', -- Label4
    'Best meal:', -- Label5
    'months', -- Label6
    'Child Name:', -- lblChild
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Food Habits}\par
\par Keep how long your child was breastfed, when it drank from a cup, ate porridge and vegetables, and its best meal.
}' -- MyHelp
);

CREATE TABLE frmHealth (
    RecordID             INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage           TEXT,
    Form                 TEXT,
    chkChildCalledIll    TEXT,
    chkInfantCalledIll   TEXT,
    FormName1            TEXT,
    FormName2            TEXT,
    FormName3            TEXT,
    Label1               TEXT,
    Label2               TEXT,
    Label3               TEXT,
    Label4               TEXT,
    Label5               TEXT,
    Label6               TEXT,
    Label7               TEXT,
    Label8               TEXT,
    Label9               TEXT,
    Label10              TEXT,
    Label11              TEXT,
    Label12              TEXT,
    Label13              TEXT,
    Label14              TEXT,
    Label15              TEXT,
    Label16              TEXT,
    Label17              TEXT,
    Label18              TEXT,
    Label19              TEXT,
    Label20              TEXT,
    Label21              TEXT,
    "No"                 TEXT,
    TabPage1             TEXT,
    TabPage2             TEXT,
    TabPage3             TEXT,
    TabPage4             TEXT,
    TabPage7             TEXT,
    TabPage8             TEXT,
    TabPage9             TEXT,
    TabPage10            TEXT,
    Yes                  TEXT,
    MyHelp               TEXT
);
INSERT INTO frmHealth (
    RecordID, MyLanguage, Form, chkChildCalledIll, chkInfantCalledIll, FormName1, FormName2,
    FormName3, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10,
    Label11, Label12, Label13, Label14, Label15, Label16, Label17, Label18, Label19, Label20, Label21,
    "No", TabPage1, TabPage2, TabPage3, TabPage4, TabPage7, TabPage8, TabPage9, TabPage10, Yes,
    MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Health', -- Form
    'Called Doctor ?', -- chkChildCalledIll
    'Called Doctor ?', -- chkInfantCalledIll
    'Health Controls', -- FormName1
    'Vaccinations', -- FormName2
    'Illness', -- FormName3
    'Date:', -- Label1
    'Note:', -- Label2
    'Vaccinated by (Doctor/Nurse):', -- Label3
    'Place (Clinic Name):', -- Label4
    'Symptoms:', -- Label5
    'Doctor Name:', -- Label6
    'Note:', -- Label7
    'Date:', -- Label8
    'Ilness Note:', -- Label9
    'Date:', -- Label10
    'Note:', -- Label11
    'Date:', -- Label12
    'Place (Clinic name):', -- Label13
    'Vaccinated by (Doctor/Nurse):', -- Label14
    'Note:', -- Label15
    'Date:', -- Label16
    'Doctor Name:', -- Label17
    'Date:', -- Label18
    'Child Name:', -- Label19
    'Illness Note:', -- Label20
    'Symptoms:', -- Label21
    'No', -- No
    'Infant (0 -1 year)', -- TabPage1
    'Childhood', -- TabPage2
    'Health Controls', -- TabPage3
    'Vaccinations', -- TabPage4
    'Illness', -- TabPage7
    'Health Controls', -- TabPage8
    'Vaccinations', -- TabPage9
    'Illness', -- TabPage10
    'Yes', -- Yes
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Health}\par
\par Keep the health controls, vaccinations and illnesses of the first year and of the childhood years.
}' -- MyHelp
);

CREATE TABLE frmHelp (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    MyHelp     TEXT
);
INSERT INTO frmHelp (
    RecordID, MyLanguage, Form, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Help', -- Form
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Help}\par
\par Shows the help for the window you came from. Click the title to edit the help text.
}' -- MyHelp
);

CREATE TABLE frmHoroscope (
    RecordID     INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage   TEXT,
    Form         TEXT,
    Label1       TEXT,
    Label2       TEXT,
    Label3       TEXT,
    Label4       TEXT,
    Label5       TEXT,
    GroupBox2    TEXT,
    GroupBox3    TEXT,
    cmdNewPic    TEXT,
    cmdDeletePic TEXT,
    cmdCopyPic   TEXT,
    cmdPastePic  TEXT,
    cmdZodiac    TEXT,
    cmdNew       TEXT,
    cmdDelete    TEXT,
    cmdHelp      TEXT,
    MyHelp       TEXT
);
INSERT INTO frmHoroscope (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, GroupBox2, GroupBox3,
    cmdNewPic, cmdDeletePic, cmdCopyPic, cmdPastePic, cmdZodiac, cmdNew, cmdDelete, cmdHelp, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Horoscope', -- Form
    'Language:', -- Label1
    'Star sign:', -- Label2
    'From (dd.mm):', -- Label3
    'To (dd.mm):', -- Label4
    'Description:', -- Label5
    'Picture:', -- GroupBox2
    'Star sign for a day', -- GroupBox3
    'From file', -- cmdNewPic
    'Delete', -- cmdDeletePic
    'Copy', -- cmdCopyPic
    'Paste', -- cmdPastePic
    'Show sign', -- cmdZodiac
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Horoscope}\par
\par Keep the star signs with their dates, short text, description and picture, per language. Show sign gives the sign of the chosen day.
}' -- MyHelp
);

CREATE TABLE frmHospital (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Frame1     TEXT,
    Frame2     TEXT,
    Frame4     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    TabPage4   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmHospital (
    RecordID, MyLanguage, Form, Frame1, Frame2, Frame4, Label1, Label2, Label3, Label4, Label5,
    Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, TabPage1, TabPage2,
    TabPage3, TabPage4, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Hospital', -- Form
    'Notes from the Hospital:', -- Frame1
    'Acquaintance  from the Hospital, names and addresses:', -- Frame2
    'Home from the hospital:', -- Frame4
    'Date left hospital:', -- Label1
    'Time left hospital:', -- Label2
    'Who drowe the car:', -- Label3
    'The car was a:', -- Label4
    'Car picture:', -- Label5
    'Our address was:', -- Label6
    'We came home at (hour):', -- Label7
    'We were met at home by:', -- Label8
    'Slept first night at (hour):', -- Label9
    'Woke number of times first night:', -- Label10
    'First persons who visited me at home:', -- Label11
    'Child Name:', -- Label12
    'Hospital picture:', -- Label13
    'Notes', -- TabPage1
    'Acquaintance ', -- TabPage2
    'Departure', -- TabPage3
    'Home again', -- TabPage4
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Hospital}\par
\par Write the diary from the hospital, the people you met there, the departure from the hospital and the first days at home. Choose the child at the top; everything is saved when you change child or close the window.
}' -- MyHelp
);

CREATE TABLE frmIamPregnant (
    RecordID     INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage   TEXT,
    Form         TEXT,
    FormName     TEXT,
    Frame1       TEXT,
    Frame2       TEXT,
    Frame3       TEXT,
    Frame4       TEXT,
    Frame5       TEXT,
    Frame6       TEXT,
    Label1       TEXT,
    Label2       TEXT,
    Label4       TEXT,
    TabPage1     TEXT,
    TabPage2     TEXT,
    cmdFertility TEXT,
    MyHelp       TEXT
);
INSERT INTO frmIamPregnant (
    RecordID, MyLanguage, Form, FormName, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Label1,
    Label2, Label4, TabPage1, TabPage2, cmdFertility, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'I am Pregnant', -- Form
    'I am Pregnant', -- FormName
    'Pregnancy confirmed on:', -- Frame1
    'Doctor/Midwife:', -- Frame2
    'The pregnancy test:', -- Frame3
    'The first signs:', -- Frame4
    'The first person to know:', -- Frame5
    'Told later:', -- Frame6
    'Child Name:', -- Label1
    'The reaction:', -- Label2
    'Their reactions:', -- Label4
    'I am Pregnant', -- TabPage1
    'Scan picture', -- TabPage2
    '&Ovulation Calculation', -- cmdFertility
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b I am Pregnant}\par
\par Keep the day the pregnancy was confirmed, the test, the doctor, the first signs, who was told and how they reacted, and the scan picture.
}' -- MyHelp
);

CREATE TABLE frmInternet (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    cmdOpen    TEXT,
    cmdNew     TEXT,
    cmdDelete  TEXT,
    cmdHelp    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmInternet (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, cmdOpen, cmdNew, cmdDelete, cmdHelp,
    MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Internet Addresses', -- Form
    'Internet addresses:', -- Label1
    'Name:', -- Label2
    'Address:', -- Label3
    'Note:', -- Label4
    '&Open', -- cmdOpen
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Internet Addresses}\par
\par Keep useful internet addresses with a note. Open shows the address in your browser.
}' -- MyHelp
);

CREATE TABLE frmKids (
    RecordID     INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage   TEXT,
    Form         TEXT,
    Label1       TEXT,
    Label2       TEXT,
    chkPreferred TEXT,
    cmdNew       TEXT,
    cmdDelete    TEXT,
    cmdHelp      TEXT,
    MyHelp       TEXT
);
INSERT INTO frmKids (
    RecordID, MyLanguage, Form, Label1, Label2, chkPreferred, cmdNew, cmdDelete, cmdHelp, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Children', -- Form
    'Children:', -- Label1
    'Calling name:', -- Label2
    'Preferred child, chosen first in every window', -- chkPreferred
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Children}\par
\par Add, change or delete your children. Every other window works on the child chosen at its top, starting with the preferred child.
}' -- MyHelp
);

CREATE TABLE frmMidWife (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    cmdNew     TEXT,
    cmdDelete  TEXT,
    cmdHelp    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmMidWife (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8,
    Label9, Label10, Label11, Label12, Label13, cmdNew, cmdDelete, cmdHelp, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Midwife', -- Form
    'Last name:', -- Label1
    'First name:', -- Label2
    'Profession:', -- Label3
    'Address:', -- Label4
    'Postal code:', -- Label5
    'Town:', -- Label6
    'Country:', -- Label7
    'Country:', -- Label8
    'Telephone:', -- Label9
    'Fax:', -- Label10
    'E-mail:', -- Label11
    'Notes:', -- Label12
    'Midwives and doctors:', -- Label13
    '&New', -- cmdNew
    '&Delete', -- cmdDelete
    '&Help', -- cmdHelp
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Midwife}\par
\par Keep the midwives and doctors with address, phone, e-mail and notes.
}' -- MyHelp
);

CREATE TABLE frmMyChildren (
    RecordID                                 INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage                               TEXT,
    Form                                     TEXT,
    CompleteMemoruBookSetUpToolStripMenuItem TEXT,
    CompleteMemoryBookToolStripMenuItem      TEXT,
    mnuAbove                                 TEXT,
    mnuAntenatal                             TEXT,
    mnuBapChrist                             TEXT,
    mnuBapFaNotes                            TEXT,
    mnuBapGodmother                          TEXT,
    mnuBapNames                              TEXT,
    mnuBapPic                                TEXT,
    mnuBaptism                               TEXT,
    mnuBapVideo                              TEXT,
    mnuBirth                                 TEXT,
    mnuBirthAcq                              TEXT,
    mnuBirthDairy                            TEXT,
    mnuBirthFaNotes                          TEXT,
    mnuBirthLeaving                          TEXT,
    mnuBirthPic                              TEXT,
    mnuBirthPram                             TEXT,
    mnuBirthRem                              TEXT,
    mnuBirthThe                              TEXT,
    mnuBirthVideo                            TEXT,
    mnuBirthWhenBorne                        TEXT,
    mnuChildBirthDays                        TEXT,
    mnuChildBooks                            TEXT,
    mnuChildFaNotes                          TEXT,
    mnuChildHealth                           TEXT,
    mnuChildhood                             TEXT,
    mnuChildPic                              TEXT,
    mnuChildren                              TEXT,
    mnuChildToys                             TEXT,
    mnuChildVideo                            TEXT,
    mnuDatabase                              TEXT,
    mnuDatabaseCompact                       TEXT,
    mnuExit                                  TEXT,
    mnuFiles                                 TEXT,
    mnuHelp                                  TEXT,
    mnuHelpFile                              TEXT,
    mnuHome                                  TEXT,
    mnuHoroscope                             TEXT,
    mnuIamPregnant                           TEXT,
    mnuInfant                                TEXT,
    mnuInfBooks                              TEXT,
    mnuInfFaNotes                            TEXT,
    mnuInfFirst                              TEXT,
    mnuInfFood                               TEXT,
    mnuInfHealth                             TEXT,
    mnuInfPic                                TEXT,
    mnuInfToys                               TEXT,
    mnuInfVideo                              TEXT,
    mnuInfWeight                             TEXT,
    mnuMidwife                               TEXT,
    mnuPregFaNotes                           TEXT,
    mnuPregnancy                             TEXT,
    mnuPregnancyControl                      TEXT,
    mnuPregnancyNotes                        TEXT,
    mnuPregToRemember                        TEXT,
    mnuTeeth                                 TEXT,
    mnuTerm                                  TEXT,
    MsgUpdate                                TEXT,
    ToolStripMenuItem1                       TEXT,
    ToolStripMenuItem2                       TEXT,
    ToolStripMenuItem3                       TEXT,
    ToolStripMenuItem4                       TEXT,
    ToolStripMenuItem5                       TEXT,
    ToolStripMenuItem6                       TEXT,
    ToolStripMenuItem7                       TEXT,
    ToolStripMenuItem8                       TEXT,
    ToolStripMenuItem48                      TEXT,
    ToolStripMenuItem49                      TEXT,
    ToolStripMenuItem50                      TEXT,
    MyHelp                                   TEXT
);
INSERT INTO frmMyChildren (
    RecordID, MyLanguage, Form, CompleteMemoruBookSetUpToolStripMenuItem,
    CompleteMemoryBookToolStripMenuItem, mnuAbove, mnuAntenatal, mnuBapChrist, mnuBapFaNotes,
    mnuBapGodmother, mnuBapNames, mnuBapPic, mnuBaptism, mnuBapVideo, mnuBirth, mnuBirthAcq,
    mnuBirthDairy, mnuBirthFaNotes, mnuBirthLeaving, mnuBirthPic, mnuBirthPram, mnuBirthRem,
    mnuBirthThe, mnuBirthVideo, mnuBirthWhenBorne, mnuChildBirthDays, mnuChildBooks,
    mnuChildFaNotes, mnuChildHealth, mnuChildhood, mnuChildPic, mnuChildren, mnuChildToys,
    mnuChildVideo, mnuDatabase, mnuDatabaseCompact, mnuExit, mnuFiles, mnuHelp, mnuHelpFile,
    mnuHome, mnuHoroscope, mnuIamPregnant, mnuInfant, mnuInfBooks, mnuInfFaNotes, mnuInfFirst,
    mnuInfFood, mnuInfHealth, mnuInfPic, mnuInfToys, mnuInfVideo, mnuInfWeight, mnuMidwife,
    mnuPregFaNotes, mnuPregnancy, mnuPregnancyControl, mnuPregnancyNotes, mnuPregToRemember,
    mnuTeeth, mnuTerm, MsgUpdate, ToolStripMenuItem1, ToolStripMenuItem2, ToolStripMenuItem3,
    ToolStripMenuItem4, ToolStripMenuItem5, ToolStripMenuItem6, ToolStripMenuItem7,
    ToolStripMenuItem8, ToolStripMenuItem48, ToolStripMenuItem49, ToolStripMenuItem50, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'MyChildren', -- Form
    'Complete memory Book Set-Up', -- CompleteMemoruBookSetUpToolStripMenuItem
    'Complete Memory Book', -- CompleteMemoryBookToolStripMenuItem
    'About....', -- mnuAbove
    'Antenatal Classes', -- mnuAntenatal
    'The Christening', -- mnuBapChrist
    'Fathers Notes', -- mnuBapFaNotes
    'Godmothers', -- mnuBapGodmother
    'Names', -- mnuBapNames
    'Pictures', -- mnuBapPic
    '&Babtism', -- mnuBaptism
    'Video', -- mnuBapVideo
    '&Birth', -- mnuBirth
    'Hospital Acquaintance', -- mnuBirthAcq
    'Birth Diary', -- mnuBirthDairy
    'Fathers Notes', -- mnuBirthFaNotes
    'Leaving Hospital', -- mnuBirthLeaving
    'Pictures', -- mnuBirthPic
    'My first Pram', -- mnuBirthPram
    'Remember ..', -- mnuBirthRem
    'The Birth', -- mnuBirthThe
    'Video', -- mnuBirthVideo
    'When I Was Born', -- mnuBirthWhenBorne
    'Birthdays', -- mnuChildBirthDays
    'Books', -- mnuChildBooks
    'Fathers Notes', -- mnuChildFaNotes
    'Health', -- mnuChildHealth
    '&Childhood ', -- mnuChildhood
    'Pictures', -- mnuChildPic
    'Children', -- mnuChildren
    'Toys', -- mnuChildToys
    'Video', -- mnuChildVideo
    '&Database', -- mnuDatabase
    'Compact / back-Up', -- mnuDatabaseCompact
    'Exit', -- mnuExit
    '&Files', -- mnuFiles
    '&Help', -- mnuHelp
    'Help', -- mnuHelpFile
    'Home', -- mnuHome
    'Horoscope', -- mnuHoroscope
    'I am Pregnant', -- mnuIamPregnant
    '&Infancy ', -- mnuInfant
    'Books', -- mnuInfBooks
    'Fathers Notes', -- mnuInfFaNotes
    'First time ..', -- mnuInfFirst
    'Food Habits', -- mnuInfFood
    'Health', -- mnuInfHealth
    'Pictures', -- mnuInfPic
    'Toys', -- mnuInfToys
    'Video', -- mnuInfVideo
    'Weight / Height', -- mnuInfWeight
    'Midwife', -- mnuMidwife
    'Fathers Notes', -- mnuPregFaNotes
    '&Pregnancy', -- mnuPregnancy
    'Pregnancy Control', -- mnuPregnancyControl
    'Pregnancy Notes', -- mnuPregnancyNotes
    'To Remember', -- mnuPregToRemember
    'Teeth', -- mnuTeeth
    'Term', -- mnuTerm
    'A new version of MyChildren is available. Do you want to download it now?', -- MsgUpdate
    'User Record', -- ToolStripMenuItem1
    'Register Program', -- ToolStripMenuItem2
    'Update Program', -- ToolStripMenuItem3
    'Write Mail To RalvaRix', -- ToolStripMenuItem4
    'Edit Screen Text', -- ToolStripMenuItem5
    'Change Screen Language', -- ToolStripMenuItem6
    'Internet Addresses', -- ToolStripMenuItem7
    'Dimensions', -- ToolStripMenuItem8
    '&Print', -- ToolStripMenuItem48
    'Print Options', -- ToolStripMenuItem49
    'Print Set-Up', -- ToolStripMenuItem50
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b MyChildren}\par
\par Choose a section of your child''s life from the menus: Pregnancy, Birth, Baptism, Infancy and Childhood. The Database menu keeps the children, midwives, horoscopes and units; the Print menu prints or publishes the memory book.
}' -- MyHelp
);

CREATE TABLE frmNames (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    MyHelp     TEXT
);
INSERT INTO frmNames (
    RecordID, MyLanguage, Form, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Names', -- Form
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Names}\par
\par Find names and what they mean.
}' -- MyHelp
);

CREATE TABLE frmNotice (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    cmdOK      TEXT,
    MyHelp     TEXT
);
INSERT INTO frmNotice (
    RecordID, MyLanguage, Form, Label1, Label2, cmdOK, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Notice', -- Form
    'Alarm Date', -- Label1
    'Alarm Note', -- Label2
    '&OK', -- cmdOK
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Notice}\par
\par Shows an alarm that is due.
}' -- MyHelp
);

CREATE TABLE frmPictures (
    RecordID        INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage      TEXT,
    Form            TEXT,
    cmdCopyChild    TEXT,
    cmdImportBirth  TEXT,
    cmdImportInfant TEXT,
    Label1          TEXT,
    Label2          TEXT,
    Label3          TEXT,
    Label4          TEXT,
    Label5          TEXT,
    Label6          TEXT,
    Label7          TEXT,
    Label8          TEXT,
    Label9          TEXT,
    Label10         TEXT,
    Label11         TEXT,
    Label12         TEXT,
    Label13         TEXT,
    Label14         TEXT,
    Label15         TEXT,
    Label16         TEXT,
    Label17         TEXT,
    Label18         TEXT,
    Label19         TEXT,
    Label20         TEXT,
    Label21         TEXT,
    Label22         TEXT,
    Label23         TEXT,
    Label24         TEXT,
    Label25         TEXT,
    Label26         TEXT,
    Label27         TEXT,
    Label28         TEXT,
    Label29         TEXT,
    TabPage1        TEXT,
    TabPage2        TEXT,
    TabPage3        TEXT,
    TabPage7        TEXT,
    ThePicture      TEXT,
    MyHelp          TEXT
);
INSERT INTO frmPictures (
    RecordID, MyLanguage, Form, cmdCopyChild, cmdImportBirth, cmdImportInfant, Label1, Label2,
    Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13,
    Label14, Label15, Label16, Label17, Label18, Label19, Label20, Label21, Label22, Label23,
    Label24, Label25, Label26, Label27, Label28, Label29, TabPage1, TabPage2, TabPage3, TabPage7,
    ThePicture, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Pictures', -- Form
    'Import Selected Pictures From Disk', -- cmdCopyChild
    'Import Selected Pictures From Disk', -- cmdImportBirth
    'Import Selected Pictures From Disk', -- cmdImportInfant
    'Picture in Database:', -- Label1
    'Picture Path:', -- Label2
    'Picture Note:', -- Label3
    'Picture date:', -- Label4
    'Picture', -- Label5
    'Picture Name', -- Label6
    'Picture in Database:', -- Label7
    'Picture Path:', -- Label8
    'Picture Note:', -- Label9
    'Picture date:', -- Label10
    'Child Name:', -- Label11
    'Picture Name:', -- Label12
    'Picture Name:', -- Label13
    'Picture in Database:', -- Label14
    'Picture Path:', -- Label15
    'Picture Note:', -- Label16
    'Picture date:', -- Label17
    'Picture No.', -- Label18
    'Picture Name:', -- Label19
    'Picture Name:', -- Label20
    'Picture in Database:', -- Label21
    'Picture Path:', -- Label22
    'Picture date:', -- Label23
    'Picture Note:', -- Label24
    'Picture Name:', -- Label25
    'Picture in Database:', -- Label26
    'Picture Path:', -- Label27
    'Picture date:', -- Label28
    'Picture Note:', -- Label29
    'Birth', -- TabPage1
    'Infant (0-1 year)', -- TabPage2
    'Childhood', -- TabPage3
    'Birth Pictures', -- TabPage7
    'Picture', -- ThePicture
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Pictures}\par
\par Keep the pictures of the birth, the first year and the childhood years, with name, date and note.
}' -- MyHelp
);

CREATE TABLE frmPregnancyControl (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmPregnancyControl (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8,
    Label9, Label10, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Pregnancy Control', -- Form
    'Date', -- Label1
    'Midwife', -- Label2
    'Results', -- Label3
    'Midwife comments', -- Label4
    'My weight', -- Label5
    'My tummy', -- Label6
    'Questions', -- Label7
    'Own notes', -- Label8
    'Previous Controls', -- Label9
    'Child Name:', -- Label10
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Pregnancy Control}\par
\par Keep each pregnancy control: date, midwife, results, comments, weight, tummy, questions and your own notes.
}' -- MyHelp
);

CREATE TABLE frmPregnancyNotes (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmPregnancyNotes (
    RecordID, MyLanguage, Form, Label5, Label6, Label7, Label8, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Pregnancy Notes', -- Form
    'Previous Notes', -- Label5
    'Note:', -- Label6
    'Note Date:', -- Label7
    'Child Name:', -- Label8
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Pregnancy Notes}\par
\par Write dated notes during the pregnancy. Pick a date in the list to read or change an earlier note; use New to start a new note.
}' -- MyHelp
);

CREATE TABLE frmPrint (
    RecordID      INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage    TEXT,
    Form          TEXT,
    CheckBox1     TEXT,
    CheckBox2     TEXT,
    CheckBox3     TEXT,
    chkPDF        TEXT,
    cmdPrint      TEXT,
    Frame1        TEXT,
    Frame2        TEXT,
    Frame3        TEXT,
    Frame4        TEXT,
    Frame5        TEXT,
    Frame6        TEXT,
    Frame8        TEXT,
    Label1        TEXT,
    RadioButton1  TEXT,
    RadioButton2  TEXT,
    RadioButton3  TEXT,
    RadioButton4  TEXT,
    RadioButton5  TEXT,
    RadioButton6  TEXT,
    RadioButton7  TEXT,
    RadioButton8  TEXT,
    RadioButton9  TEXT,
    RadioButton10 TEXT,
    RadioButton11 TEXT,
    RadioButton14 TEXT,
    RadioButton15 TEXT,
    RadioButton16 TEXT,
    RadioButton17 TEXT,
    RadioButton20 TEXT,
    RadioButton21 TEXT,
    RadioButton22 TEXT,
    RadioButton23 TEXT,
    RadioButton24 TEXT,
    RadioButton25 TEXT,
    RadioButton26 TEXT,
    RadioButton27 TEXT,
    RadioButton28 TEXT,
    RadioButton29 TEXT,
    RadioButton30 TEXT,
    RadioButton31 TEXT,
    RadioButton32 TEXT,
    RadioButton33 TEXT,
    RadioButton34 TEXT,
    RadioButton35 TEXT,
    RadioButton36 TEXT,
    MyHelp        TEXT
);
INSERT INTO frmPrint (
    RecordID, MyLanguage, Form, CheckBox1, CheckBox2, CheckBox3, chkPDF, cmdPrint, Frame1, Frame2,
    Frame3, Frame4, Frame5, Frame6, Frame8, Label1, RadioButton1, RadioButton2, RadioButton3,
    RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8, RadioButton9,
    RadioButton10, RadioButton11, RadioButton14, RadioButton15, RadioButton16, RadioButton17,
    RadioButton20, RadioButton21, RadioButton22, RadioButton23, RadioButton24, RadioButton25,
    RadioButton26, RadioButton27, RadioButton28, RadioButton29, RadioButton30, RadioButton31,
    RadioButton32, RadioButton33, RadioButton34, RadioButton35, RadioButton36, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Print Options', -- Form
    'Print Using Windows Default Printer', -- CheckBox1
    'Print Using MS Word', -- CheckBox2
    'Print To A HTML-File (Internet)', -- CheckBox3
    'Print To A PDF-File', -- chkPDF
    '&Start Printing', -- cmdPrint
    'Pregnancy:', -- Frame1
    'Birth:', -- Frame2
    'Baptism:', -- Frame3
    'Infancy:', -- Frame4
    'Childhood:', -- Frame5
    'Print Options:', -- Frame6
    'Select child:', -- Frame8
    'Child Name:', -- Label1
    'Print I Am Pregnant', -- RadioButton1
    'Print Pregnancy Controls', -- RadioButton2
    'Print Pregnancy Notes', -- RadioButton3
    'Print Antenatal Classes', -- RadioButton4
    'Print ''To remember''', -- RadioButton5
    'Print Fathers Notes', -- RadioButton6
    'Print Remember', -- RadioButton7
    'Print The Birth', -- RadioButton8
    'Print From The Hospital', -- RadioButton9
    'Print Birth Pictures', -- RadioButton10
    'Print Pictures', -- RadioButton11
    'Print My First Pram', -- RadioButton14
    'Print When I Was Born', -- RadioButton15
    'Print Fathers Notes', -- RadioButton16
    'Print The Christening', -- RadioButton17
    'Print Fathers Notes', -- RadioButton20
    'Print Weight/Height', -- RadioButton21
    'Print Teeth', -- RadioButton22
    'Print First Time', -- RadioButton23
    'Print Food Habits', -- RadioButton24
    'Print Health', -- RadioButton25
    'Print Books', -- RadioButton26
    'Print Toys', -- RadioButton27
    'Print Fathers Notes', -- RadioButton28
    'Print Birthdays', -- RadioButton29
    'Print Health', -- RadioButton30
    'Print Books', -- RadioButton31
    'Print Toys', -- RadioButton32
    'Print Pictures', -- RadioButton33
    'Print Fathers Notes', -- RadioButton34
    'Print Complete Memory Book', -- RadioButton35
    'Print Midwife(s)', -- RadioButton36
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Print Options}\par
\par Choose the child and the section to print, then choose the printer, MS Word, PDF or HTML and click Start Printing.
}' -- MyHelp
);

CREATE TABLE frmRegister (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1 TEXT,
    Label2 TEXT,
    Label3 TEXT,
    Label4 TEXT,
    lblTrialEnd TEXT,
    cmdRegister TEXT,
    cmdMail TEXT,
    MsgRegistered TEXT,
    MsgWrongKey TEXT,
    MyHelp     TEXT
);
INSERT INTO frmRegister (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, lblTrialEnd, cmdRegister, cmdMail, MsgRegistered, MsgWrongKey, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Register Program', -- Form
    'Days used:', -- Label1
    'Days left:', -- Label2
    'SoftwareKey:', -- Label3
    'Registration key:', -- Label4
    'The trial period has ended. Please register the program.', -- lblTrialEnd
    'Register', -- cmdRegister
    'Registration mail', -- cmdMail
    'Thank you for registering MyChildren.', -- MsgRegistered
    'The registration key does not match this machine. Please check the key, or send the SoftwareKey to the maker.', -- MsgWrongKey
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Register Program}\par
\par Register the program with the registration key you received from its maker.
}' -- MyHelp
);

CREATE TABLE frmRegistration (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    btnSend    TEXT,
    Frame1     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    Label14    TEXT,
    Label15    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmRegistration (
    RecordID, MyLanguage, Form, btnSend, Frame1, Label1, Label2, Label3, Label4, Label5, Label6,
    Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Program Registration', -- Form
    'Send This Application', -- btnSend
    'Your Data:', -- Frame1
    'First Name:', -- Label1
    'Last Name:', -- Label2
    'Address:', -- Label3
    'Postal Code:', -- Label4
    'Town:', -- Label5
    'County:', -- Label6
    'Country:', -- Label7
    'E-Mail Address:', -- Label8
    'Program Installation Date:', -- Label9
    'Software Code:', -- Label10
    'Windows OS Version:', -- Label11
    'Disk Serial Number:', -- Label12
    'Set me on Info-List:', -- Label13
    'Extra Information:', -- Label14
    '= Have to be filled in!', -- Label15
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Program Registration}\par
\par Fill in your name and address and send the registration to the maker of the program.
}' -- MyHelp
);

CREATE TABLE frmRemember (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label7     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmRemember (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label7, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'To Remember', -- Form
    'Purpose', -- Label1
    'Reminders', -- Label2
    'Date', -- Label3
    'Child Name:', -- Label4
    'To remember', -- Label7
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b To Remember}\par
\par Keep dated reminders for your child. A reminder is shown the day before its date.
}' -- MyHelp
);

CREATE TABLE frmScreenText (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    colName    TEXT,
    colEnglish TEXT,
    colOwn     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmScreenText (
    RecordID, MyLanguage, Form, Label1, colName, colEnglish, colOwn, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Edit Screen Text', -- Form
    'Window:', -- Label1
    'Text', -- colName
    'The English Text', -- colEnglish
    'Your Language Text', -- colOwn
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Edit Screen Text}\par
\par Edit the screen texts of every window for your language.
}' -- MyHelp
);

CREATE TABLE frmTeeth (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Head1      TEXT,
    Head2      TEXT,
    Label1_0   TEXT,
    Label1_1   TEXT,
    Label1_2   TEXT,
    Label1_3   TEXT,
    Label1_4   TEXT,
    Label1_5   TEXT,
    Label1_6   TEXT,
    Label1_7   TEXT,
    Label1_8   TEXT,
    Label1_9   TEXT,
    Label1_10  TEXT,
    Label1_11  TEXT,
    Label1_12  TEXT,
    Label1_13  TEXT,
    Label1_14  TEXT,
    Label1_15  TEXT,
    Label1_16  TEXT,
    Label1_17  TEXT,
    Label1_18  TEXT,
    Label1_19  TEXT,
    Label6     TEXT,
    LowerTeeth TEXT,
    UpperTeeth TEXT,
    lblChild   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmTeeth (
    RecordID, MyLanguage, Form, Head1, Head2, Label1_0, Label1_1, Label1_2, Label1_3, Label1_4,
    Label1_5, Label1_6, Label1_7, Label1_8, Label1_9, Label1_10, Label1_11, Label1_12, Label1_13,
    Label1_14, Label1_15, Label1_16, Label1_17, Label1_18, Label1_19, Label6, LowerTeeth,
    UpperTeeth, lblChild, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Teeth', -- Form
    'Tooth', -- Head1
    'Date', -- Head2
    'Right second molar', -- Label1_0
    'Right first molar', -- Label1_1
    'Right canine', -- Label1_2
    'Right lateral incisor', -- Label1_3
    'Right central incisor', -- Label1_4
    'Left central incisor', -- Label1_5
    'Left lateral incisor', -- Label1_6
    'Left canine', -- Label1_7
    'Left first molar', -- Label1_8
    'Left second molar', -- Label1_9
    'Right second molar', -- Label1_10
    'Right first molar', -- Label1_11
    'Right canine', -- Label1_12
    'Right lateral incisor', -- Label1_13
    'Right central incisor', -- Label1_14
    'Left central incisor', -- Label1_15
    'Left lateral incisor', -- Label1_16
    'Left canine', -- Label1_17
    'Left first molar', -- Label1_18
    'Left second molar', -- Label1_19
    'Note:', -- Label6
    'Lower teeth', -- LowerTeeth
    'Upper teeth', -- UpperTeeth
    'Child Name:', -- lblChild
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Teeth}\par
\par Write when each milk tooth came, lower and upper jaw, with a picture and a note.
}' -- MyHelp
);

CREATE TABLE frmTerm (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdStore   TEXT,
    Frame1     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmTerm (
    RecordID, MyLanguage, Form, cmdStore, Frame1, Label1, Label2, Label3, Label4, Label5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Calculate The Approximately Term Week', -- Form
    '&Store The Information', -- cmdStore
    'Menstruation cycle', -- Frame1
    'Click the day of the first day in your last menstruation period', -- Label1
    '28 days', -- Label2
    '30 days', -- Label3
    '32 days', -- Label4
    'Your term is calculated to:', -- Label5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Calculate The Approximately Term Week}\par
\par Click the first day of your last period and choose the length of your cycle. The program calculates the approximate term and the star sign; Store keeps the date.
}' -- MyHelp
);

CREATE TABLE frmToys (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label11    TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    MyHelp     TEXT
);
INSERT INTO frmToys (
    RecordID, MyLanguage, Form, Label1, Label2, Label3, Label4, Label5, Label11, TabPage1, TabPage2,
    MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Toys To remember', -- Form
    'Toy Name:', -- Label1
    'Purchase Date:', -- Label2
    'Purchase Price:', -- Label3
    'Toy Note:', -- Label4
    'Toy Picture:', -- Label5
    'Child Name:', -- Label11
    'Baby (0-1 Year)', -- TabPage1
    'Childhood', -- TabPage2
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Toys To Remember}\par
\par Keep the toys your child loved, with purchase date, price, a note and a picture. The first tab is for the first year, the second for childhood.
}' -- MyHelp
);

CREATE TABLE frmUpdate (
    RecordID    INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage  TEXT,
    Form        TEXT,
    btnDownload TEXT,
    Text1       TEXT,
    MyHelp      TEXT
);
INSERT INTO frmUpdate (
    RecordID, MyLanguage, Form, btnDownload, Text1, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Update Program', -- Form
    'Download', -- btnDownload
    'Download fetches the newest edition of MyChildren (MyChildren_update.zip) into the program folder. MyChildren then closes, the update is installed and MyChildren starts again.', -- Text1
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Update Program}\par
\par Download and install a new version of the program.
}' -- MyHelp
);

CREATE TABLE frmUser (
    RecordID       INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage     TEXT,
    Form           TEXT,
    cmdButtonSetUp TEXT,
    cmdDefault     TEXT,
    Frame4         TEXT,
    Label1         TEXT,
    Label2         TEXT,
    Label3         TEXT,
    Label4         TEXT,
    Label5         TEXT,
    Label6         TEXT,
    Label7         TEXT,
    Label8         TEXT,
    Label9         TEXT,
    Label10        TEXT,
    Label11        TEXT,
    Label12        TEXT,
    Label13        TEXT,
    Label14        TEXT,
    Label15        TEXT,
    Label21        TEXT,
    Label22        TEXT,
    Label23        TEXT,
    Label24        TEXT,
    Label25        TEXT,
    Label26        TEXT,
    Label27        TEXT,
    Label28        TEXT,
    Label29        TEXT,
    Label59        TEXT,
    Label60        TEXT,
    Label61        TEXT,
    Label62        TEXT,
    Label63        TEXT,
    Label65        TEXT,
    Label66        TEXT,
    Label67        TEXT,
    Label68        TEXT,
    Label69        TEXT,
    Label70        TEXT,
    Label71        TEXT,
    Label72        TEXT,
    Label73        TEXT,
    lblWarning     TEXT,
    TabPage1       TEXT,
    TabPage3       TEXT,
    TabPage4       TEXT,
    TabPage5       TEXT,
    MyHelp         TEXT
);
INSERT INTO frmUser (
    RecordID, MyLanguage, Form, cmdButtonSetUp, cmdDefault, Frame4, Label1, Label2, Label3, Label4,
    Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15,
    Label21, Label22, Label23, Label24, Label25, Label26, Label27, Label28, Label29, Label59,
    Label60, Label61, Label62, Label63, Label65, Label66, Label67, Label68, Label69, Label70,
    Label71, Label72, Label73, lblWarning, TabPage1, TabPage3, TabPage4, TabPage5, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'User Set-Up Information', -- Form
    '&Buttons', -- cmdButtonSetUp
    '&Set all values to default', -- cmdDefault
    'Frame Control', -- Frame4
    'Mother First Name:', -- Label1
    'Mother Last Name:', -- Label2
    'Address:', -- Label3
    'Postal Code:', -- Label4
    'Town:', -- Label5
    'Country:', -- Label6
    'Phone Number:', -- Label7
    'Fax Number:', -- Label8
    'Language on Screen:', -- Label9
    'Language on Print:', -- Label10
    'Father Last Name:', -- Label11
    'Used Currency:', -- Label12
    'Use MS Word for Printing ?', -- Label13
    'Use MS Word Viewer for printing ?', -- Label14
    'Farher First Name:', -- Label15
    'Email:', -- Label21
    'Mail (SMPT) Server:', -- Label22
    'SMPT Server requires loggin to sendEmail:', -- Label23
    'SMPT port setting (25 is standard):', -- Label24
    'Password:', -- Label25
    'User Name:', -- Label26
    'County:', -- Label27
    'MS Word is not installed!', -- Label28
    'Make sure you have installed the wordview_en-us.exe file!', -- Label29
    'Background Picture:', -- Label59
    'Foreground Color:', -- Label60
    'Foreground Color:', -- Label61
    'Form Back Color:', -- Label62
    'Form Fore Color:', -- Label63
    'Form Text Fore Color:', -- Label65
    'Background Picture:', -- Label66
    'Foreground Color:', -- Label67
    'Foreground Color:', -- Label68
    'Background Picture:', -- Label69
    'Background Pictures', -- Label70
    'Picture Name:', -- Label71
    'Foreground Color:', -- Label72
    'Background Color:', -- Label73
    'Please take a moment to fill inn all relevant fields. The information is stored in the Main database and keept secret without revealing the stored information towards third party.', -- lblWarning
    'User Information', -- TabPage1
    'Email Set-Up', -- TabPage3
    'Kid Information', -- TabPage4
    'Screen Format', -- TabPage5
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b User Set-Up Information}\par
\par Fill in the mother''s and father''s names and address, the languages, currency, mail settings and the screen colours.
}' -- MyHelp
);

CREATE TABLE frmVideo (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    TabPage4   TEXT,
    Label1     TEXT,
    cmdPlay    TEXT,
    cmdDelete  TEXT,
    cmdImport  TEXT,
    MyHelp     TEXT
);
INSERT INTO frmVideo (
    RecordID, MyLanguage, Form, TabPage1, TabPage2, TabPage3, TabPage4, Label1, cmdPlay,
    cmdDelete, cmdImport, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Video', -- Form
    'Birth', -- TabPage1
    'Baptism', -- TabPage2
    'Infant (0-1 year)', -- TabPage3
    'Childhood', -- TabPage4
    'Child Name:', -- Label1
    'Play', -- cmdPlay
    'Delete', -- cmdDelete
    'Import Video From Disk', -- cmdImport
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Video}\par
\par Keep the video clips of the birth, the baptism, the first year and the childhood years.
}' -- MyHelp
);

CREATE TABLE frmWeightLength (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Frame1     TEXT,
    Frame2     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label6     TEXT,
    Label7     TEXT,
    Label8     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    Label14    TEXT,
    Label15    TEXT,
    Label16    TEXT,
    Label17    TEXT,
    Label18    TEXT,
    Label19    TEXT,
    Label20    TEXT,
    Label21    TEXT,
    Label22    TEXT,
    Label23    TEXT,
    Label24    TEXT,
    Label25    TEXT,
    Label26    TEXT,
    Label27    TEXT,
    Label28    TEXT,
    Label29    TEXT,
    Label30    TEXT,
    Label31    TEXT,
    Label32    TEXT,
    Label33    TEXT,
    Label34    TEXT,
    Label35    TEXT,
    Label36    TEXT,
    Label37    TEXT,
    Label38    TEXT,
    Label39    TEXT,
    lblChild   TEXT,
    TabPage1   TEXT,
    TabPage2   TEXT,
    TabPage3   TEXT,
    TabPage4   TEXT,
    TabPage5   TEXT,
    TabPage6   TEXT,
    TabPage7   TEXT,
    TabPage8   TEXT,
    TabPage9   TEXT,
    TabPage10  TEXT,
    TabPage11  TEXT,
    TabPage12  TEXT,
    TabPage13  TEXT,
    MyHelp     TEXT
);
INSERT INTO frmWeightLength (
    RecordID, MyLanguage, Form, Frame1, Frame2, Label1, Label2, Label3, Label4, Label5, Label6,
    Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15, Label16, Label17,
    Label18, Label19, Label20, Label21, Label22, Label23, Label24, Label25, Label26, Label27,
    Label28, Label29, Label30, Label31, Label32, Label33, Label34, Label35, Label36, Label37,
    Label38, Label39, lblChild, TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6,
    TabPage7, TabPage8, TabPage9, TabPage10, TabPage11, TabPage12, TabPage13, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Weight / Height', -- Form
    'Weight Dimension:', -- Frame1
    'Height Dimension:', -- Frame2
    'Date:', -- Label1
    'Height:', -- Label2
    'Weight:', -- Label3
    'Weight:', -- Label4
    'Height:', -- Label5
    'Date:', -- Label6
    'Weight:', -- Label7
    'Height:', -- Label8
    'Date:', -- Label9
    'Weight:', -- Label10
    'Height:', -- Label11
    'Date:', -- Label12
    'Weight:', -- Label13
    'Height:', -- Label14
    'Date:', -- Label15
    'Weight:', -- Label16
    'Height:', -- Label17
    'Date:', -- Label18
    'Weight:', -- Label19
    'Height:', -- Label20
    'Date:', -- Label21
    'Weight:', -- Label22
    'Height:', -- Label23
    'Date:', -- Label24
    'Weight:', -- Label25
    'Height:', -- Label26
    'Date:', -- Label27
    'Weight:', -- Label28
    'Height:', -- Label29
    'Date:', -- Label30
    'Weight:', -- Label31
    'Height:', -- Label32
    'Date:', -- Label33
    'Weight:', -- Label34
    'Height:', -- Label35
    'Date:', -- Label36
    'Weight:', -- Label37
    'Height:', -- Label38
    'Date:', -- Label39
    'Child Name:', -- lblChild
    'At Birth', -- TabPage1
    '1 Month', -- TabPage2
    '2 Months', -- TabPage3
    '3 Months', -- TabPage4
    '4 Months', -- TabPage5
    '5 Months', -- TabPage6
    '6 Months', -- TabPage7
    '7 Months', -- TabPage8
    '8 Months', -- TabPage9
    '9 Months', -- TabPage10
    '10 Months', -- TabPage11
    '11 Months', -- TabPage12
    '12 Months', -- TabPage13
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Weight / Height}\par
\par Write the weight and height at birth and at each monthly check-up during the first year.
}' -- MyHelp
);

CREATE TABLE frmWhenIWasBorn (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    Frame1     TEXT,
    Frame2     TEXT,
    Frame3     TEXT,
    Frame4     TEXT,
    Frame5     TEXT,
    Label1     TEXT,
    Label2     TEXT,
    Label3     TEXT,
    Label4     TEXT,
    Label5     TEXT,
    Label9     TEXT,
    Label10    TEXT,
    Label11    TEXT,
    Label12    TEXT,
    Label13    TEXT,
    Label26    TEXT,
    lblName    TEXT,
    MyHelp     TEXT
);
INSERT INTO frmWhenIWasBorn (
    RecordID, MyLanguage, Form, Frame1, Frame2, Frame3, Frame4, Frame5, Label1, Label2, Label3,
    Label4, Label5, Label9, Label10, Label11, Label12, Label13, Label26, lblName, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'When I Was Born then...', -- Form
    'The Newspapers Wrote About:', -- Frame1
    'The Price Of:', -- Frame2
    'Currency Exchange:', -- Frame3
    'What Was The Fashion:', -- Frame4
    'Fashion Picture:', -- Frame5
    'A Bread:', -- Label1
    'A Newspaper:', -- Label2
    'Petrol:', -- Label3
    'The Hourly Wage Was:', -- Label4
    'US$', -- Label5
    'Exchange Rate YEN:', -- Label9
    'Exchange Rate D-Mark:', -- Label10
    'Exchange Rate US$:', -- Label11
    'Exchange Rate Euro:', -- Label12
    'against', -- Label13
    'A Pint Of Milk:', -- Label26
    'Child Name:', -- lblName
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b When I Was Born}\par
\par Keep what the newspapers wrote, the prices of bread, milk, newspapers and petrol, the hourly wage, exchange rates and the fashion of the day your child was born.
}' -- MyHelp
);

CREATE TABLE frmWriteToMe (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    cmdSend    TEXT,
    Label1     TEXT,
    MyHelp     TEXT
);
INSERT INTO frmWriteToMe (
    RecordID, MyLanguage, Form, cmdSend, Label1, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Mail to Programme Developer', -- Form
    '&Send This Mail', -- cmdSend
    'I would like to have the folowing errors corrected / new facilities added:', -- Label1
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Mail to Programme Developer}\par
\par Write your wishes or the errors you have found and send the mail to the maker of the program.
}' -- MyHelp
);

CREATE TABLE frmZodiac (
    RecordID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MyLanguage TEXT,
    Form       TEXT,
    MyHelp     TEXT
);
INSERT INTO frmZodiac (
    RecordID, MyLanguage, Form, MyHelp
) VALUES (
    1, -- RecordID
    'English', -- MyLanguage
    'Horoscope', -- Form
    '{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Microsoft Sans Serif;}}
\f0\fs20 {\b Horoscope}\par
\par Shows the star sign for a date.
}' -- MyHelp
);

-- First names listed by frmAllNameExplanation (and frmNames).
CREATE TABLE KidNames (
    RecordId  INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstName TEXT
);

-- What a name means, per language; RecordId = KidNames.RecordId.
CREATE TABLE NamesExplanation (
    NameID          INTEGER PRIMARY KEY AUTOINCREMENT,
    RecordId        INTEGER,
    FirstName       TEXT,
    NameLanguage    TEXT,
    NameExplanation TEXT
);

-- Seed rows

INSERT INTO KidNames (RecordId, FirstName) VALUES (1, 'Anna');
INSERT INTO KidNames (RecordId, FirstName) VALUES (2, 'Emma');
INSERT INTO KidNames (RecordId, FirstName) VALUES (3, 'Lucas');
INSERT INTO KidNames (RecordId, FirstName) VALUES (4, 'Noah');
INSERT INTO KidNames (RecordId, FirstName) VALUES (5, 'Oliver');
INSERT INTO KidNames (RecordId, FirstName) VALUES (6, 'Sophia');
INSERT INTO KidNames (RecordId, FirstName) VALUES (7, 'William');
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    1, -- RecordId
    'Anna', -- FirstName
    'English', -- NameLanguage
    'From the Hebrew Hannah, meaning grace or favour.' -- NameExplanation
);
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    2, -- RecordId
    'Emma', -- FirstName
    'English', -- NameLanguage
    'From the Germanic word ermen, meaning whole or universal.' -- NameExplanation
);
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    3, -- RecordId
    'Lucas', -- FirstName
    'English', -- NameLanguage
    'From the Latin Lucanus, a man from Lucania; often linked with lux, light.' -- NameExplanation
);
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    4, -- RecordId
    'Noah', -- FirstName
    'English', -- NameLanguage
    'From the Hebrew Noach, meaning rest or comfort.' -- NameExplanation
);
INSERT INTO NamesExplanation (RecordId, FirstName, NameLanguage, NameExplanation) VALUES (5, 'Oliver', 'English', 'From the olive tree, a sign of peace.');
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    6, -- RecordId
    'Sophia', -- FirstName
    'English', -- NameLanguage
    'From the Greek word sophia, meaning wisdom.' -- NameExplanation
);
INSERT INTO NamesExplanation (
    RecordId, FirstName, NameLanguage, NameExplanation
) VALUES (
    7, -- RecordId
    'William', -- FirstName
    'English', -- NameLanguage
    'From the Germanic wil (will, wish) and helm (helmet, protection).' -- NameExplanation
);
