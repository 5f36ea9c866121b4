' Holds program-wide state and helpers: Win32 and TWAIN declarations, message-box and color
' constants, the OleDb connections, rich-text formatting flags, and routines for formatting,
' hashing, spelling, the clipboard, alarms and mail. None of the database routines creates a
' connection, so ConKids and ConKidLang must be assigned before any of them runs. UpdateMyRec also
' needs ConKids open, while the data adapters in LoadForm, IsLanguagePresent and CheckAlarm open a
' closed connection for the fill and update themselves. UpdateMyRec and LoadForm work as a pair
' through the MyRecord table: one stores the name of the current form, and the other later reads
' it back and reopens that form inside frmMyChildren. CheckAlarm reads the Alarm table, shows each
' due alarm in frmNotice and writes the deletions back in one update.
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Win32
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Globalization
Imports System.Timers
Imports System.Reflection
Imports System.Resources
Imports System.Management

''' <summary>
''' Members of a Module are shared and reachable throughout the program without a qualifier, so
''' every Public field below is global state with one copy per run.
''' </summary>
Module MasterKid


    Public m_wdApp As Word.Application
    ''' <summary>
    ''' Returns a bit mask of the drives present, with bit 0 standing for drive A, bit 1 for B, and
    ''' so on.
    ''' </summary>
    Public Declare Function GetLogicalDrives Lib "kernel32" () As Integer
    ''' <summary>
    ''' The A alias selects the ANSI entry point, so the String arguments are marshalled as ANSI
    ''' text; nShowCmd takes values such as SW_SHOWNORMAL.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" _
        Alias "ShellExecuteA" (ByVal hWnd As Integer, _
        ByVal lpOperation As String, ByVal lpFile As String, _
        ByVal lpParameters As String, ByVal lpDirectory As String, _
            ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' The callee writes into sLCData, so the caller must pass a string already padded to
    ''' lBufferLength characters and trim the result at the first null character; lLocaleType takes
    ''' the LOCALE_ constants declared below.
    ''' </summary>
    Public Declare Function GetLocaleInfo Lib "kernel32" _
       Alias "GetLocaleInfoA" (ByVal lLocale As Integer, _
        ByVal lLocaleType As Integer, _
        ByVal sLCData As String, _
        ByVal lBufferLength As Integer) As Integer


    Public Declare Function GetVersion Lib "kernel32" () As Integer

    ''' <summary>
    ''' The caller must set dwOSVersionInfoSize to the size of the structure before the call,
    ''' because the function checks that field to decide what it may fill in.
    ''' </summary>
    Public Declare Function GetVersionEx Lib "kernel32" _
         Alias "GetVersionExA" (ByRef lpVersionInformation _
         As OSVersionInfo) As Integer

    ''' <summary>
    ''' Both name buffers are filled by the callee and must be pre-sized to the lengths passed with
    ''' them; the serial number, maximum component length and flags come back through the ByRef
    ''' integers.
    ''' </summary>
    Public Declare Function GetVolumeInformation Lib _
         "kernel32" Alias "GetVolumeInformationA" _
         (ByVal lpRootPathName As String, _
         ByVal pVolumeNameBuffer As String, ByVal nVolumeNameSize _
         As Integer, ByRef lpVolumeSerialNumber As Integer, _
         ByRef lpMaximumComponentLength As Integer,
         ByRef lpFileSystemFlags As Integer,
         ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    ''' <summary>
    ''' IsMicrosoftMailRunning calls this, and any error raised by the call is caught by that
    ''' function's handler.
    ''' </summary>
    Public Declare Function GetModuleHandle Lib "Kernel" (ByVal lpModuleName As String) As Short

    Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Short
    ''' <summary>
    ''' lpBuffer must be pre-sized; nSize goes in as the buffer length and comes back as the number
    ''' of characters written, including the terminating null.
    ''' </summary>
    Public Declare Function GetUserName Lib "advapi32.dll" _
                 Alias "GetUserNameA" (ByVal lpBuffer As String,
                                       ByRef nSize As Integer) As Integer

    ''' <summary>
    ''' Splits a 64-bit count into two 32-bit halves; the full value is dwHighDateTime * 2^32 plus
    ''' dwLowDateTime, with the low half read as unsigned.
    ''' </summary>
    Public Structure FILETIME
        Dim dwLowDateTime As Integer
        Dim dwHighDateTime As Integer
    End Structure


    ''' <summary>
    ''' Laid out to match what GetVersionEx fills in; dwPlatformId comes back as one of the
    ''' VER_PLATFORM_ constants below.
    ''' </summary>
    Public Structure OSVersionInfo
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer

    End Structure

    ''' <summary>
    ''' Hash branches on these members; because none has an explicit value, htSHA1AA1 is 0 and each
    ''' later member is one higher.
    ''' </summary>
    Enum THastType
        htSHA1AA1  '   Homegrown AA1
        htSHA1AA2  '   Homegrown AA2
        htMD5AA1   '   AA1 based on AA1-AA2-Test-Struct
        htMD5AA2   '   AA2 based on AA1-AA2-Test-Struct
        htMD5AB1   '  AA1 based on 123-Abc-Test-Struct
        htMD5AB2   '   AA2 based on 123-Abc-Test-Struct
    End Enum
    Enum tmsPlatform
        WindowsNT = 1    '   VER_PLATFORM_WIN32_NT
        Windows = 2
        ' -- VER_PLATFORM_WIN32_WINDOWS
        ' -- MSOS platform type
    End Enum
    ''' <summary>
    ''' Passed ByRef to GetMenuItemInfo and SetMenuItemInfo; cbSize must hold the structure size,
    ''' and fMask selects which of the fields below the call reads or writes.
    ''' </summary>
    Public Structure MENUITEMINFO
        Dim cbSize As Integer
        Dim fMask As Integer
        Dim fType As Integer ' used if MIIM_TYPE (4.0) or MIIM_FTYPE (>4.0)
        Dim fState As Integer ' used if MIIM_STATE
        Dim wid As Integer ' used if MIIM_ID
        Dim hSubMenu As Integer ' used if MIIM_SUBMENU
        Dim hbmpChecked As Integer
        ' used if MIIM_CHECKMARKS
        Dim hbmpUnchecked As Integer
        ' used if MIIM_CHECKMARKS
        Dim dwItemData As Integer ' used if MIIM_TYPE
        Dim dwTypeData As String
        ' used if MIIM_TYPE (4.0) or MIIM_STRING (>4.0)
        Dim cch As Integer ' used if MIIM_TYPE (4.0) or
        'MIIM_STRING (>4.0)
    End Structure
    ' -- Windows Version
    Public Const VER_PLATFORM_WIN32s As Short = 0
    Public Const VER_PLATFORM_WIN32_NT As Short = 2
    'Microsoft Windows NT only. Windows NT 4.0 SP5 and later
    ' also contains more detailed version information in the szCSDVersion member of the
    '            OSVERSIONINFO structure.
    Public Const VER_PLATFORM_WIN32_WINDOWS As Short = 1
    'Microsoft Windows 95 or Microsoft Windows 98.
    ' -- Regional Identifications
    'Evoking GetLocaleInfo
    Public Const LOCALE_SLONGDATE As Integer = 32
    'long date format string, for example, ''month-day-year''
    Public Const LOCALE_SSHORTDATE As Integer = 31
    ' short date format string, for example, ''mm/dd/yy''
    Public Const LOCALE_STIMEFORMAT As Integer = 4099
    ' time format string, for example, ''hh:mm:ss''
    Public Const LOCALE_USER_DEFAULT As Integer = 1024
    'User default language
    Public Const MAX_FILENAME_LEN As Short = 256

    ''' <summary>
    ''' WM_PASTE asks an edit control to insert the clipboard text; SC_CLOSE is the system-menu
    ''' command identifier for Close.
    ''' </summary>
    Public Const WM_PASTE As Integer = &H302
    Public Const SC_CLOSE As Integer = &HF060
    Public Const xSC_CLOSE As Integer = -10

    'variables used in charting
    Public QuitCommand As Boolean
    ' Quit program check, User is returning to menu
    Public m_ChildNo As Integer
    'current kid being charted
    Public m_ChildName As String
    'One liner used to ttitle a chart
    Public sRegNo As String
    'temporaly holder for Child.RegistrationNumber
    Public Const SW_SHOWNORMAL As Short = 1
    Public sHeader As String
    ' field that determines what kind of homework returned by query
    Public m_ProgramInvalid As Boolean
    ''' <summary>
    ''' The iSel flags hold the formatting state of the current selection: RichTextSelChange sets
    ''' them, and btnJustifyClick toggles the alignment ones.
    ''' </summary>
    Public iSelBold As Boolean
    ' The following are used to Justify Text according to user's selection
    Public iSelUlin As Boolean
    ' The following are used to underline Text according to user's selection
    Public iSelItal As Boolean
    ' The following are used to Italicise Text according to user's selection
    Public iSelLeft As Boolean
    ' The following are used to align Text according to user's selection
    Public iSelMid As Boolean
    Public iSelRight As Boolean
    Public LineCounter As Short
    Public MaxLines As Short
    Public PageCounter As Short
    Public LeftMargin As Short
    Public TopMargin As Short
    Public BottomMargin As Short
    Public Const LB_GETITEMHEIGHT As Integer = 417
    ''' <summary>
    ''' formatColor packs lRed, lGreen and lBlue with RGB; each is meant to lie in 0 to 255.
    ''' </summary>
    Public lRed As Integer
    ' RGB Value for Red
    Public lGreen As Integer
    ' RGB Value for Green
    Public lBlue As Integer
    ''' <summary>
    ''' Style flags are combined with Or; for example, MB_YESNO Or MB_ICONQUESTION is &amp;H24, and
    ''' the reply is compared against the ID constants, where IDYES is 6 and IdNo is 7.
    ''' </summary>
    Public Const MB_OK As Short = &H0
    'Message Boxes
    Public Const MB_OKCANCEL As Short = &H1S
    Public Const MB_ABORTRETRYIGNORE As Short = &H2S
    Public Const MB_YESNOCANCEL As Short = &H3S
    Public Const MB_YESNO As Short = &H4S
    Public Const MB_ICONSTOP As Short = &H10S
    Public Const MB_ICONQUESTION As Short = &H20S
    Public Const MB_ICONEXCLAMATION As Short = &H30S
    Public Const MB_ICONINFORMATION As Short = &H40S
    Public Const MB_DEFBUTTON2 As Short = &H100S
    Public Const IDOK As Short = 1
    Public Const IDCANCEL As Short = 2
    Public Const IDABORT As Short = 3
    Public Const IDRETRY As Short = 4
    Public Const IDIGNORE As Short = 5
    Public Const IDYES As Short = 6
    Public Const IdNo As Short = 7
    Public Const rtfLeft As Short = 0
    Public Const rtfRight As Short = 1
    Public Const rtfCenter As Short = 2
    ' Colors
    Public Const BLACK As Integer = 0
    ''' <summary>
    ''' The colors are in OLE order 0x00BBGGRR, which is why Red is the low byte &amp;HFF and Blue
    ''' the high byte &amp;HFF0000; Red doubles as the number 255 in SelectColors and Dither.
    ''' </summary>
    Public Const Red As Integer = &HFF
    Public Const Green As Integer = &HFF00
    Public Const YELLOW As Integer = &HFFFF
    Public Const Blue As Integer = &HFF0000
    Public Const MAGENTA As Integer = &HFF00FF
    Public Const CYAN As Integer = &HFFFF00
    Public Const WHITE As Integer = &HFFFFFF
    Public Const GRAY As Integer = &HC0C0C0
    Public m_NewRecord As Boolean
    Public oPrinter As Object
    Public PrintUseWord As Boolean
    Public m_lngUserID As Long
    Public m_strUser As String
    Public m_strMailAddress As String
    ''' <summary>
    ''' PriceText uses this as the Format pattern for every amount it turns into text.
    ''' </summary>
    Public m_strNumberFormat As String
    Public m_strLetter As String
    Public m_FirstTimeUsed As Boolean
    Public m_TrialEnd As Boolean
    Public m_Path As String
    ''' <summary>
    ''' IsLanguagePresent appends this, in double quotes, to the SQL it builds.
    ''' </summary>
    Public m_FileExt As String
    Public m_DoNotUseMail As Boolean

    ''' <summary>
    ''' ConKids serves the MyRecord and Alarm tables and ConKidLang the language query; they have to
    ''' be assigned before those routines run.
    ''' </summary>
    Public ConKids As OleDb.OleDbConnection
    Public ConKidPic As OleDb.OleDbConnection
    Public ConKidLang As OleDb.OleDbConnection
    Public m_OutlookInstalled As Boolean


    Dim cPrint As New cPrintClass
    Private WithEvents mPD As New PrintDocument

    Public m_boolProgramInvalid As Boolean
    Public bProgramNotAccesible As Boolean
    Public boolNewRecord As Boolean
    ''' <summary>
    ''' WriteErrorFile uses this flag to tell its first call in a run, which creates or empties
    ''' sErrorFile, from later calls, which append to it.
    ''' </summary>
    Public bErrorLog As Boolean
    Public Password As Boolean
    Public sErrorFile As String
    Public sFileName As String

    Public retText As String
    'return text
    Public iTab As Short

    ''' <summary>
    ''' The BitBlt raster operation that copies the source pixels straight onto the destination.
    ''' </summary>
    Private Const SRCCOPY = &HCC0020
    Public Const SPI_GETWORKAREA As Short = 48
    Public Const MaxLFNPath As Short = 260
    Public Const LB_INITSTORAGE As Integer = 424
    Public Const INVALID_HANDLE_VALUE As Short = -1
    Public Const LB_ADDSTRING As Integer = &H180
    Public Const WM_SETREDRAW As Integer = 11
    Public Const WM_VSCROLL As Integer = &H115
    Public Const SB_BOTTOM As Short = 7
    Public Const MENU_STATE As Integer = 1
    Public Const MENU_ID As Integer = 2
    Public Const MFS_GRAYED As Integer = 3
    Public Const MFS_CHECKED As Integer = 8
    Public Const WM_NCACTIVATE As Integer = &H86

    ''' <summary>
    ''' REG_SZ and REG_EXPAND_SZ are registry value types, and ERROR_SUCCESS is the zero that
    ''' registry calls return when they succeed.
    ''' </summary>
    Private Const REG_SZ As Short = 1
    Private Const REG_EXPAND_SZ As Short = 2
    Private Const ERROR_SUCCESS As Short = 0
    ''' <summary>
    ''' The literal &amp;H80000000 is the Integer -2147483648, which has the same 32-bit pattern the
    ''' registry functions expect for this predefined key handle.
    ''' </summary>
    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000

    Public Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    ''' <summary>
    ''' The Boolean B chooses whether un is read as a position (True) or as a command identifier
    ''' (False).
    ''' </summary>
    Public Declare Function GetMenuItemInfo Lib "user32" Alias "GetMenuItemInfoA" (ByVal hMenu As Integer, ByVal un As Integer, ByVal B As Boolean, ByRef lpmii As MENUITEMINFO) As Integer
    Public Declare Function SetMenuItemInfo Lib "user32" Alias "SetMenuItemInfoA" (ByVal hMenu As Integer, ByVal uItem As Integer, ByVal fByPosition As Integer, ByRef lpmii As MENUITEMINFO) As Integer

    Public Declare Function MoveWindow Lib "user32" (ByVal hWnd As Integer, _
    ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, _
    ByVal nHeight As Integer, ByVal bRepaint As Integer) As Integer
    Public Declare Function ShellExceCute Lib "shell32.dll" _
    Alias "ShellExecuteA" (ByVal hWnd As Integer, _
    ByVal lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String, ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As Integer
    Public Declare Function FlashWindow Lib "user32" _
    (ByVal hWnd As Integer, ByVal bInvert As Integer) As Integer


    Public Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, _
    ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, _
    ByVal nHeight As Integer, ByVal hSrcDC As Integer, _
    ByVal xSrc As Integer, ByVal ySrc As Integer, _
    ByVal dwRop As Integer) As Integer

    Public Declare Function SetWindowPos Lib "user32" _
       (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, _
       ByVal X As Integer, ByVal Y As Integer, ByVal cX As Integer, _
       ByVal cY As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function FindClose Lib "kernel32" _
                        (ByVal hFindFile As Integer) As Integer

    Public Declare Function TWAIN_AcquireToClipboard _
       Lib "EZTW32.DLL" (ByVal hwndApp As Integer, _
                         ByVal wPixTypes As Integer) As Integer

    Public Declare Function TWAIN_SelectImageSource Lib "EZTW32.DLL" _
        (ByVal hwndApp As Integer) As Integer

    ''' <summary>
    ''' On success the opened key comes back in phkResult, and it must be released with RegCloseKey.
    ''' </summary>
    Private Declare Function RegOpenKey Lib "advapi32" Alias "RegOpenKeyA" _
        (ByVal hKey As Integer, ByVal lpSubKey As String, _
         ByRef phkResult As Integer) As Integer
    Private Declare Function RegCloseKey Lib "advapi32" _
        (ByVal hKey As Integer) As Integer

    Public m_MoveIt As Boolean
    Public m_OldX As Integer
    Public m_OldY As Integer
    Public X As Integer
    Public Y As Integer
    Public m_moveconstant As Single
    Public m_LastMoveEffect As Single
    ''' <summary>
    ''' Stores strForm in the LastForm column of the MyRecord row whose LineCounter is 1, so that
    ''' LoadForm can reopen that form later.
    ''' </summary>
    Public Sub UpdateMyRec(ByVal strForm As String)

        Dim myCommand As OleDb.OleDbCommand

        Try

            ' The SELECT text given to the constructor is replaced by the UPDATE set just below,
            ' before anything runs.
            myCommand = New OleDb.OleDbCommand("Select * from MyRecord")
            With myCommand
                .Connection = ConKids
                .CommandText = "UPDATE MyRecord SET [LastForm] = ? " & _
                                " WHERE [LineCounter] = ?"

                ' OleDb binds parameters by position, not by name, so these AddWithValue calls
                ' must stay in the same order as the ? marks in the command text.
                .Parameters.AddWithValue("@LastForm", strForm)
                .Parameters.AddWithValue("@LineCounter", 1)
                ' ExecuteNonQuery needs ConKids already open. If no row has LineCounter 1, nothing
                ' changes and no error is raised.
                .ExecuteNonQuery()

            End With
        Catch ex As Exception
            Dim strError As String
            ' Errors go only to the debug output, so the caller cannot tell whether the update
            ' happened.
            strError = ex.Message & vbCrLf & ex.StackTrace & _
                                        " - " & "mMyChildren: UpdateMyRec"
            Debug.Print(Err.Number & vbCrLf & strError)

        End Try


    End Sub

    ''' <summary>
    ''' Reads MyRecord and reopens, as an MDI child of frmMyChildren, the form named in LastForm of
    ''' the first row returned, without checking LineCounter.
    ''' </summary>
    Public Sub LoadForm()

        'open last accessed Form If It was not closed
        Dim strRecords As String
        Dim dataAdapter As OleDb.OleDbDataAdapter
        Dim MyDataSet As DataSet
        strRecords = "SELECT * from MyRecord"
        dataAdapter = New OleDb.OleDbDataAdapter(strRecords, ConKids)
        MyDataSet = New DataSet
        Dim newMDIChild As Form
        ' There is no error handling here. If MyRecord has no rows, Rows(0) below raises an error
        ' that goes to the caller.
        dataAdapter.Fill(MyDataSet, "MyRecord")

        ' A database Null in LastForm turns into an empty string through ToString, so it opens
        ' nothing, just like an empty name.
        If Not MyDataSet.Tables("MyRecord").Rows(0).Item("LastForm").ToString = "" Then
            Select Case MyDataSet.Tables("MyRecord").Rows(0).Item("LastForm").ToString
                Case "frmAntenatal"
                    ' Each case builds a new instance, so a form that is already open gets a
                    ' second copy.
                    newMDIChild = New frmAntenatal
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmBaptism"
                    newMDIChild = New frmBaptism
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmBirth"
                    newMDIChild = New frmBirth
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmBirthDates"
                    newMDIChild = New frmBirthDates
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmBooks"
                    newMDIChild = New frmBooks
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFathersNotesBaptism"
                    newMDIChild = New frmFathersNotesBaptism
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFathersNotesBirth"
                    newMDIChild = New frmFathersNotesBirth
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFathersNotesChild"
                    newMDIChild = New frmFathersNotesChild
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFathersNotesInfancy"
                    newMDIChild = New frmFathersNotesInfancy
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFathersNotesPregnancy"
                    newMDIChild = New frmFathersNotesPregnancy
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFertilityCalc"
                    newMDIChild = New frmFertilityCalc
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFirstPram"
                    newMDIChild = New frmFirstPram
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFirstTimes"
                    newMDIChild = New frmFirstTimes
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmFoodHabits"
                    newMDIChild = New frmFoodHabits
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmHealth"
                    newMDIChild = New frmHealth
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmHoroscope"
                    newMDIChild = New frmHoroscope
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmHospital"
                    newMDIChild = New frmHospital
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmIamPregnant"
                    newMDIChild = New frmIamPregnant
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmNames"
                    newMDIChild = New frmNames
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmPictures"
                    newMDIChild = New frmPictures
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmPregnancyControl"
                    newMDIChild = New frmPregnancyControl
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmPregnancyNotes"
                    newMDIChild = New frmPregnancyNotes
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmRemember"
                    newMDIChild = New frmRemember
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmTeeth"
                    newMDIChild = New frmTeeth
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmTerm"
                    newMDIChild = New frmTerm
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmToys"
                    newMDIChild = New frmToys
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmVideo"
                    newMDIChild = New frmVideo
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmWeightLength"
                    newMDIChild = New frmWeightLength
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                Case "frmWhenIWasBorn"
                    newMDIChild = New frmWhenIWasBorn
                    newMDIChild.MdiParent = frmMyChildren
                    newMDIChild.Show()
                ' A name that matches no case leaves the workspace without an opened form and
                ' raises no error.
                Case Else
                    'don't load anything
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Color.FromName gives any unknown name a color whose alpha is 0, while named opaque colors
    ''' have alpha 255. Because Red is 255, the test below replaces every color that is not fully
    ''' opaque with White: "Blue" stays blue, while "Bleu" or "Transparent" becomes White.
    ''' </summary>
    Public Function SelectColors(ByVal strColor As String) As System.Drawing.Color
        'find the color
        Dim myColor As System.Drawing.Color
        myColor = System.Drawing.Color.FromName(strColor)
        If myColor.A < Red Then myColor = System.Drawing.Color.White
        'if all else
        Return myColor
    End Function

    ''' <summary>
    ''' Returns True when any row of the query has a Language value equal to strLanguage, and False
    ''' otherwise, including when the query fails.
    ''' </summary>
    Public Function IsLanguagePresent(ByVal strRecord As String, _
                                      ByVal strLanguage As String) As Boolean

        Dim i As Integer
        Try


            'check for language
            Dim strSQL As String
            Dim dataAdapter As OleDb.OleDbDataAdapter
            Dim MyDataSet As DataSet

            strSQL = "SELECT * FROM " & strRecord
            ' The file extension is added in double quotes directly after strRecord, with no
            ' space. With strRecord "T" and m_FileExt "x", the text becomes SELECT * FROM T"x", so
            ' strRecord must supply whatever should come before the quoted part.
            strSQL = strSQL & """" & m_FileExt & """"

            dataAdapter = New OleDb.OleDbDataAdapter(strSQL, ConKidLang)
            MyDataSet = New DataSet

            dataAdapter.Fill(MyDataSet, "Language")

            If MyDataSet.Tables("Language").Rows.Count > 0 Then

                For i = 0 To MyDataSet.Tables("Language").Rows.Count - 1
                    ' The comparison is a plain string equality, so the project's Option Compare
                    ' setting decides whether case matters.
                    If MyDataSet.Tables("Language").Rows(i).Item("Language").ToString = strLanguage Then
                        IsLanguagePresent = True
                        ' The data objects are released before the early exit, as well as on the
                        ' normal path below.
                        MyDataSet.Dispose() : MyDataSet = Nothing
                        dataAdapter.Dispose() : dataAdapter = Nothing
                        Exit Function
                    End If
                Next
            End If

            MyDataSet.Dispose() : MyDataSet = Nothing
            dataAdapter.Dispose() : dataAdapter = Nothing
            IsLanguagePresent = False

        Catch
            IsLanguagePresent = False

        End Try

    End Function

    ''' <summary>
    ''' Returns the first non-empty text of wmiProperty among the WMI instances of wmiClass, or an
    ''' empty string if none has a value.
    ''' </summary>
    Public Function identifier(ByVal wmiClass As String, ByVal wmiProperty As String) As String
        Dim result As String = ""
        Dim mc As New ManagementClass(wmiClass)
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim mo As ManagementObject
        ' Enumerating the collection runs the WMI query outside the Try, so an unknown class name
        ' raises an error that goes to the caller.
        For Each mo In moc
            If result = "" Then
                Try
                    ' A property that is Nothing on this instance makes ToString throw; the empty
                    ' Catch then moves on to the next instance.
                    result = mo(wmiProperty).ToString()
                    Exit For
                Catch
                End Try
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Maps the running OS version to a display name by major and minor number. For example, 5.1
    ''' gives the XP text, any 6.x gives the Vista text, and a version not matched, such as 10.0,
    ''' gives "Unknown System".
    ''' </summary>
    Public Function FindWindows() As String

        Dim Major As Integer = System.Environment.OSVersion.Version.Major
        Dim Minor As Integer = System.Environment.OSVersion.Version.Minor
        If Major = 4 And Minor = 0 Then
            Return "Microsoft Windows NT"
        ElseIf Major = 5 And Minor = 0 Then
            Return "Microsoft Windows 2000"
        ElseIf Major = 5 And Minor = 1 Then
            Return "Microsoft Windows XP"
        ElseIf Major = 5 And Minor = 2 Then
            Return "Microsoft Server 2003"
        ElseIf Major = 6 Then
            Return "Microsoft Windows Vista"
        ElseIf Major = 7 Then
            Return "Microsoft Windows 7"
        End If

        Return "Unknown System"

    End Function


    ''' <summary>
    ''' Draws picSrc scaled onto a new bitmap of picDest's size and shows that in picDest. For a 200
    ''' x 100 box, the source is drawn at 201 x 101, so the stretched image reaches the right and
    ''' bottom edges.
    ''' </summary>
    Public Sub StretchSourcePictureFromPicture(picSrc As Bitmap, picDest As PictureBox)

        ' With Resume Next, a failing step is skipped. For a zero-sized picDest, the bitmap is
        ' never built and the last line sets picDest.Image to Nothing.
        On Error Resume Next

        Dim bmp As Bitmap = picSrc
        Dim bmp_new As New Bitmap(picDest.Width, picDest.Height)

        Dim g As Graphics = Graphics.FromImage(bmp_new)
        g.DrawImage(bmp, 0, 0, bmp_new.Width + 1, bmp_new.Height + 1)

        picDest.Image = bmp_new

    End Sub

    Private Sub ScaleMyPictures(ByRef Pic As System.Drawing.Image, ByRef frm As Form)

        Dim iX As Integer = 0
        Dim Y As Integer = 0

    End Sub
    ''' <summary>
    ''' Reads the VolumeSerialNumber property of the logical disk with DeviceID C: through WMI.
    ''' Nothing is caught, so a failed lookup goes to the caller.
    ''' </summary>
    Public Function GetHDSerial(Optional ByVal strDrive As String = "C:\") As String

        Dim disk As New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        Dim diskPropertyData As PropertyData = disk.Properties("VolumeSerialNumber")
        Return (diskPropertyData.ToString.ToString)

    End Function

    ''' <summary>
    ''' Follows the current culture; en-US gives "h:mm tt".
    ''' </summary>
    Public Function GetShortTimeFormat() As String

        GetShortTimeFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern

    End Function

    ''' <summary>
    ''' Follows the current culture; en-US gives "M/d/yyyy".
    ''' </summary>
    Public Function GetShortDateFormat() As String

        GetShortDateFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

    End Function

    ''' <summary>
    ''' Short date of a date column for the printed, Word and HTML pages, or of a date box for a
    ''' save; an empty or unreadable date gives an empty text.
    ''' </summary>
    Public Function DateText(ByVal objValue As Object) As String
        ' IsDate accepts Date values and strings that parse under the current culture; Nothing and
        ' database Null fail the test and give an empty string.
        If IsDate(objValue) Then Return CDate(objValue).ToShortDateString
        Return ""
    End Function

    ''' <summary>Short time of a time column; an empty or unreadable time gives an empty text.</summary>
    Public Function TimeText(ByVal objValue As Object) As String
        If IsDate(objValue) Then Return CDate(objValue).ToShortTimeString
        Return ""
    End Function

    ''' <summary>An amount in m_strNumberFormat, as the pages show prices, or the value as it is.</summary>
    Public Function PriceText(ByVal objValue As Object) As String
        ' For example, with m_strNumberFormat "0.00", the value 3.5 becomes "3.50".
        If IsNumeric(objValue) Then Return Format(objValue, m_strNumberFormat)
        ' A database Null gives an empty string here, but Nothing is not numeric and makes
        ' ToString raise an error.
        Return objValue.ToString
    End Function

    Public Function GetCommaSign() As String

        ' Follows the current culture: "," under de-DE and "." under en-US.
        GetCommaSign = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator

    End Function

    Public Function GetSeperationSign() As String

        ' Follows the current culture: "." under de-DE and "," under en-US.
        GetSeperationSign = CultureInfo.CurrentCulture.NumberFormat.CurrencyGroupSeparator

    End Function
    Public Sub MeMouseDown(ByRef oButton As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    ''' <summary>
    ''' Hashes strHashThis with the routine chosen in the Select below.
    ''' </summary>
    Public Function Hash(ByRef strHashThis As String) As String


        ' The Select tests the constant htSHA1AA1 itself, not a variable, so as written every call
        ' goes to modSHA1.SHA1AA1Hash; changing that constant is what picks another branch.
        Select Case THastType.htSHA1AA1
            Case THastType.htSHA1AA1
                Return modSHA1.SHA1AA1Hash(strHashThis)
            Case THastType.htSHA1AA2
                Return modSHA1.SHA1AA2Hash(strHashThis)
            Case THastType.htMD5AA1
                Return modMD5.MD5AA1Hash(strHashThis)
            Case THastType.htMD5AA2
                Return modMD5.MD5AA2Hash(strHashThis)
            Case THastType.htMD5AB1
                Return modMD5.MD5AB1Hash(strHashThis)
            Case THastType.htMD5AB2
                Return modMD5.MD5AB2Hash(strHashThis)
            Case Else
                Return modSHA1.SHA1AA1Hash(strHashThis)
        End Select

    End Function

    Public Sub MeMove(ByRef frm As System.Windows.Forms.Form, _
                      ByRef X As Single, ByRef Y As Single)

        If m_MoveIt = True Then
        End If

    End Sub
    Public Sub TileForm(ByRef frm As System.Windows.Forms.Form, ByRef pb As PictureBox)

        Dim iX As Integer = 0
        Dim iY As Integer = 0
        Dim jX As Integer = 0

        frm.Refresh()

    End Sub
    ''' <summary>
    ''' Hands the box text to Word through late binding, lets the user run Word's spelling check,
    ''' then copies the corrected text back into cBox.
    ''' </summary>
    Public Sub CheckSpelling(ByRef cBox As System.Windows.Forms.RichTextBox)
        'remove cariage returns
        Dim WordApplication As Object
        Dim Sentence As String
        Dim reform As String
        Dim i As Short
        ' Any failure, such as Word not being available, jumps to ErrHandler, which just ends the
        ' Sub and leaves cBox unchanged.
        On Error GoTo ErrHandler
        'Create a new instance of Word
        WordApplication = CreateObject("Word.Basic")
        'Create a new document in the Word app
        WordApplication.FileNew()
        'Insert our text into the document
        WordApplication.Insert(cBox.Text)
        'Start Word's spell checking tool
        WordApplication.ToolsSpelling()
        'Select the entire document
        WordApplication.EditSelectAll()
        'Store document text in Sentence variable
        Sentence = WordApplication.Selection
        'Close the document
        WordApplication.FileExit(2)
        ' Now insert deleted returns
        If Microsoft.VisualBasic.Right(Sentence, 1) = Chr(13) Then
            ' A trailing paragraph mark is dropped first, so the rebuild below does not add an
            ' extra empty line at the end.
            Sentence = Microsoft.VisualBasic.Left(Sentence, Len(Sentence) - 1)
        End If
        reform = ""
        ' The result of InStr is stored in a Short. Text longer than 32767 characters overflows
        ' it, and the error handler then ends the Sub.
        i = Microsoft.VisualBasic.InStr(Sentence, Chr(13))
        Do While i > 0
            ' Each CR is rebuilt as CR LF. For example, "ab" CR "cd" CR becomes "ab" CR LF "cd"
            ' after the trailing CR is removed above.
            reform = reform & Microsoft.VisualBasic.Left(Sentence, i - 1) & Chr(13) & Chr(10)
            ' Keeps the part of the text after the CR just handled, so the next InStr finds the
            ' following paragraph mark.
            Sentence = Microsoft.VisualBasic.Right(Sentence, Len(Sentence) - i)
            i = Microsoft.VisualBasic.InStr(Sentence, Chr(13))
        Loop
        reform = reform & Sentence
        cBox.Text = reform
        Microsoft.VisualBasic.MsgBox("Spell Check Complete")
