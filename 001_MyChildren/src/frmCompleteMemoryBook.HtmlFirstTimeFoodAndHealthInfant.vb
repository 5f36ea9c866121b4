' Three writers turn stored records about a child into static HTML pages (first milestones, food
' habits, and infant health), save each to disk and pass its file name to an upload routine. Each
' one follows the same path: reset the shared strHTMLDocument buffer, add the mother's contact
' block from the first MyRecord row, add a table section only when the matching Select function
' returns True, then add a link back to the child's index page. The page is written with file
' number 1, so no other file may hold that number while a writer runs. Column headings come from
' the first row of the Language2 table and the link text from the first row of the Language table.
' Any exception stops the rest of that writer's steps.
#Region "Imports"

Imports System.Data
Imports System.IO 'For working with files.
Imports System.Drawing.Printing 'For printing.
Imports System.Security.Principal
Imports System.Data.OleDb 'For database access.
Imports System.Text 'For Stringbuilder.
Imports System.Net.Mail 'For composing email
Imports System.Diagnostics 'For starting programs with parameters.
Imports System.Windows.Forms.CheckBox
Imports System.Management
Imports System.Math 'Rounding of numbers
Imports System.Data.Common
#End Region

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

#Region "Constants And Variables"

#Region "Constants and variables"

#End Region

#End Region

#Region "Controls"
#End Region

