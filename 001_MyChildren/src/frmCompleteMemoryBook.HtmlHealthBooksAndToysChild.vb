' Builds three static HTML pages for one child (health records, remembered books and remembered
' toys), writes each to a file under m_Path and passes its file name to UploadFTPFile. Each method
' follows the same path. It rebuilds the shared strHTMLDocument field from scratch and adds the
' address block from row 0 of MyRecord. It adds a table only when the matching Select…Child call
' returns True, and takes its captions from row 0 of Language2. Last come a Home link, the file
' write through file number 1, and the upload. Every method catches its own exceptions and only
' prints them, so a failure in one page does not stop the caller from building the next.
Imports System.Linq
Imports System
Imports System.IO
Imports System.Data

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assembles the health page from up to three optional sections (check-ups, vaccinations,
    ''' illnesses). Each section is written only when its Select call returns True, and each reads
    ''' its rows from its own dataset filled outside this method.
    ''' </summary>
    Private Sub WriteHTMLHealthChild()
        ' The three row variables hold Rows.Count - 1, the last valid index, and serve as For
        ' upper bounds. With zero rows the bound is -1, so each loop body never runs.
        Dim i, k, intHealthControlRows, j, intVaccinationRows, intIllnessRows As Integer
        Dim drHealthControlChild, drVaccinationChild, drIllnessChild As DataRow

        Try
            ' Plain assignment, not concatenation, so any page left in strHTMLDocument by an
            ' earlier Write… call is discarded here.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & _
                " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & _
                "><title>Health</title></head>" & _
                "<body bgcolor=#C0C0C0></head>" & _
                "<body>"
            ' Reads only row 0 of MyRecord. An empty table throws IndexOutOfRangeException into
            ' the Catch, and then no file is written. ToString turns a DBNull column into an empty
            ' string, so a missing field leaves only its surrounding <br>.
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                "<p align=" & Chr(34) & "left" & Chr(34) & ">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & _
                " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
                "<br></font></p>" & _
                "<hr><br>"

            'Health
            If SelectHealthChild() Then

                ' Section heading is the child name followed by FormName1. The table header has
                ' two yellow cells captioned by Label1 and Label7, matching the two cells each
                ' check-up row writes below.
                strHTMLDocument = strHTMLDocument + _
                    "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                    strChildName & " - " & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("FormName1").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & _
                    " cellspacing=" & Chr(34) & "0" & Chr(34) & _
                    " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & _
                    " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & _
                    " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td></tr>"

                ' Example: three check-up rows give intHealthControlRows = 2, so the loop visits
                ' indexes 0, 1 and 2.
                intHealthControlRows = dsHealthControlChild.Tables("HealthControlChild").Rows.Count - 1

                For i = 0 To intHealthControlRows
                    drHealthControlChild = dsHealthControlChild.Tables("HealthControlChild").Rows(i)

                    ' CDate needs ControlDate to hold a date. A DBNull or non-date value throws
                    ' InvalidCastException, which abandons the whole page in the Catch.
                    ' ToShortDateString formats with the current culture's short date pattern, so
                    ' the output varies with the machine's regional settings.
                    strHTMLDocument = strHTMLDocument + _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        CDate(drHealthControlChild.Item("ControlDate")).ToShortDateString & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drHealthControlChild.Item("ControlNote").ToString & _
                        "</font></td></tr>"
                    drHealthControlChild = Nothing
                Next

                ' Closes the check-up table inside the If, so the tag appears only when the
                ' section was written.
                strHTMLDocument = strHTMLDocument + "</table>"

            End If

            'Vaccination
            If SelectVaccinationChild() Then

                ' The leading <br> separates this section from the check-up table. Unlike the
                ' first heading, this one carries no child name, only FormName2. The four captions
                ' Label8, Label3, Label4 and Label7 line up with the date, doctor, place and note
                ' cells written per row.
                strHTMLDocument = strHTMLDocument + _
                    "<br>" & _
                    "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                     dsLanguage2.Tables("Language2").Rows(0).Item("FormName2").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & _
                    " cellspacing=" & Chr(34) & "0" & Chr(34) & _
                    " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & _
                    " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & _
                    " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td></tr>"

                ' Same bound rule as the check-up loop: Rows.Count - 1, with no iterations when
                ' the table is empty.
                intVaccinationRows = dsVaccinationChild.Tables("VaccinationChild").Rows.Count - 1

                For j = 0 To intVaccinationRows
                    drVaccinationChild = dsVaccinationChild.Tables("VaccinationChild").Rows(j)

                    ' VaccinationDate goes through CDate like ControlDate, so a null or non-date
                    ' value ends the page build in the Catch. The other three columns use ToString
                    ' and render DBNull as an empty cell.
                    strHTMLDocument = strHTMLDocument + _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        CDate(drVaccinationChild.Item("VaccinationDate")).ToShortDateString & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drVaccinationChild.Item("VaccinationByDoctor").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drVaccinationChild.Item("VaccinationWhere").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drVaccinationChild.Item("VaccinationNote").ToString & _
                    "</font></td></tr>"
                    drVaccinationChild = Nothing
                Next
            End If

            'Illness
            If SelectIllnessChild() Then
                ' Spacer before the illness heading, added separately rather than inside the
                ' heading string as in the vaccination block.
                strHTMLDocument = strHTMLDocument + "<br>"

                ' Four captions (Label10, Label21, Label6, Label9) correspond, in that order, to
                ' the date, symptom, doctor name and note cells of each illness row.
                strHTMLDocument = strHTMLDocument + _
                    "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("FormName3").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "0" & Chr(34) & _
                    " cellspacing=" & Chr(34) & "0" & Chr(34) & _
                    " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & _
                    " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & _
                    " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label10").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label21").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label9").ToString & "</font></b></td></tr>"

                ' Example: one illness row gives intIllnessRows = 0, so the loop runs exactly once
                ' with k = 0.
                intIllnessRows = dsIllnessChild.Tables("IllnessChild").Rows.Count - 1

                For k = 0 To intIllnessRows
                    drIllnessChild = dsIllnessChild.Tables("IllnessChild").Rows(k)

                    ' IllnessDate must convert with CDate, and a failure sends control to the
                    ' Catch before anything is saved.
                    strHTMLDocument = strHTMLDocument + _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        CDate(drIllnessChild.Item("IllnessDate")).ToShortDateString & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drIllnessChild.Item("IllnessSymptom").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drIllnessChild.Item("IllnessDoctorName").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drIllnessChild.Item("IllnessNote").ToString & _
                    "</font></td></tr>"
                    drIllnessChild = Nothing
                Next

                ' Closes the illness table only when that section was written.
                strHTMLDocument = strHTMLDocument + "</table>"
            End If

            ' Appended whatever sections ran. The Home link's href is strHtmlFolderPath + child
            ' name + "_index.html", written without quotes, and its text is the Home column from
            ' row 0 of the Language dataset, not Language2.
            strHTMLDocument = strHTMLDocument + _
                        "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & _
                dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & _
                "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' The local file is named <child>_Health_Child.html in m_Path. The same name, without
            ' the folder, is later given to UploadFTPFile, so the two must stay in step.
            strDocumentName = m_Path & "\" & strChildName & _
            "_Health_Child.html"
            ' File number 1 is hard-coded and also used by the books and toys methods, so each
            ' must close it before another opens it. OpenMode.Output creates the file or truncates
            ' an existing one.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole page as a single line followed by a line terminator.
            PrintLine(1, strHTMLDocument)

            FileClose(1)

            ' strName is a shared field and receives only the bare file name.
            strName = strChildName & "_Health_Child.html"
            UploadFTPFile(strName)
        Catch Ex As Exception
            ' Exceptions are swallowed here: the caller receives no signal, and Debug.Print output
            ' appears only in builds where DEBUG is defined. Any step after the failing one,
            ' including the file write and upload, is skipped.
            Debug.Print(Ex.Message & vbCrLf & Ex.StackTrace & " - " & "frmCompleteMemoryBook: WriteHTMLHealthChild")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the books page: the same header and footer pattern as the health page, but with one
    ''' seven-column table filled from BooksToRememberChild when SelectBooksChild returns True.
    ''' </summary>
    Private Sub WriteHTMLBooksChild()
        Dim i As Integer
        Dim drBooksChild As DataRow

        Try

            ' Replaces any earlier page held in strHTMLDocument. Only the title differs from the
            ' health page.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & _
                " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & _
                "><title>Books - Child</title></head>" & _
                "<body bgcolor=#C0C0C0></head>" & _
                "<body>"
            ' The same row-0 address block as the other two pages; an empty MyRecord table ends
            ' this method in its Catch.
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                "<p align=" & Chr(34) & "left" & Chr(34) & ">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & _
                " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
                "<br></font></p>" & _
                "<hr><br>"

            ' Without a True result the page still gets the address block, footer and Home link,
            ' just no books table.
            If SelectBooksChild() Then
                ' The heading uses the Form column rather than a FormNameN column. Cell padding
                ' and spacing are 2 here, versus 0 on the health page. The seven captions Label1
                ' to Label7 match the seven cells per book row: name, author, synopsis, ISBN,
                ' purchase date, price and place of purchase.
                strHTMLDocument = strHTMLDocument + _
                    "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                    strChildName & " - " & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "2" & Chr(34) & _
                    " cellspacing=" & Chr(34) & "2" & Chr(34) & _
                    " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & _
                    " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & _
                    " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td></tr>"

                ' VB evaluates the To expression once before the loop starts, so the row count is
                ' fixed for the whole loop. With no rows, the bound is -1 and no data rows are
                ' added.
                For i = 0 To dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count - 1

                    drBooksChild = dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(i)

                    ' An empty purchase date or price leaves its cell empty. The price goes
                    ' through PriceText with m_strNumberFormat, so every price on the page uses the
                    ' same number pattern.
                    strHTMLDocument = strHTMLDocument + _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drBooksChild.Item("BookName").ToString & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drBooksChild.Item("BookAuthor").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drBooksChild.Item("BookSynopsis").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drBooksChild.Item("BookIsbn").ToString & _
                            "</font></td>" & _
                            "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        DateText(drBooksChild.Item("PurchaseDate")) & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        PriceText(drBooksChild.Item("PurchasePrice")) & _
                        "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                        " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                        drBooksChild.Item("WherePurchased").ToString & _
                        "</font></td></tr>"


                    drBooksChild = Nothing
                Next

            End If

            ' Adds the table close tag and the Home link, built from the same folder, child name
            ' and Home caption as on the health page.
            strHTMLDocument = strHTMLDocument + _
                            "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & _
                    dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & _
                    "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' Local name <child>_Books_Child.html in m_Path. The bare form set in strName below
            ' must match it.
            strDocumentName = m_Path & "\" & strChildName & _
            "_Books_Child.html"
            ' Reuses file number 1 in Output mode, overwriting an earlier books page for the same
            ' child.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Books_Child.html"
            ' Receives only the file name, not the full path built into strDocumentName.
            UploadFTPFile(strName)
        Catch Ex As Exception
            ' Logs and swallows the exception as the health method does, so a failed books page
            ' does not stop the caller.
            Debug.Print(Ex.Message & vbCrLf & Ex.StackTrace & " - " & "frmCompleteMemoryBook: WriteHTMLBooksChild")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the toys page. Besides the text cells, each toy with a stored picture has its bytes
    ''' turned into a bitmap through Picture2, saved as a .jpg in m_Path, uploaded, deleted locally
    ''' and referenced by an img tag.
    ''' </summary>
    Private Sub WriteHTMLToysChild()
        Dim i As Integer
        ' dr and drToysChild are both set from the same row index i, so the picture bytes and the
        ' text cells come from one record.
        Dim dr, drToysChild As DataRow
        Dim bytes As Byte()
        Dim img As Image
        Dim ms As MemoryStream
        Dim Bitmap As Bitmap
        Dim strNewPicture As String

        Try
            ' Replaces whatever page the field held; only the title differs from the other two
            ' pages.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & _
                " content=" & Chr(34) & "text/html; charset=windows-1252" & Chr(34) & _
                "><title>Toys - Child</title></head>" & _
                "<body bgcolor=#C0C0C0></head>" & _
                "<body>"
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                "<p align=" & Chr(34) & "left" & Chr(34) & ">" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & _
                " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
                "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
                "<br></font></p>" & _
                "<hr><br>"
            ' When SelectToysChild returns False, the page holds only the address block, footer
            ' and Home link.
            If SelectToysChild() Then
                ' Cell padding and spacing are 3. Five captions, Label1 to Label5, head four text
                ' cells per toy plus the picture cell added in the If below.
                strHTMLDocument = strHTMLDocument + _
                    "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & _
                    strChildName & " - " & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "3" & Chr(34) & _
                    " cellspacing=" & Chr(34) & "3" & Chr(34) & _
                    " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & _
                    " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & _
                    " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & _
                    "<tr><td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=" & Chr(34) & "7%" & Chr(34) & _
                    " align=" & Chr(34) & "center" & Chr(34) & _
                    " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & _
                    "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td></tr>"

                ' Fixed upper bound Rows.Count - 1. Example: two toys give the range 0 To 1.
                For i = 0 To dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count - 1

                    drToysChild = dsToysToRememberChild.Tables("ToysToRememberChild").Rows(i)

                    ' An empty purchase date or price leaves its cell empty. ToyName and ToyNote
                    ' get a trailing space, so an empty value still produces a cell with content.
                    strHTMLDocument = strHTMLDocument + _
                        "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drToysChild.Item("ToyName").ToString & " " & _
                            "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            DateText(drToysChild.Item("PurchaseDate")) & _
                            "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "right" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            PriceText(drToysChild.Item("PurchasePrice")) & _
                            "</font></td>" & _
                        "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & _
                            " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & _
                            drToysChild.Item("ToyNote").ToString & " " & _
                            "</font></td>"


                    ' A DBNull picture has an empty ToString, so such rows skip the image work. A
                    ' stored byte array gives a non-empty type name and enters the block.
                    If drToysChild.Item("ToyPicture").ToString <> "" Then

                        ' The picture file name comes from ToyName, not from any id. Two toys
                        ' whose cleaned names match, such as "Red car" and "Red_car" (both
                        ' Red_car), produce the same Red_car.jpg and the same img src.
                        strNewPicture = drToysChild.Item("ToyName").ToString

                        ' Spaces become underscores, and the Danish letters ø, æ and å (lower and
                        ' upper case) become two-letter ASCII forms. Example: "Lille bjørn"
                        ' becomes "Lille_bjoern", giving Lille_bjoern.jpg. Characters not allowed
                        ' in file names become underscores.
                        strNewPicture = Replace(strNewPicture, " ", "_")
                        strNewPicture = Replace(strNewPicture, "ø", "oe")
                        strNewPicture = Replace(strNewPicture, "æ", "ae")
                        strNewPicture = Replace(strNewPicture, "å", "aa")
                        strNewPicture = Replace(strNewPicture, "Ø", "Oe")
                        strNewPicture = Replace(strNewPicture, "Æ", "Ae")
                        strNewPicture = Replace(strNewPicture, "Å", "Aa")
                        ' Runs after the letter replacements, so it sees the already-converted
                        ' text. Example: "Car/Bus" becomes "Car_Bus" on systems where "/" is
                        ' invalid in file names.
                        For Each c As Char In Path.GetInvalidFileNameChars()
                            strNewPicture = strNewPicture.Replace(c, "_"c)
                        Next

                        dr = dsToysToRememberChild.Tables("ToysToRememberChild").Rows(i)
                        ' The implicit conversion requires ToyPicture to hold a Byte array. Any
                        ' other type throws InvalidCastException into the Catch.
                        bytes = dr("ToyPicture")

                        ms = New MemoryStream(bytes)
                        ' Bytes that are not a recognised image format make FromStream throw
                        ' ArgumentException, which abandons the page.
                        img = Image.FromStream(ms)

                        Picture2.Image = img

                        ' An image from FromStream depends on its stream staying open. Copying it
                        ' into a new Bitmap detaches the copy, which is why ms can be closed and
                        ' img disposed right after.
                        Bitmap = New Bitmap(img)
                        ms.Close()

                        ' The control is switched to the copy before img is disposed, so Picture2
                        ' never holds a disposed image.
                        Picture2.Image = Bitmap
                        img.Dispose()

                        Picture2.Refresh()
                        ' Save reads Picture2.Image after this call, so whatever image the control
                        ' holds once StretchSourcePictureFromPicture returns is what ends up in
                        ' the file.
                        StretchSourcePictureFromPicture(Bitmap, Picture2)
                        ' The path is m_Path + name + ".jpg", the same file that the upload and
                        ' delete below refer to.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strNewPicture & ".jpg"))

                        UploadFTPFile(strNewPicture & ".jpg")
                        ' The local copy exists only around the UploadFTPFile call. The page
                        ' points to strHtmlFolderPath, not to m_Path.
                        File.Delete(m_Path & "\" & strNewPicture & ".jpg")
                        ' The control is cleared before the bitmap is disposed, leaving no
                        ' reference to a disposed object in Picture2.
                        Picture2.Image = Nothing
                        Bitmap.Dispose()
                        ' The img tag uses a fixed display size of 200 by 210 pixels whatever the
                        ' bitmap's own size. This cell and the row's closing tag are added only
                        ' for toys with a picture.
                        strHTMLDocument = strHTMLDocument + _
                            "<td><img src=" & strHtmlFolderPath & strNewPicture & ".jpg width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & ">" & "</td></tr>"
                    End If
                    drToysChild = Nothing
                Next


            End If

            ' Closes the table and adds the Home link, built the same way as on the other two
            ' pages.
            strHTMLDocument = strHTMLDocument + _
                    "</table><br><br><font size=" & Chr(34) & "3" & Chr(34) & "><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & _
            dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & _
            "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' Local name <child>_Toys_Child.html in m_Path. strName below must stay in step with
            ' it.
            strDocumentName = m_Path & "\" & strChildName & _
            "_Toys_Child.html"
            ' File number 1 again, in Output mode; the earlier toys page for this child is
            ' overwritten.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Toys_Child.html"
            ' Passes the bare page name to UploadFTPFile. The pictures were passed earlier, inside
            ' the loop.
            UploadFTPFile(strName)
        Catch Ex As Exception
            ' Any failure, including picture decoding, lands here. A failure after some pictures
            ' were uploaded leaves those uploads in place while this page is not written.
            Debug.Print(Ex.Message & vbCrLf & Ex.StackTrace & " - " & "frmCompleteMemoryBook: WriteHTMLToysChild")
        End Try

    End Sub

End Class