ErrHandler:
    End Sub
    '-----------------------------------------------------------------
    Public Sub CenterMe(ByRef frm As System.Windows.Forms.Form)

    End Sub

    ''' <summary>
    ''' Red is 255, so the loop runs 256 times, counting intIndex from 1 to 256.
    ''' </summary>
    Public Sub Dither(ByRef vForm As System.Windows.Forms.Form)

        Dim intIndex As Short
        intIndex = 0
        Do
            intIndex = intIndex + 1
        Loop While intIndex <= Red

    End Sub

    ''' <summary>
    ''' Index 0 copies the selection, 1 pastes text, and 2 cuts the selection.
    ''' </summary>
    Public Sub btnClipboardClick(ByRef Index As Short, ByRef cBox As System.Windows.Forms.RichTextBox)

        Select Case Index
            Case 0
                My.Computer.Clipboard.Clear()
                ' SetText raises an error on an empty string, so copying or cutting with nothing
                ' selected clears the clipboard and then raises an error to the caller.
                My.Computer.Clipboard.SetText(cBox.SelectedText)
            Case 1
                If My.Computer.Clipboard.ContainsText() Then
                    ' Pasting replaces the current selection, or inserts at the caret if nothing
                    ' is selected.
                    cBox.SelectedText = My.Computer.Clipboard.GetText()
                Else
                    If My.Computer.Clipboard.ContainsImage Then
                    End If
                End If
            Case 2
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(cBox.SelectedText)
                cBox.SelectedText = ""

        End Select

    End Sub

    ''' <summary>
    ''' Each Index toggles its own flag. A second press of Center or Right puts the selection back
    ''' to Left, and both presses of Left set Left, changing only iSelLeft.
    ''' </summary>
    Public Sub btnJustifyClick(ByRef Index As Short, ByRef cBox As System.Windows.Forms.RichTextBox)

        Select Case Index
            Case 0
                If Not iSelLeft Then
                    cBox.SelectionAlignment = HorizontalAlignment.Left
                    iSelLeft = True
                Else
                    If iSelLeft Then
                        cBox.SelectionAlignment = HorizontalAlignment.Left
                        iSelLeft = False
                    End If
                End If
            Case 1
                ' The three flags are independent, so after pressing Center and then Right, both
                ' iSelMid and iSelRight are True.
                If Not iSelMid Then
                    cBox.SelectionAlignment = HorizontalAlignment.Center
                    iSelMid = True
                Else
                    'If the Center button is currently pushed in
                    If iSelMid Then
                        cBox.SelectionAlignment = HorizontalAlignment.Left
                        iSelMid = False
                    End If
                End If
            Case 2
                ' TO right justify text
                If Not iSelRight Then
                    cBox.SelectionAlignment = HorizontalAlignment.Right
                    iSelRight = True
                Else
                    'If the Right button is currently pushed in
                    If iSelRight Then
                        cBox.SelectionAlignment = HorizontalAlignment.Left
                        iSelRight = False
                    End If
                End If
        End Select

    End Sub

    Public Sub btnLetterClick(ByRef Index As Short, ByRef cBox As System.Windows.Forms.RichTextBox)


        Select Case Index
            Case 0 'To make text bold
            Case 1 'To make Text Underlined
            Case 2 ' to make text italic
        End Select

    End Sub
    Public Sub FontPopUp(ByRef FontName As String, ByRef cBox As System.Windows.Forms.RichTextBox)
        ' TO change the font of an entire text with the desired font selected by user

    End Sub

    Public Sub FontSizePopUp(ByRef iNum As Short, ByRef cBox As System.Windows.Forms.RichTextBox)

        ' To let user change the Font size

    End Sub

    Public Sub formatColor(ByRef cBox As System.Windows.Forms.RichTextBox)

        ' RGB puts red in the low byte, which FromOle reads back as an OLE color. For example,
        ' lRed 255, lGreen 0 and lBlue 0 gives &HFF, which is pure red.
        cBox.SelectionColor = System.Drawing.ColorTranslator.FromOle(RGB(lRed, lGreen, lBlue))

    End Sub

    Public Sub HideKids()

        Dim SwitchboardForm As frmMyChildren

        On Error Resume Next
        SwitchboardForm = frmMyChildren
        SwitchboardForm = Nothing

    End Sub

    ''' <summary>
    ''' Returns the module handle as a boxed Short, where non-zero means a module named MSMail is
    ''' loaded. If the call raises an error, it shows a message and returns Nothing.
    ''' </summary>
    Public Function IsMicrosoftMailRunning() As Object

        On Error GoTo MailNotInstalled
        IsMicrosoftMailRunning = GetModuleHandle("MSMail")
        Exit Function