#Region "HTML Writing Routines"
    ''' <summary>
    ''' Builds the first-times page as a three-column table (milestone label, date, note) with one
    ''' body row for each of eleven fixed milestones. Every cell value is taken from the first
    ''' FirstTime row. The local file is written first and the upload call comes after it.
    ''' </summary>
    Private Sub WriteHTMLFirstTime()
        Try
            ' Plain assignment, not appending, so whatever page a previous writer left in the
            ' shared buffer is dropped here. Chr(34) supplies the double quotes around attribute
            ' values, and the title stays in English while the labels below come from the language
            ' table.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & "><title>The First Times</title></head><body bgcolor=#C0C0C0></head><body>"
            ' The contact block reads only the first MyRecord row, so that table must hold at
            ' least one row; with none, Rows(0) throws and control goes straight to the Catch. A
            ' DBNull field becomes an empty string through ToString, which leaves a blank line or
            ' a stray space in the block, for example an empty Zip gives " " followed by the town.
            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' The FirstTime data set is read only after this call reports True. On False, the page
            ' still gets the contact block and the home link but no milestone table.
            If SelectFirstTime() Then

                ' The heading joins the child name to the translated form caption, for example
                ' strChildName "Kid" and a caption "Form" give "Kid - Form". The header cells use
                ' the FirstTimes, Label1 and Label2 texts as the three column titles, on a yellow
                ' background.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("FirstTimes").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                "</tr>"

                ' Only the first FirstTime row is used; any further rows are ignored. Each column
                ' name here must match the table exactly, as written, including FirstTimeVave,
                ' FirstimeSpeak and FirstimeTravel. A name that is not in the table makes Item
                ' throw, and the whole page is abandoned.
                With dsFirstTime.Tables("FirstTime").Rows(0)

                    ' A first time not reached yet has no date and leaves its cell empty. The note
                    ' columns go through ToString, which turns DBNull into an empty string. Dates follow the current culture's
                    ' short date format.
                    strHTMLDocument = strHTMLDocument & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame1").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeSleep")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("SleepNote").ToString & "</font></b></td>" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame2").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeSat")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("SatNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame3").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeCrawl")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("CrawlNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame4").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeStood")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("StoodNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame5").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeClap")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("ClapNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame6").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeVave")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("VaveNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame7").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstimeSpeak")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("SpeakNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame8").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeWalk")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("WalkNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame9").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstimeTravel")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("TravelNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame10").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstTimeHaircut")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("HaircutNote").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame11").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(.Item("FirstChristmasYear")) & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " <b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("ChristmasNote").ToString & "</font></b></td></tr>"

                End With

            End If

            ' The link target is plain concatenation: a strHtmlFolderPath of "X/" and a child name
            ' of "Kid" give X/Kid_index.html. The href value has no quotes around it, so the
            ' folder path and child name must contain no spaces, or the browser cuts the target
            ' off at the first one.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

            ' This closing step has to come last, because the whole buffer is written out in a
            ' single PrintLine call.
            strHTMLDocument = strHTMLDocument & "</body></html>"
            'Create document.
            Dim strDocument As String

            ' A local variable holds the path here, while the other two writers use the shared
            ' strDocumentName field. For m_Path "C:\Pages" and child "Kid", the result is
            ' C:\Pages\Kid_First_Times.html.
            strDocument = m_Path & "\" & strChildName & "_First_Times.html"

            ' OpenMode.Output creates the file or empties an existing one. Once this succeeds, the
            ' earlier contents of that page are gone, even if a later step fails.
            FileOpen(1, strDocument, OpenMode.Output)

            ' PrintLine writes the entire page followed by a line break. The string has no line
            ' breaks of its own, so the file is a single long line.
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' The upload routine receives only the bare file name, not the full path built above.
            ' It is called after FileClose, so the file on disk is complete when the upload
            ' starts.
            strName = strChildName & "_First_Times.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            ' A failed page is shown to the user. A failure while the page text is being built
            ' happens before FileOpen, so the earlier local file stays as it was and nothing is
            ' uploaded.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFirstTime")
            ' The user sees only the exception message. The stack trace and the method name go to
            ' the debug output alone.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the food-habits page as a two-column table of label and value. The first four rows
    ''' show month counts, each followed by the Label6 text, and the last row shows the BestMeal
    ''' text. It shares the contact block, home link, file-writing and upload steps with the other
    ''' writers.
    ''' </summary>
    Private Sub WriteHTMLFoodhabits()
        Try
            ' Starting the buffer again with an assignment keeps this page free of text left over
            ' from the first-times page.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & "><title>Food Habits</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Unlike the other two pages, this contact block ends without the horizontal rule and
            ' line break, so the table heading follows it directly.
            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p>"

            'Foodhabits.
            If SelectFoodHabits() Then
                ' As on the first-times page, only the first FoodHabits row is read. Rows(0) on an
                ' empty table throws and the page is not written. This table uses a cellpadding of
                ' 4, while the other pages use 0.
                With dsFoodHabits.Tables("FoodHabits").Rows(0)
                    ' An empty month count leaves its cell without a number. The Label6 text
                    ' follows each count.
                    strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "4" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("BreastfeedMonths").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("DrankOfCupMonths").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("EatPorridgeMonths").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("EatVegetablesMonths").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td></tr>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("BestMeal").ToString & "</font></b></td></tr>"
                End With
            End If

            ' Closes the table and adds the same home link as the other pages. The same rule about
            ' spaces in the unquoted href applies here.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body></html>"
            'Create document.
            strDocumentName = m_Path & "\" & strChildName & "_Food_Habits.html"

            ' Writes to the shared strDocumentName field, so after this call the field holds the
            ' food-habits path, for example C:\Pages\Kid_Food_Habits.html.
            FileOpen(1, strDocumentName, OpenMode.Output)

            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' The shared strName field is set just before the upload call, which is given the same
            ' value as its argument.
            strName = strChildName & "_Food_Habits.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Any failure here, such as a missing language column or a file that cannot be opened,
            ' ends up in this handler. It logs to the debug output and then shows the message to
            ' the user.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFoodhabits")
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the infant health page from up to three independent sections (health checks,
    ''' vaccinations, illnesses). Each section is added only when its own Select function returns
    ''' True, and it lists every row of its table. A section that is skipped does not stop the ones
    ''' after it, and the page is written and uploaded even if all three are skipped.
    ''' </summary>
    Private Sub WriteHTMLHealthInfant()
        Try
            ' Resets the shared buffer. The title is fixed English text, while the section
            ' captions come from FormName1, FormName2 and FormName3.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & "><title>Health Infant</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Same contact block as on the first-times page, ending with a rule and a line break.
            ' The first MyRecord row must exist.
            strHTMLDocument = strHTMLDocument & "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' The health-check data set is read only after this call reports True.
            If SelectHealthInfant() Then

                ' The heading pairs the child name with FormName1. The two header cells (Label1
                ' and Label7) line up with the date and note cells written in the loop below.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("FormName1").ToString & "</font></b></p>" & _
                "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td>" & _
                "</tr>"

                ' Each of the three sections declares its own loop counter inside its If block,
                ' which VB allows because the blocks do not overlap.
                Dim i As Integer

                ' With no rows, Count - 1 is -1, so the loop body never runs and only the header
                ' row is output.
                For i = 0 To dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count - 1

                    With dsHealthControlInfant.Tables("HealthControlInfant").Rows(i)

                        ' CDate needs a usable date in every ControlDate cell. A DBNull or
                        ' unparsable value throws, which abandons the whole page rather than just
                        ' that row. ToShortDateString formats the date in the current culture's
                        ' short form.
                        strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & CDate(.Item("ControlDate")).ToShortDateString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("ControlNote").ToString & "</font></td></tr>"
                    End With

                Next

                ' Closes the health-check table here, so the vaccination section starts a separate
                ' table.
                strHTMLDocument = strHTMLDocument & "</table>"

                ' The health-check data set is released once its rows have been written into the
                ' buffer. The vaccination and illness data sets are not disposed in this method.
                dsHealthControlInfant.Dispose()

            End If

            ' Runs whether or not the health-check section was added. The line break keeps its
            ' caption apart from any table above it.
            If SelectVaccinationInfant() Then

                strHTMLDocument = strHTMLDocument & "<br>"

                ' Four header cells (Label8, Label3, Label4, Label7) match the date, doctor, place
                ' and note cells in each row below, in that order.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("FormName2").ToString & "</font></b></p>" & _
                "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td>" & _
                "</tr>"


                Dim i As Integer
                ' Every vaccination row is listed in table order. No sorting happens here.
                For i = 0 To dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count - 1

                    With dsVaccinationInfant.Tables("VaccinationInfant").Rows(i)

                        ' As with the health checks, every VaccinationDate must convert through
                        ' CDate, or the whole page is lost. The three text cells go through
                        ' ToString, so a null value gives an empty cell.
                        strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & CDate(.Item("VaccinationDate")).ToShortDateString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("VaccinationByDoctor").ToString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("VaccinationWhere").ToString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("VaccinationNote").ToString & "</font></td></tr>"

                    End With

                Next

            End If

            ' The illness section is independent of the two above it and is added only when its
            ' Select function returns True.
            If SelectIllnessInfant() Then
                strHTMLDocument = strHTMLDocument & "<br>"

                ' The header cells Label10, Label21, Label6 and Label9 title the date, symptom,
                ' doctor-name and note columns written in the loop.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("FormName3").ToString & "</font></b></p>" & _
                "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & " cellspacing=" & Chr(34) & "0" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label10").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label21").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label9").ToString & "</font></b></td>" & _
                "</tr>"

                Dim i As Integer

                ' Lists every illness row. When the table is empty, only the header row and the
                ' closing tag are output.
                For i = 0 To dsIllnessInfant.Tables("IllnessInfant").Rows.Count - 1
                    With dsIllnessInfant.Tables("IllnessInfant").Rows(i)

                        ' IllnessDate goes through CDate, so a missing date abandons the whole
                        ' page. The symptom, doctor name and note use ToString and show empty for
                        ' null values.
                        strHTMLDocument = strHTMLDocument & "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & CDate(.Item("IllnessDate")).ToShortDateString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("IllnessSymptom").ToString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("IllnessDoctorName").ToString & "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & .Item("IllnessNote").ToString & "</font></td></tr>"

                    End With

                Next

                ' Ends the illness table before the shared closing markup is added.
                strHTMLDocument = strHTMLDocument & "</table>"

            End If

            ' The home link is built the same way as on the other pages, and an unquoted href with
            ' spaces would be cut short in the same way.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' Reuses the shared strDocumentName field, overwriting whatever path an earlier writer
            ' left in it; for child "Kid" the name becomes Kid_Health_Infant.html.
            strDocumentName = m_Path & "\" & strChildName & "_Health_Infant.html"

            ' File number 1 is used again, so this must not run while another routine holds that
            ' number open.
            FileOpen(1, strDocumentName, OpenMode.Output)

            PrintLine(1, strHTMLDocument)
            FileClose(1)


            ' Only the bare file name is passed on, matching the other two writers.
            strName = strChildName & "_Health_Infant.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Unlike the other two writers, this handler shows no message box. A failure, such as
            ' a bad date in any row, is recorded only in the debug output, and the user gets no
            ' notice.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLHealthInfant")
        End Try
    End Sub

#End Region
End Class
