' Builds printable HTML pages for one child: an antenatal-class list and five kinds of father's
' notes (pregnancy, birth, child, infancy, baptism). Each method runs the same steps. It writes a
' header from the first row of the MyRecord table, a bold title and a yellow two-column header
' from the first Language row, and one table row per note record. It then writes the page under
' MasterKid.m_Path, passes the bare file name to UploadFTPFile, calls DeleteHtmlFiles with the
' file suffix, and starts a process on the same name in strHtmlFolderPath. All methods overwrite
' the shared form-level strings strHTMLDocument, strDocumentName and strName, and use strChildName
' for both the heading and the file name. Each method disposes its note dataset and sets it to
' Nothing at the end, so the dataset must be reloaded before the same method can run again.
Imports System.DirectoryServices.AccountManagement
Imports System.CodeDom
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the antenatal-class page from dsAntenatalClasses. Unlike the five father's-notes
    ''' methods, it takes its column captions from Label2 and Label3 of the Language row.
    ''' </summary>
    Public Sub WriteHTMLAntenatal()
        Dim proc As Process
        Dim i As Integer
        Try
            ' The meta tag declares the encoding FileOpen writes with (Encoding.Default), so
            ' accented letters in names and notes show correctly.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Antenatal Classes</title></head><body bgcolor=#C0C0C0></head><body>"
            ' This always reads row 0 of MyRecord. If that table has no rows, Rows(0) throws,
            ' control jumps to the Catch, and no file is written or opened. ToString turns DBNull
            ' fields into empty text, so a missing address part leaves a blank line rather than an
            ' error.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"


            ' The heading joins the child's name and the Language row's Form text; for a child
            ' named Anna it reads "Anna - " followed by that text. Label2 captions the date column
            ' and Label3 captions the notes column.
            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "</tr>"


            ' Adds one row per class record. With zero records the range is 0 To -1, the body
            ' never runs, and the page carries only the header row.
            For i = 0 To dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count - 1
                ' CDate on a DBNull AntenatalDate throws, which abandons the whole page through
                ' the Catch. ToShortDateString follows the current culture, so 15 March 2004 shows
                ' as 3/15/2004 under en-US and as 15.03.2004 under de-DE.
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dsAntenatalClasses.Tables("AntenatalClasses").Rows(i).Item("AntenatalDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsAntenatalClasses.Tables("AntenatalClasses").Rows(i).Item("AntenatalNotes").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' With MasterKid.m_Path "C:\Kids" and strChildName "Anna", the target is
            ' C:\Kids\Anna_Antenatal_Classes.html; the separating backslash is added here.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Antenatal_Classes.html"
            ' OpenMode.Output creates the file or truncates an existing one, so each run replaces
            ' the previous page. If file number 1 is already open, FileOpen raises an error, which
            ' lands in the Catch.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole document as a single line followed by a line break.
            PrintLine(1, strHTMLDocument)
            ' Closing here flushes the content and frees file number 1 before the upload and the
            ' open below.
            FileClose(1)

            ' strName holds only the file name, without a folder, and that is what UploadFTPFile
            ' receives.
            strName = strChildName & "_Antenatal_Classes.html"
            UploadFTPFile(strName)

            ' DeleteHtmlFiles is given only the suffix, not the child's name, and it runs before
            ' the page is opened.
            DeleteHtmlFiles("_Antenatal_Classes.html")


            proc = New Process
            ' The page is opened from strHtmlFolderPath, not from MasterKid.m_Path where it was
            ' written. The start therefore succeeds only if a file of that name exists there by
            ' now. Because strHtmlFolderPath is concatenated directly, it has to end with a path
            ' separator.
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Antenatal_Classes.html"
            proc.Start()

            ' After this the dataset field is Nothing, so a second call without reloading it
            ' throws a NullReferenceException at the loop; the Catch absorbs it and nothing is
            ' written. If any earlier step threw, this line is skipped and the dataset stays as it
            ' was.
            dsAntenatalClasses.Dispose()
            dsAntenatalClasses = Nothing

        Catch ex As Exception
            ' Debug.Print is compiled out of release builds, so there the user sees no message and
            ' the method just returns.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the father's pregnancy notes. It follows the antenatal flow but reads NoteDate and
    ''' FathersNote, and its captions come from Label3 and Label4.
    ''' </summary>
    Public Sub WriteHTMLFathersNotesPregnancy()
        Dim proc As Process
        Dim i As Integer
        Try
            ' The window title is fixed English text, while the visible heading and captions come
            ' from dsLanguage.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Fathers Pregnancy Notes</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"


            ' Label3 and Label4 sit one position later than on the antenatal page. The Language
            ' row loaded for this form must contain both columns, or Item throws and the page is
            ' abandoned.
            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td>" + _
            "</tr>"


            ' Rows appear in the order the dataset holds them; nothing here sorts by NoteDate.
            For i = 0 To dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows.Count - 1
                ' A DBNull NoteDate makes CDate throw, ending the whole page in the Catch. A
                ' DBNull FathersNote only yields an empty cell.
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows(i).Item("NoteDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows(i).Item("FathersNote").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' The suffix _Fathers_Notes_Pregnancy.html is repeated in the file name, the upload
            ' name, the DeleteHtmlFiles argument and the opened path. Changing one copy without
            ' the others makes the later steps miss the file.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Fathers_Notes_Pregnancy.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Notes_Pregnancy.html"
            UploadFTPFile(strName)

            DeleteHtmlFiles("_Fathers_Notes_Pregnancy.html")


            proc = New Process
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Fathers_Notes_Pregnancy.html"
            ' Process.Start throws if the path cannot be opened. In that case the dataset below is
            ' neither disposed nor cleared.
            proc.Start()

            dsFathersNotesPregnancy.Dispose()
            dsFathersNotesPregnancy = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the father's birth notes from dsFathersNotesBirth, with the same captions and column
    ''' layout as the pregnancy page.
    ''' </summary>
    Public Sub WriteHTMLFathersNotesBirth()
        Dim proc As Process
        Dim i As Integer
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Fathers Pregnancy Notes</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' This reuses Label3 and Label4 for the captions, exactly as on the pregnancy page.
            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td>" + _
            "</tr>"

            ' An empty FathersNotesBirth table gives a page that holds only the address block,
            ' heading and caption row.
            For i = 0 To dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count - 1
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i).Item("NoteDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i).Item("FathersNote").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' This suffix puts Birth before Notes (_Fathers_Birth_Notes.html), unlike the other
            ' father's-notes files. The same string is repeated for the upload, for
            ' DeleteHtmlFiles and for the opened path.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Fathers_Birth_Notes.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Birth_Notes.html"
            UploadFTPFile(strName)

            DeleteHtmlFiles("_Fathers_Birth_Notes.html")


            proc = New Process
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Fathers_Birth_Notes.html"
            proc.Start()

            ' After this, dsFathersNotesBirth is Nothing until it is loaded again.
            dsFathersNotesBirth.Dispose()
            dsFathersNotesBirth = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the father's child-stage notes from dsFathersNotesChild, with the same two columns as
    ''' the other father's-notes pages.
    ''' </summary>
    Public Sub WriteHTMLFathersNotesChild()
        Dim proc As Process
        Dim i As Integer
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Fathers Notes Child</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td>" + _
            "</tr>"

            ' Counting from 0 to Rows.Count - 1 covers every record exactly once; three notes
            ' produce rows 0, 1 and 2.
            For i = 0 To dsFathersNotesChild.Tables("FathersNotesChild").Rows.Count - 1
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dsFathersNotesChild.Tables("FathersNotesChild").Rows(i).Item("NoteDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsFathersNotesChild.Tables("FathersNotesChild").Rows(i).Item("FathersNote").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' For strChildName "Anna" this is Anna_Fathers_Notes_Child.html under
            ' MasterKid.m_Path.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Fathers_Notes_Child.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Notes_Child.html"
            UploadFTPFile(strName)

            ' The suffix passed here must stay identical to the one in the file name above.
            DeleteHtmlFiles("_Fathers_Notes_Child.html")


            proc = New Process
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Fathers_Notes_Child.html"
            proc.Start()

            ' Disposing and clearing the dataset means this page cannot be rebuilt until
            ' dsFathersNotesChild is reloaded.
            dsFathersNotesChild.Dispose()
            dsFathersNotesChild = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the father's infancy notes. The data comes from dsFathersNotesInfancy and its
    ''' FathersNotesInfancy table, while the file suffix uses Infant.
    ''' </summary>
    Public Sub WriteHTMLFathersNotesInfant()
        Dim proc As Process
        Dim i As Integer
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Fathers Notes Infant</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td>" + _
            "</tr>"


            ' The table name passed to Tables must match the name used when dsFathersNotesInfancy
            ' was filled. Otherwise Tables returns Nothing and the loop throws into the Catch.
            For i = 0 To dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows.Count - 1
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows(i).Item("NoteDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows(i).Item("FathersNote").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' For strChildName "Anna" this is Anna_Fathers_Notes_Infant.html under
            ' MasterKid.m_Path.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Fathers_Notes_Infant.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Notes_Infant.html"
            ' The upload receives only Anna_Fathers_Notes_Infant.html in that example, never the
            ' folder.
            UploadFTPFile(strName)

            DeleteHtmlFiles("_Fathers_Notes_Infant.html")


            proc = New Process
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Fathers_Notes_Infant.html"
            proc.Start()

            ' After this, dsFathersNotesInfancy is Nothing until it is loaded again.
            dsFathersNotesInfancy.Dispose()
            dsFathersNotesInfancy = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the father's baptism notes. The method name, title and file suffix use Babtism, while
    ''' the dataset and table use Baptism; each reference keeps its own spelling.
    ''' </summary>
    Public Sub WriteHTMLFathersNotesBabtism()
        Dim proc As Process
        Dim i As Integer
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>Fathers Babtism Notes</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"


            ' The captions again come from Label3 and Label4 of the first Language row.
            strHTMLDocument = strHTMLDocument & _
                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" + _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
            "<tr>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td>" + _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td>" + _
            "</tr>"


            For i = 0 To dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows.Count - 1
                ' The date cells here are right-aligned, whereas the other five pages centre them.
                strHTMLDocument = strHTMLDocument & _
                "<tr>" + _
                "<td width=""7%"" align=""right"" ><font size=""2"">" & CDate(dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows(i).Item("NoteDate")).ToShortDateString & "</font></td>" + _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows(i).Item("FathersNote").ToString & "</font></td>" + _
                "</tr>"
            Next
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' For strChildName "Anna" this is Anna_Fathers_Babtism_Notes.html under
            ' MasterKid.m_Path.
            strDocumentName = MasterKid.m_Path & "\" & strChildName & "_Fathers_Babtism_Notes.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Babtism_Notes.html"
            UploadFTPFile(strName)

            ' DeleteHtmlFiles receives the Babtism spelling, matching the file name written above.
            DeleteHtmlFiles("_Fathers_Babtism_Notes.html")


            proc = New Process
            proc.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Fathers_Babtism_Notes.html"
            proc.Start()

            ' After this, dsFathersNotesBaptism is Nothing until it is loaded again.
            dsFathersNotesBaptism.Dispose()
            dsFathersNotesBaptism = Nothing

        Catch ex As Exception
            ' Any failure above, from the header to the open, ends here; the page may then be
            ' missing, partly written or not uploaded.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


End Class