MailNotInstalled:
        If Err.Number <> 0 Then
            MsgBox("Please start MS Outlook")
        End If

    End Function



    Public Sub ShowKids()

        Dim SwitchboardForm As frmMyChildren

        On Error Resume Next
        SwitchboardForm = frmMyChildren
        SwitchboardForm = Nothing

    End Sub

    ''' <summary>
    ''' Selects the line holding the caret. It scans back from the caret for the previous CR LF and
    ''' starts just after it, then ends at the next CR LF after the caret, or at the end of the text
    ''' if there is none.
    ''' </summary>
    Public Sub StrikeLine(ByRef rch As System.Windows.Forms.RichTextBox)

        ' depending on the position of the cursor create a line of strike.
        Dim iNLEnd As Short
        Dim i As Short

        Dim pReturn As Short
        'length of the carriage return

        Dim CurText As String

        CurText = rch.Text

        pReturn = Microsoft.VisualBasic.Len(vbCrLf)
        For i = rch.SelectionStart To 1 Step -1
            If Microsoft.VisualBasic.Mid(CurText, i, pReturn) = vbCrLf Then
                Exit For
            End If
        Next i

        ' When the backward loop finds no CR LF, For leaves i at 0, one step past its limit; this
        ' test catches that case and starts at the first character instead.
        If i < 1 Then
            i = 1
        Else
            i = i + pReturn
        End If

        iNLEnd = Microsoft.VisualBasic.InStr(rch.SelectionStart, CurText, vbCrLf)
        If iNLEnd = 0 Then
            iNLEnd = Microsoft.VisualBasic.Len(CurText)
        End If

        rch.SelectionStart = i
        rch.SelectionLength = iNLEnd - i

    End Sub

    ''' <summary>
    ''' Returns 1 when Date1 is later, 2 when it is earlier, and 0 when the two are equal. For
    ''' example, 1 March against 2 March gives 2.
    ''' </summary>
    Public Function compareDates(ByRef Date1 As DateTime,
                                 ByRef Date2 As DateTime) As Short

        Dim dt1 As DateTime = Date1
        Dim dt2 As DateTime = Date2
        Dim res As Integer = 0

        res = DateTime.Compare(dt1, dt2)

        If res > 0 Then              ' dt1 > dt2
            Return 1
        ElseIf res < 0 Then       ' dt1 < dt2
            Return 2
        Else
            Return 0                ' dt1 = dt2
        End If

    End Function
    ''' <summary>
    ''' Shows a notice for every alarm that is due. That means any alarm dated before today, and any
    ''' dated today whose set time has been reached. Each alarm shown is deleted from the Alarm
    ''' table; alarms not yet due are left alone.
    ''' </summary>
    Public Sub CheckAlarm()


        Dim strSQL As String
        Dim MyDataSet As DataSet
        Dim dataAdapter As OleDb.OleDbDataAdapter

        Dim transactionalPostDate As Date
        Dim Elapsed As Short
        Dim intX As Integer


        ' Loads the whole Alarm table into a DataSet, so the deletions below are made in memory
        ' first and sent to the database by the Update at the end.
        strSQL = "SELECT * from Alarm"
        MyDataSet = New DataSet
        dataAdapter = New OleDb.OleDbDataAdapter(strSQL, ConKids)


        dataAdapter.Fill(MyDataSet, "Alarm")

        'Exit if there are no records to process.
        If MyDataSet.Tables("Alarm").Rows.Count > 0 Then

            For intX = 0 To MyDataSet.Tables("Alarm").Rows.Count - 1

                With MyDataSet.Tables("Alarm").Rows(intX)

                    ' Turning the date into its short-date text and back drops the time of day.
                    ' For example, 3 May 14:00 becomes 3 May 00:00, so the comparison is by
                    ' calendar day only.
                    transactionalPostDate = CDate(CDate(.Item("AlarmDate")).ToShortDateString)
                    ' A result of 2 means the alarm day is before today, so the alarm is shown
                    ' whatever its set time.
                    If compareDates(transactionalPostDate, CDate(Now.ToShortDateString)) = 2 Then

                        frmNotice.txtDate.Text = CDate(.Item("RealAlarmDate")).ToShortDateString
                        If Not .Item("AlarmNote").ToString = "" Then
                            frmNotice.txtNote.Text = .Item("AlarmNote").ToString
                        Else
                            ' A fixed placeholder note is shown when the alarm has none.
                            frmNotice.txtNote.Text = "??????????"
                        End If

                        ' ShowDialog blocks until the notice is closed, so due alarms appear one
                        ' after another.
                        frmNotice.ShowDialog()
                        ' Delete on a row loaded by Fill only marks it as deleted and keeps it in
                        ' the collection, so intX still indexes the remaining rows correctly.
                        .Delete()

                    Else

                        If compareDates(CDate(.Item("AlarmDate")).ToShortDateString, CDate(Now.ToShortDateString)) = 0 Then
                            ' Minutes from the set time to now. For example, set 09:30 and now
                            ' 09:45 gives 15, so the alarm is shown; now 09:20 gives -10, so the
                            ' alarm is kept for later.
                            Elapsed = DateDiff("n", CDate(.Item("AlarmTimeSet")).ToShortTimeString, Now.ToShortTimeString)
                            If Elapsed >= 0 Then 'if the time has elapsed, Then show warning as a past due alert
                                frmNotice.txtDate.Text = CDate(.Item("RealAlarmDate")).ToShortDateString
                                frmNotice.txtTime.Text = CDate(.Item("RealAlarmTime")).ToShortTimeString
                                If Not .Item("AlarmNote").ToString = "" Then
                                    frmNotice.txtNote.Text = .Item("AlarmNote").ToString
                                Else
                                    frmNotice.txtNote.Text = "??????????"
                                End If
                                frmNotice.ShowDialog()
                                .Delete()
                            End If
                        End If
                    End If
                End With

            Next intX

        End If 'End if there are no records to process.

        ' The rows marked deleted above are removed from the table, so an alarm shows once.
        Dim cbAlarm As New OleDb.OleDbCommandBuilder(dataAdapter)
        dataAdapter.Update(MyDataSet, "Alarm")

    End Sub

    ''' <summary>
    ''' Sets the flag for the first property that matches, testing bold, underline, italic, then
    ''' left, center and right alignment. It sets at most one flag per call and never clears any.
    ''' </summary>
    Public Sub RichTextSelChange(ByRef cBox As System.Windows.Forms.RichTextBox)

        ' A selection with mixed fonts gives a SelectionFont of Nothing; the resulting errors are
        ' skipped rather than raised.
        On Error Resume Next
        If cBox.SelectionFont.Bold Then
            iSelBold = True
        Else
            If cBox.SelectionFont.Underline Then
                iSelUlin = True
            Else
                If cBox.SelectionFont.Italic Then
                    iSelItal = True
                Else
                    If cBox.SelectionAlignment = HorizontalAlignment.Left Then
                        iSelLeft = True
                    Else
                        If cBox.SelectionAlignment = HorizontalAlignment.Center Then
                            iSelMid = True
                        Else
                            If cBox.SelectionAlignment = HorizontalAlignment.Right Then
                                iSelRight = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    Public Function StopMidiFile(ByRef FilePath As String) As Boolean

        On Error Resume Next

    End Function
    ' procedure name: PlayMidiFile
    '
    ' entry parameters: Filename
    '
    ' exit parameters: none
    '
    '-----------------------------------------------------------------------

    Public Function PlayMidiFile(ByRef FilePath As String) As Boolean


        On Error Resume Next
        Dim lngResult As Integer

        Return (lngResult = 0)

    End Function

    '-------------------------------------------------------------------
    ' Error Reporting Procedures
    ' procedure name:  WriteErrorFile
    '
    ' purpose: To write all the errors to a file c:\DayPlanerError
    '
    ' entry parameters: ErrorString, sForm
    '
    ' exit parameters: none
    '

    Public Sub WriteErrorFile(ByRef ErrorString As String, ByRef sForm As String)

        On Error Resume Next
        ' After the first call in a run, errors are appended to the file already set in
        ' sErrorFile.
        If bErrorLog = True Then
            FileOpen(1, sErrorFile, OpenMode.Append)
            ' WriteLine writes both values on one line, as quoted fields separated by a comma.
            WriteLine(1, ErrorString, sForm)
            FileClose(1)
        Else
            '------------------------------------------------
            'Open the File with on Write Status ''sErrorFile
            sErrorFile = "C:\DayPlanerError.txt"
            ' Output mode creates the file or empties an existing one, so each run starts a fresh
            ' log. File number 1 is fixed, so if number 1 is already in use, the open fails and
            ' Resume Next skips the write silently.
            FileOpen(1, sErrorFile, OpenMode.Output)
            WriteLine(1, ErrorString, sForm)
            FileClose(1)
            bErrorLog = True
        End If

    End Sub
    Public Sub SendOutlookMail(ByRef Subject As String, _
                                      ByRef Recipient As String, _
                                      ByRef Message As String)
        ' Any failure in creating or sending the message jumps to SendMail_Error, and the caller
        ' is not told.
        On Error GoTo SendMail_Error
        Dim objOutlkApp As Object
        Dim objNewMail As Object
        ' Outlook is bound late through CreateObject, so this code compiles without a reference to
        ' it and fails only at run time.
        objOutlkApp = CreateObject("Outlook.application")
        objNewMail = objOutlkApp.CreateItem(0)

        With objNewMail
            .Subject = Subject
            .To = Recipient
            .Body = Message
            .Send()
        End With

' Reached both after a successful Send and on an error, so the Outlook references are released on
' both paths.
SendMail_Error:
        objOutlkApp = Nothing
        objNewMail = Nothing
        Exit Sub
    End Sub


    Public Sub onGotFocus()

    End Sub


End Module
