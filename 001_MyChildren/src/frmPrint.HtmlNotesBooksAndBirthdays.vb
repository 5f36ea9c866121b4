' Builds four HTML report pages for one child (pregnancy notes, infant books, child books and
' birthdays), and each follows the same flow: a sender block from row 0 of the MyRecord table,
' then a heading and a yellow header row whose texts come from row 0 of the Language table, then
' one table row per data row, and finally write, upload, tidy and open. The page text builds up in
' the form-level field strHTMLDocument, and the file names go in strDocumentName and strName, so
' each call overwrites what the previous one left. Every method writes its file under m_Path but
' opens the result through strHtmlFolderPath, and releases its source dataset at the end, so that
' dataset must be filled again before the next call. Any exception is only printed to the debug
' output and ends the method at that point.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO

#End Region ' Imports

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "HTML printing"

    'Used when printing BirthDays

    'Used when printing BooksChild

    'Used when printing BooksInfant

    'Used when printing PregnancyNotes

    Public Sub WriteHTMLPregnancyNotes()

        ' Lays out the pregnancy notes as a two-column table of date and note, under the headers
        ' Label7 and Label6 from the Language row. The Try covers the whole sequence, so a failure
        ' at any step skips every later one, including the upload, the viewer and the release of
        ' dsPregnancyNotes.
        Try
            ' The declared charset is the web name of Encoding.Default, so the label follows the
            ' running machine's default encoding rather than a fixed one. Chr(34) supplies each
            ' double quote in the markup.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Pregnancy Notes</title></head><body bgcolor=#C0C0C0></head><body>"

            ' The sender block needs at least one row in the MyRecord table of dsMyRec. With no
            ' rows, Rows(0) throws, the catch swallows the error and no file is written. ToString
            ' turns a database null into an empty string, so a missing field just leaves a blank
            ' line.
            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' The heading is the child name, a dash and the Form text, for example "Emma - "
            ' followed by that text. The header cells come from Label columns of the same Language
            ' row, so that table must hold the texts meant for this page.
            strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString() & "</font></b></p><table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & "><tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString() & "</font></b></td></tr>"

            ' With zero note rows the upper bound is -1, the body never runs, and the page holds
            ' only the header row.
            For intCount As Integer = 0 To dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count - 1
                ' CDate needs a value in every NoteDate: a database null cannot be converted, so
                ' it throws and the catch abandons the whole page. ToShortDateString follows the
                ' current culture's short date pattern.
                strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & CDate(dsPregnancyNotes.Tables("PregnancyNotes").Rows(intCount).Item("NoteDate")).ToShortDateString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsPregnancyNotes.Tables("PregnancyNotes").Rows(intCount).Item("PregnancyNote").ToString & "</font></td></tr>"
            Next intCount
            strHTMLDocument = strHTMLDocument & "</table></body></html>"

            ' The local copy goes under m_Path, joined with a backslash and named after the child;
            ' for example, a child name of "Emma" gives "Emma_Pregnancy_Notes.html".
            strDocumentName = m_Path & "\" & strChildName & "_Pregnancy_Notes.html"
            ' File number 1 is hard-coded. OpenMode.Output creates the file or truncates an
            ' existing one, and FileOpen throws if number 1 is already open elsewhere in the
            ' program.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole page as a single line followed by a line break.
            PrintLine(1, strHTMLDocument)
            ' Closing here, before the upload, means the file is complete on disk by the time its
            ' name is handed on.
            FileClose(1)


            ' strName is the bare file name without m_Path, and the upload receives only this
            ' name.
            strName = strChildName & "_Pregnancy_Notes.html"
            UploadFTPFile(strName)
            ' DeleteHtmlFiles receives just the suffix, not the full name, and runs only after the
            ' upload.
            DeleteHtmlFiles("_Pregnancy_Notes.html")

            Dim ProcessView As New System.Diagnostics.Process

            ' The viewer is pointed at strHtmlFolderPath plus the file name, not at
            ' strDocumentName, so what opens is the copy at that location, which need not be
            ' m_Path.
            ProcessView.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Pregnancy_Notes.html"


            ' The started process is neither kept nor waited for, and the method carries on at
            ' once.
            ProcessView.Start()


            ' After dsPregnancyNotes is disposed and cleared, a later call that does not reload it
            ' fails on the Nothing reference inside the Try and produces no page.
            dsPregnancyNotes.Dispose()
            dsPregnancyNotes = Nothing
        Catch ex As Exception
            ' The message and stack trace go only to the debug output, so the caller gets no sign
            ' that the page was not made.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Lays out infant books as a seven-column table of name, author, synopsis, ISBN, purchase
    ''' date, price and place, under the headers Label1 to Label7 of the Language row. It then
    ''' follows the same write, upload, tidy and open sequence as the pregnancy notes page.
    ''' </summary>
    Public Sub WriteHTMLBooksInfant()

        Try
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Books - Infant</title></head><body bgcolor=#C0C0C0></head><body>"

            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' The header cells are emitted in the same order as the data cells built in the loop
            ' below, so changing one order without the other misaligns the columns.
            strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString() & "</font></b></p><table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "2" & Chr(34) & " cellspacing=" & Chr(34) & "2" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & "><tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString() & "</font></b></td></tr>"

            ' Rows are emitted in the order the table holds them, since nothing here sorts them.
            ' Only the date and price go through helper functions; the other fields use ToString,
            ' so a null gives an empty cell.
            For intCount As Integer = 0 To dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count - 1
                ' An empty purchase date or price leaves its cell empty. The price is
                ' formatted with m_strNumberFormat and right-aligned.
                strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("BookName").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("BookAuthor").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("BookSynopsis").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("BookIsbn").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("PurchaseDate")) & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & PriceText(dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("PurchasePrice")) & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(intCount).Item("WherePurchased").ToString & "</font></td></tr>"
            Next intCount
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' A child name of "Emma" gives "Emma_Books_Infant.html" under m_Path.
            strDocumentName = m_Path & "\" & strChildName & "_Books_Infant.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Books_Infant.html"
            ' As on the other pages, the upload gets the bare name, and the suffix-based tidy-up
            ' follows it.
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Books_Infant.html")

            Dim ProcessView As New System.Diagnostics.Process

            ' The viewer opens the page through strHtmlFolderPath rather than the m_Path file just
            ' written.
            ProcessView.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Books_Infant.html"
            ProcessView.Start()

            ' Releases dsBooksToRememberInfant, so it must be loaded again before this page can be
            ' built a second time.
            dsBooksToRememberInfant.Dispose()
            dsBooksToRememberInfant = Nothing

        Catch ex As Exception
            ' Errors are reported only to the debug output; the method returns normally either
            ' way.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the child books page with the same headers, columns and steps as the infant books
    ''' page. It differs only in the dataset it reads (dsBooksToRememberChild), the title and the
    ''' file suffix.
    ''' </summary>
    Public Sub WriteHTMLBooksChild()

        Try
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Books - Child</title></head><body bgcolor=#C0C0C0></head><body>"

            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString() & "</font></b></p><table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "2" & Chr(34) & " cellspacing=" & Chr(34) & "2" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & "><tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString() & "</font></b></td></tr>"

            For intCount As Integer = 0 To dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count - 1
                ' The seven cells keep the order of the header labels above. The purchase date and
                ' price pass through DateText and PriceText, just as on the infant page.
                strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("BookName").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("BookAuthor").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("BookSynopsis").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("BookIsbn").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("PurchaseDate")) & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & PriceText(dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("PurchasePrice")) & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(intCount).Item("WherePurchased").ToString & "</font></td></tr>"
            Next intCount
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' A child name of "Emma" gives "Emma_Books_Child.html" under m_Path.
            strDocumentName = m_Path & "\" & strChildName & "_Books_Child.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Books_Child.html"
            ' The upload receives only the bare name, and the tidy-up receives only the suffix.
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Books_Child.html")

            Dim ProcessView As New System.Diagnostics.Process

            ' Opens the page through strHtmlFolderPath, not through strDocumentName.
            ProcessView.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Books_Child.html"
            ProcessView.Start()

            ' Releases dsBooksToRememberChild, so the next call needs it loaded again.
            dsBooksToRememberChild.Dispose()
            dsBooksToRememberChild = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the birthdays page as a three-column table of date, guest and note under the headers
    ''' Label4, Label11 and Label10. Each birthday may be followed by one row per picture: the
    ''' picture is decoded, passed through the picture boxes, saved as a .jpg under m_Path,
    ''' uploaded, deleted locally and then linked from the page at its address under
    ''' strHtmlFolderPath.
    ''' </summary>
    Public Sub WriteHTMLBirthdays()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Birthdays</title></head><body bgcolor=#C0C0C0></head><body>"

            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString() & "</font></b></p><table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "3" & Chr(34) & " cellspacing=" & Chr(34) & "3" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & "><tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label11").ToString() & "</font></b></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0).Item("Label10").ToString() & "</font></b></td></tr>"

            For intCount As Integer = 0 To dsBirthDays.Tables("BirthDays").Rows.Count - 1

                ' Inside the With block, .Item reads columns of the current birthday row, and
                ' LineCounter is taken from that same row further down.
                With dsBirthDays.Tables("BirthDays").Rows(intCount)
                    ' CDate on BirthDayDate throws on a database null, which abandons the whole
                    ' page. The guest cell is centred and the note cell is left-aligned.
                    strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & CDate(.Item("BirthDayDate")).ToShortDateString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("BirthDayGuest").ToString & "</font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("BirthDayNote").ToString & "</font></td></tr>"

                    ' Pictures are handled only when the HtmlFolderPath column of MyRecord is
                    ' non-empty; otherwise the page holds text rows only. The test reads that
                    ' column, while the links use the strHtmlFolderPath field.
                    If dsMyRec.Tables("MyRecord").Rows(0).Item("HtmlFolderPath").ToString <> "" Then
                        ' CLng needs a numeric LineCounter. The code reads dsBirthDayPictures only
                        ' when SelectBirthdayPictures returns True for that value; with False,
                        ' this birthday gets no picture rows.
                        If SelectBirthdayPictures(CLng(.Item("LineCounter"))) Then

                            ' Each picture row yields one more output row after its birthday row.
                            For Counter As Integer = 0 To dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count - 1

                                ' The original PictureName is shown on the page, while the cleaned
                                ' copy built here names the saved file and the link.
                                Dim strPictureName As String = dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("PictureName").ToString

                                ' Replace " " with "_" to remove the empty space char from the picture name
                                ' Replace "ø" with "oe" 
                                ' Replace "æ" with "ae" 
                                ' Replace "å" with "aa" 
                                ' Replace "Ø" with "Oe" 
                                ' Replace "Æ" with "Ae" 
                                ' Replace "Å" with "Aa" 
                                strPictureName = Replace(strPictureName, " ", "_")
                                ' Replace compares case-sensitively by default, which is why
                                ' lower- and upper-case letters need separate calls. For example,
                                ' "Ærø tur" becomes "Ærø_tur", then "Æroe_tur", then "Aeroe_tur",
                                ' and all other characters pass through unchanged. Spaces must go
                                ' because the name ends up in an unquoted src attribute, where a
                                ' space would end the value.
                                strPictureName = Replace(strPictureName, "ø", "oe")
                                strPictureName = Replace(strPictureName, "æ", "ae")
                                strPictureName = Replace(strPictureName, "å", "aa")
                                strPictureName = Replace(strPictureName, "Ø", "Oe")
                                strPictureName = Replace(strPictureName, "Æ", "Ae")
                                strPictureName = Replace(strPictureName, "Å", "Aa")

                                ' The picture comes from the database or from the file at
                                ' PicturePath; both branches then run the same render, upload
                                ' and link steps.
                                If CBool(dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("PictureInDatabase")) Then

                                    ' When the BirthdayPicture field is Nothing, this picture
                                    ' produces no output row at all.
                                    If Not dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("BirthdayPicture") Is Nothing Then


                                        ' DirectCast needs the field to hold the raw image bytes
                                        ' as a Byte array.
                                        Dim pictureData As Byte() = DirectCast(dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("BirthdayPicture"), Byte())


                                        ' FromStream decodes the bytes, and the new Bitmap copies
                                        ' them into its own pixel data, which is why the stream
                                        ' can be closed right after the copy.
                                        Dim memoryStream As New MemoryStream(pictureData)
                                        Dim myImage As System.Drawing.Image = System.Drawing.Image.FromStream(memoryStream)
                                        ' Picture2 shows the decoded original, while Picture1 gets
                                        ' the copy that is stretched and saved.
                                        Picture2.Image = myImage
                                        Dim pictureBMP As New Bitmap(myImage)
                                        memoryStream.Close()
                                        Picture1.Image = pictureBMP
                                        ' Refresh repaints Picture1 before
                                        ' StretchSourcePictureFromPicture is given the bitmap and
                                        ' the box.
                                        Picture1.Refresh()
                                        StretchSourcePictureFromPicture(pictureBMP, Picture1)
                                        ' Saves Picture1.Image as that call leaves it, under
                                        ' m_Path with the cleaned name plus ".jpg". Two pictures
                                        ' whose cleaned names match map to the same file name.
                                        Picture1.Image.Save(IO.Path.Combine(m_Path, strPictureName & ".jpg"))

                                        Dim strLink As String = m_Path & "/" & strPictureName & ".jpg"
                                        ' The upload receives the bare file name and runs before
                                        ' the local delete; reversing the two would remove the
                                        ' file before it is handed on.
                                        UploadFTPFile(strPictureName & ".jpg")
                                        File.Delete(m_Path & "\" & strPictureName & ".jpg")

                                        ' Clears Picture1 so the next picture starts from an empty
                                        ' box.
                                        Picture1.Image = Nothing

                                        ' Adds a blank cell, the original picture name, and an
                                        ' image fixed at 200 by 210 whose source is
                                        ' strHtmlFolderPath plus the cleaned name, which is the
                                        ' same name that was uploaded.
                                        strHTMLDocument = strHTMLDocument & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & "> </font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("PictureName").ToString & "</font></td><td><img src=" & strHtmlFolderPath & strPictureName & ".jpg" & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"

                                    End If

                                Else

                                    ' Reads the whole file at PicturePath. A missing or unreadable
                                    ' file throws, and the catch then ends the entire page, not
                                    ' just this picture.
                                    Dim pictureData As Byte() = File.ReadAllBytes(dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("PicturePath").ToString)

                                    Dim memoryStream As New MemoryStream(pictureData)
                                    Dim myImage As System.Drawing.Image = System.Drawing.Image.FromStream(memoryStream)
                                    Picture2.Image = myImage
                                    Dim pictureBMP As New Bitmap(myImage)
                                    memoryStream.Close()
                                    Picture1.Image = pictureBMP
                                    Picture1.Refresh()
                                    ' From here on, the steps match the database branch: stretch,
                                    ' save, upload, delete the local copy and add the link row.
                                    StretchSourcePictureFromPicture(pictureBMP, Picture1)
                                    Picture1.Image.Save(IO.Path.Combine(m_Path, strPictureName & ".jpg"))


                                    Dim strLink As String = m_Path & "/" & strPictureName & ".jpg"

                                    UploadFTPFile(strPictureName & ".jpg")
                                    File.Delete(m_Path & "\" & strPictureName & ".jpg")

                                    Picture1.Image = Nothing

                                    ' This link row has the same layout as the one in the database
                                    ' branch, so both kinds of picture look alike on the page.
                                    strHTMLDocument = strHTMLDocument & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & "> </font></td><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsBirthDayPictures.Tables("BirthDayPictures").Rows(Counter).Item("PictureName").ToString & "</font></td><td><img src=" & strHtmlFolderPath & strPictureName & ".jpg" & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                                End If
                            Next Counter
                        End If
                    End If

                End With

            Next intCount

            strHTMLDocument = strHTMLDocument & "</table></body></html>"

            ' A child name of "Emma" gives "Emma_Birthdays.html" under m_Path.
            strDocumentName = m_Path & "\" & strChildName & "_Birthdays.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Birthdays.html"
            ' Each picture was uploaded inside the loop, before this page, and the page itself
            ' goes up last.
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Birthdays.html")

            Dim ProcessView As New System.Diagnostics.Process
            ' Opens the page through strHtmlFolderPath, where its image links also point.
            ProcessView.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Birthdays.html"
            ProcessView.Start()

            ' Releases both dsBirthDays and dsBirthDayPictures, so both must be filled again
            ' before this page is built another time.
            dsBirthDays.Dispose()
            dsBirthDays = Nothing

            dsBirthDayPictures.Dispose()
            dsBirthDayPictures = Nothing

        Catch ex As Exception
            ' Any failure ends up here and is reported only to the debug output, including
            ' failures from a picture deep inside the loop.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region 'HTML printing
End Class
