Imports Microsoft.Office.Interop

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>Font size of the book's text pages (the set-up's other pages font, else 9).</summary>
    Private sngBookFontSize As Single

#Region "Word book - the document"

    ''' <summary>
    ''' Writes the whole book of the chosen child into one Word document: the mother's address in
    ''' the page header, the set-up's front page text, then the 28 sections of the HTML book with
    ''' the same captions and values, each on a new page. Saved as m_Path\&lt;child&gt;_MemoryBook.doc,
    ''' or exported to m_Path\&lt;child&gt;_MemoryBook.pdf when CheckBox2 (PDF) is chosen.
    ''' </summary>
    Private Sub WriteWordBook()
        ' Fixes the order of the book's sections: the loop below calls each Sub once, in this
        ' order, and advances ProgressBar1 by one step after each. A new section goes here at the
        ' position its pages should take. The 28 entries mean 28 progress steps per book.
        Dim wordSections() As Action = {AddressOf WriteWordIamPregnant, AddressOf WriteWordPregnancyControl, AddressOf WriteWordPregnancyNotes,
            AddressOf WriteWordAntenatal, AddressOf WriteWordFathersNotesPregnancy, AddressOf WriteWordBirth, AddressOf WriteWordHospital,
            AddressOf WriteWordFirstPram, AddressOf WriteWordWhenIWasBorn, AddressOf WriteWordFathersNotesBirth, AddressOf WriteWordPicturesBirth,
            AddressOf WriteWordBabtism, AddressOf WriteWordFathersNotesBabtism, AddressOf WriteWordWeightHeight, AddressOf WriteWordTeeth,
            AddressOf WriteWordFirstTime, AddressOf WriteWordFoodhabits, AddressOf WriteWordHealthInfant, AddressOf WriteWordBooksInfant,
            AddressOf WriteWordToysInfant, AddressOf WriteWordFathersNotesInfant, AddressOf WriteWordPicturesInfant, AddressOf WriteWordBirthdays,
            AddressOf WriteWordHealthChild, AddressOf WriteWordBooksChild, AddressOf WriteWordToysChild, AddressOf WriteWordPicturesChild,
            AddressOf WriteWordFathersNotesChild}
        ' Any failure outside the per-section Try ends the run after a Debug.Print, without saving
        ' or exporting. This covers starting Word, the header, the front page, the progress bar
        ' and the final save.
        Try
            ' A Word instance left over from a failed run is dropped first.
            m_wdApp = Nothing
            ' CreateObject binds to Word late by its ProgID, so Word must be installed; m_wdApp
            ' then drives the running instance for every later step.
            m_wdApp = CreateObject("word.application")
            With m_wdApp
                ' Showing Word lets the user watch the document being built; the caption names the
                ' window after the child, as the saved file is named.
                .Visible = True
                .Caption = strChildName & "_MemoryBook"
                ' Doc keeps the new document for WordTable's Doc.Paragraphs.Add and for the final
                ' SaveAs or ExportAsFixedFormat.
                Doc = .Documents.Add()
                ' Print view comes first because Word raises an error when SeekView is set to a
                ' header outside print layout.
                .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
                ' The mother's address heads every page, as it heads every HTML page.
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
                ' Right alignment and size 8 apply only to the header lines typed next; the main
                ' document gets its own alignment and size further down.
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
                .Selection.Font.Size = 8
                ' Only row 0 of MyRecord is read. If the table has no row, this throws into the
                ' outer Catch, and the book is not written.
                With dsMyRec.Tables("MyRecord").Rows(0)
                    ' Each WordText call ends its own paragraph, so the header always has five
                    ' lines; an empty field still leaves a blank line.
                    WordText(.Item("MotherFirstName").ToString & " " & .Item("MotherLastName").ToString)
                    WordText(.Item("Address1").ToString)
                    WordText(.Item("Zip").ToString & " " & .Item("Town").ToString)
                    WordText(.Item("Country").ToString)
                    WordText(.Item("EMail").ToString)
                End With
                ' Returning to the main document is needed before the front page; without it, all
                ' later text would be typed into the page header.
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

                ' The front page: the set-up's text, centred in its font; the other pages take
                ' the set-up's other pages font.
                sngBookFontSize = 9
                ' When SelectbookSetUp returns False, no front page text is typed, and the book
                ' keeps size 9 and the current font.
                If SelectbookSetUp() Then
                    .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                    With dsBookSetUp.Tables("BookSetUp").Rows(0)
                        ' A font name is taken only when it is not empty, and a size only when Val
                        ' gives more than 0. For example, "14" sets 14, while "" or "abc" give 0
                        ' and leave the size unchanged.
                        If .Item("FrontPageFontName").ToString <> "" Then m_wdApp.Selection.Font.Name = .Item("FrontPageFontName").ToString
                        If Val(.Item("FrontPageFontSize").ToString) > 0 Then m_wdApp.Selection.Font.Size = CSng(Val(.Item("FrontPageFontSize").ToString))
                        ' ReportName is typed centred in the front page font, as the only line of
                        ' the front page.
                        WordText(.Item("ReportName").ToString)
                        ' The second page font name is applied at once and stays for the rest of
                        ' the book, because no later step changes the font name. Its size is only
                        ' stored in sngBookFontSize here; it is applied below and by WordSection.
                        If .Item("SecondPageFontName").ToString <> "" Then m_wdApp.Selection.Font.Name = .Item("SecondPageFontName").ToString
                        If Val(.Item("SecondPageFontSize").ToString) > 0 Then sngBookFontSize = CSng(Val(.Item("SecondPageFontSize").ToString))
                    End With
                End If
                ' These two lines run whether or not a set-up was found, so section text always
                ' starts left-aligned at sngBookFontSize.
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.Font.Size = sngBookFontSize
            End With

            ' Each section catches its own errors, so one faulty section does not stop the book.
            For Each wordSection As Action In wordSections
                ' A failing section is only printed and skipped. A section may stop halfway,
                ' leaving its title page with no table.
                Try
                    wordSection()
                Catch ex As Exception
                    Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteWordBook")
                End Try
                ' The bar advances once for every section, including sections whose Select found
                ' nothing. Setting Value above the bar's Maximum throws, and this line lies
                ' outside the inner Try.
                Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                ' DoEvents lets the form repaint the progress bar during the long Word automation;
                ' other queued UI events can also run at this point.
                Application.DoEvents()
            Next

            ' The PDF and the .doc are alternatives: checking CheckBox2 writes only the PDF, and
            ' the Word document itself is not saved.
            If CheckBox2.Checked = True Then
                ' 17 is wdExportFormatPDF; the third argument, True, has Word open the PDF once it
                ' is exported. The remaining arguments export the whole document with its content
                ' and structure tags.
                Doc.ExportAsFixedFormat(m_Path & "\" & strChildName & "_MemoryBook.pdf", 17, True, 0, 0, 1, 1, 0, False, True, 0, True, True, False)
            Else
                ' FileFormat 0 is wdFormatDocument, the .doc format.
                Doc.SaveAs(m_Path & "\" & strChildName & "_MemoryBook.doc", 0)
            End If
            ' Only the reference is cleared. Word is not quit, so the visible document stays open
            ' for the user.
            m_wdApp = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteWordBook")
        End Try
    End Sub

    ''' <summary>
    ''' Starts a section on a new page with its title: the child's name and the strForm caption
    ''' of the section's captions (dsLanguage2), or the name alone for an empty strForm.
    ''' </summary>
    Private Sub WordSection(Optional ByVal strForm As String = "Form")
        ' The default strForm "Form" titles the page with the section's Form caption. WordHealth
        ' passes "" to get the child's name alone.
        Dim strTitle As String = strChildName
        ' For example, with sngBookFontSize 9, the title is typed at 12 as "<child> - <Form
        ' caption>", and size 9 is restored for the body.
        If strForm <> "" Then strTitle = strChildName & " - " & BookLabel(strForm)
        With m_wdApp.Selection
            ' The page break comes first, so every section, including the first after the front
            ' page, starts on a fresh page.
            .InsertBreak(Word.WdBreakType.wdPageBreak)
            .Font.Size = sngBookFontSize + 3
            WordText(strTitle)
            .Font.Size = sngBookFontSize
        End With
    End Sub

    ''' <summary>
    ''' Types one line of text as its own paragraph.
    ''' </summary>
    Private Sub WordText(ByVal strText As String)
        ' Text takes the selection's current font, size and alignment. TypeParagraph ends it, so
        ' the next call starts on a new line.
        m_wdApp.Selection.TypeText(Text:=strText)
        m_wdApp.Selection.TypeParagraph()
    End Sub

    ''' <summary>
    ''' Adds a bordered table with intColumns columns, filled row by row from strCells, and puts
    ''' the selection below it.
    ''' </summary>
    Private Sub WordTable(ByVal intColumns As Integer, ByVal strCells As List(Of String))
        With m_wdApp
            ' Doc.Paragraphs.Add appends an empty paragraph at the end of the document. The table
            ' is then placed at the selection's range, passed as the first argument of Tables.Add.
            Range = Doc.Paragraphs.Add.Range
            ' The row count is a ceiling division: 18 cells in 2 columns give (18+1)\2 = 9 rows,
            ' and 7 cells in 2 columns give 4 rows with the last cell empty. Every caller passes
            ' at least its caption cells, so the count is at least 1.
            oTable1 = Range.Tables.Add(.Selection.Range, (strCells.Count + intColumns - 1) \ intColumns, intColumns)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            For intCell As Integer = 0 To strCells.Count - 1
                ' Cells fill row by row in Word's 1-based numbering. For example, intCell 5 with 2
                ' columns goes to row 5\2+1 = 3, column 5 Mod 2+1 = 2.
                oTable1.Cell(intCell \ intColumns + 1, intCell Mod intColumns + 1).Range.Text = strCells(intCell)
            Next
            ' The insertion point is moved just past the table's end, collapsed, moved down and
            ' given a new paragraph. This makes the next heading or table start below the table
            ' rather than inside its last cell.
            .Selection.SetRange(oTable1.Range.End + 1, oTable1.Range.End + 1)
            .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With
    End Sub

    ''' <summary>
    ''' Caption strColumn of the section's captions, loaded by its Select call.
    ''' </summary>
    Private Function BookLabel(ByVal strColumn As String) As String
        ' Only row 0 of Language2 is read, and its columns are those of the last Select call that
        ' filled dsLanguage2. A caption must therefore be read before the next section's Select; a
        ' missing column throws an ArgumentException that the section's Try catches.
        Return dsLanguage2.Tables("Language2").Rows(0).Item(strColumn).ToString
    End Function

    ''' <summary>
    ''' A dated list (date and note per row) under two captions: the notes, antenatal classes
    ''' and father's notes sections.
    ''' </summary>
    Private Sub WordNotes(ByVal dtNotes As DataTable, ByVal strDateColumn As String, ByVal strNoteColumn As String, ByVal strDateLabel As String, ByVal strNoteLabel As String)
        ' The two captions form the header row, and each note adds one row: n notes give n+1 rows.
        Dim strCells As New List(Of String) From {BookLabel(strDateLabel), BookLabel(strNoteLabel)}
        For Each drNote As DataRow In dtNotes.Rows
            strCells.AddRange({DateText(drNote.Item(strDateColumn)), drNote.Item(strNoteColumn).ToString})
        Next
        ' WordSection reads the Form caption from the same dsLanguage2 as the header cells, so the
        ' title matches the table.
        WordSection()
        WordTable(2, strCells)
    End Sub

    ''' <summary>
    ''' A picture album: name, date and caption of each picture (frmPictures captions).
    ''' </summary>
    Private Sub WordPictures(ByVal dtPictures As DataTable)
        ' The column order here, picture name, date and caption, must match the three values added
        ' for each row below.
        Dim strCells As New List(Of String) From {BookLabel("Label12"), BookLabel("Label4"), BookLabel("Label3")}
        For Each drPicture As DataRow In dtPictures.Rows
            strCells.AddRange({drPicture.Item("PictureName").ToString, DateText(drPicture.Item("PictureDate")), drPicture.Item("PictureCaption").ToString})
        Next
        WordSection()
        WordTable(3, strCells)
    End Sub

    ''' <summary>
    ''' A book list (frmBooks captions Label1-Label7).
    ''' </summary>
    Private Sub WordBooks(ByVal dtBooks As DataTable)
        Dim strCells As New List(Of String)
        ' Captions Label1 to Label7 are taken in number order; they must stay in step with the
        ' seven fields added for each book below.
        For intLabel As Integer = 1 To 7
            strCells.Add(BookLabel("Label" & intLabel))
        Next
        For Each drBook As DataRow In dtBooks.Rows
            With drBook
                ' PurchaseDate and PurchasePrice go through DateText and PriceText; the other five
                ' fields are written as their raw strings.
                strCells.AddRange({.Item("BookName").ToString, .Item("BookAuthor").ToString, .Item("BookSynopsis").ToString, .Item("BookIsbn").ToString,
                                   DateText(.Item("PurchaseDate")), PriceText(.Item("PurchasePrice")), .Item("WherePurchased").ToString})
            End With
        Next
        WordSection()
        WordTable(7, strCells)
    End Sub

    ''' <summary>
    ''' A toy list (frmToys captions Label1-Label5); the picture column names the toy when a
    ''' picture is stored.
    ''' </summary>
    Private Sub WordToys(ByVal dtToys As DataTable)
        Dim strCells As New List(Of String)
        ' The five captions Label1 to Label5 head the columns for name, date, price, note and
        ' picture, in that order.
        For intLabel As Integer = 1 To 5
            strCells.Add(BookLabel("Label" & intLabel))
        Next
        For Each drToy As DataRow In dtToys.Rows
            With drToy
                ' The picture itself is not put into the book. When a picture is stored, the toy's
                ' name stands in its cell; otherwise the cell is empty.
                strCells.AddRange({.Item("ToyName").ToString, DateText(.Item("PurchaseDate")), PriceText(.Item("PurchasePrice")), .Item("ToyNote").ToString,
                                   If(.Item("ToyPicture").ToString <> "", .Item("ToyName").ToString, "")})
            End With
        Next
        WordSection()
        WordTable(5, strCells)
    End Sub

    ''' <summary>
    ''' The health section: checkups, vaccinations and illnesses (frmHealth captions), each part
    ''' only when its Select found rows.
    ''' </summary>
    Private Sub WordHealth(ByVal blnControl As Boolean, ByVal blnVaccination As Boolean, ByVal blnIllness As Boolean, ByVal dtControl As DataTable, ByVal dtVaccination As DataTable, ByVal dtIllness As DataTable)
        ' With no part found, dsLanguage2 still holds another section's captions.
        If Not (blnControl Or blnVaccination Or blnIllness) Then Exit Sub
        ' The page title is the child's name alone. Each part below gets its own FormName heading
        ' as a plain paragraph above its table.
        WordSection("")
        If blnControl = True Then
            ' Checkups use Label1 for the date and Label7 for the note.
            Dim strCells As New List(Of String) From {BookLabel("Label1"), BookLabel("Label7")}
            For Each drControl As DataRow In dtControl.Rows
                strCells.AddRange({DateText(drControl.Item("ControlDate")), drControl.Item("ControlNote").ToString})
            Next
            WordText(BookLabel("FormName1"))
            WordTable(2, strCells)
        End If
        If blnVaccination = True Then
            ' Vaccinations take Label8 as their date caption, not Label1 as the checkups do. The
            ' four captions match the date, doctor, place and note values below.
            Dim strCells As New List(Of String) From {BookLabel("Label8"), BookLabel("Label3"), BookLabel("Label4"), BookLabel("Label7")}
            For Each drVaccination As DataRow In dtVaccination.Rows
                With drVaccination
                    strCells.AddRange({DateText(.Item("VaccinationDate")), .Item("VaccinationByDoctor").ToString, .Item("VaccinationWhere").ToString, .Item("VaccinationNote").ToString})
                End With
            Next
            WordText(BookLabel("FormName2"))
            WordTable(4, strCells)
        End If
        If blnIllness = True Then
            ' Illnesses use Label10, Label21, Label6 and Label9, matching date, symptom, doctor
            ' and note in that order.
            Dim strCells As New List(Of String) From {BookLabel("Label10"), BookLabel("Label21"), BookLabel("Label6"), BookLabel("Label9")}
            For Each drIllness As DataRow In dtIllness.Rows
                With drIllness
                    strCells.AddRange({DateText(.Item("IllnessDate")), .Item("IllnessSymptom").ToString, .Item("IllnessDoctorName").ToString, .Item("IllnessNote").ToString})
                End With
            Next
            WordText(BookLabel("FormName3"))
            WordTable(4, strCells)
        End If
    End Sub

#End Region

#Region "Word book - the sections"

    Private Sub WriteWordIamPregnant()
        ' With no record, the section adds no page; the caller still advances the progress bar.
        If SelectPregnancy() = False Then Exit Sub
        Dim strCells As List(Of String)
        ' Only row 0 is used, so a single pregnancy record per child is assumed here.
        With dsIamPregnant.Tables("IamPregnant").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Frame1"), DateText(.Item("ConfirmationDate")),
                BookLabel("Frame3"), .Item("TestTaken").ToString,
                BookLabel("Frame2"), .Item("DoctorName").ToString,
                BookLabel("Frame4"), .Item("FirstSign").ToString,
                BookLabel("Frame5"), .Item("FirstPersonToKnow").ToString,
                BookLabel("label2"), .Item("FirstPersonReaction").ToString,
                BookLabel("Frame6"), .Item("LaterPersons").ToString,
                BookLabel("label4"), .Item("LaterPersonsReactions").ToString}
            ' A stored scan adds only its TabPage2 caption with an empty value; the image is not
            ' placed in the document.
            If .Item("ScanPicture").ToString <> "" Then strCells.AddRange({BookLabel("TabPage2"), ""})
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordPregnancyControl()
        If SelectPregnancyControl() = False Then Exit Sub
        Dim strCells As New List(Of String)
        ' Eight captions head eight columns. Each control row then supplies eight values in the
        ' same order.
        For intLabel As Integer = 1 To 8
            strCells.Add(BookLabel("Label" & intLabel))
        Next
        For Each drControl As DataRow In dsPregnancyControl.Tables("PregnancyControl").Rows
            With drControl
                ' Measurements are joined to their unit columns with a space. For example,
                ' MyWeight "65" and MyWeightDim "kg" give "65 kg".
                strCells.AddRange({DateText(.Item("ControlDate")), .Item("MidwifeName").ToString, .Item("Results").ToString, .Item("MidwifeComments").ToString,
                                   .Item("MyWeight").ToString & " " & .Item("MyWeightDim").ToString, .Item("MyTommy").ToString & " " & .Item("MyTommyDim").ToString,
                                   .Item("Questions").ToString, .Item("OwnNotes").ToString})
            End With
        Next
        WordSection()
        WordTable(8, strCells)
    End Sub

    Private Sub WriteWordPregnancyNotes()
        ' Pregnancy notes take Label7 for the date column and Label6 for the note; the father's
        ' notes sections use Label3 and Label4.
        If SelectNotes() Then WordNotes(dsPregnancyNotes.Tables("PregnancyNotes"), "NoteDate", "PregnancyNote", "Label7", "Label6")
    End Sub

    Private Sub WriteWordAntenatal()
        ' Antenatal classes use Label2 for the date and Label3 for the notes.
        If SelectAntenatalChild() Then WordNotes(dsAntenatalClasses.Tables("AntenatalClasses"), "AntenatalDate", "AntenatalNotes", "Label2", "Label3")
    End Sub

    Private Sub WriteWordFathersNotesPregnancy()
        If SelectFathersNotesPregnancy() Then WordNotes(dsFathersNotesPregnancy.Tables("FathersNotesPregnancy"), "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    ''' <summary>
    ''' The birth, then the names of the birth pictures under TabPage1, as the HTML birth page.
    ''' </summary>
    Private Sub WriteWordBirth()
        ' Without a birth record, neither the birth table nor the list of birth pictures appears.
        If SelectBirth() = False Then Exit Sub
        Dim strCells As List(Of String)
        With dsBirth.Tables("Birth").Rows(0)
            ' For the sex, an empty Girl value yields chkBoy, because AndAlso skips CBool; CBool
            ' would throw on an empty string. Rows with an empty value stand as sub-headings
            ' inside the two-column table.
            strCells = New List(Of String) From {
                BookLabel("Label1"), DateText(.Item("LabourDate")),
                BookLabel("Label3"), TimeText(.Item("LabourStartAt")),
                BookLabel("Label4"), .Item("LabourWhere").ToString,
                BookLabel("Label5"), .Item("Symptoms").ToString,
                BookLabel("Label6"), DateText(.Item("WentToHospitalDate")),
                BookLabel("Label7"), TimeText(.Item("WentToHospitalTime")),
                BookLabel("Label8"), .Item("WasMetBy").ToString,
                BookLabel("Label9"), .Item("LaburDuration").ToString & " " & .Item("LaburDurationDim").ToString,
                BookLabel("Label10"), DateText(.Item("BirthDate")),
                BookLabel("Label11"), TimeText(.Item("BirthTime")),
                BookLabel("WhatSex"), BookLabel(If(.Item("Girl").ToString <> "" AndAlso CBool(.Item("Girl")), "chkGirl", "chkBoy")),
                BookLabel("Label12"), .Item("EyeColor").ToString,
                BookLabel("Label13"), .Item("HairColor").ToString,
                BookLabel("Frame6"), .Item("BabyWeight").ToString & " " & .Item("BabyWeightDim").ToString,
                BookLabel("Frame7"), .Item("BabyLength").ToString & " " & .Item("BabyLengthDim").ToString,
                BookLabel("TabPage2"), "",
                BookLabel("Label14"), .Item("HospitalName").ToString,
                BookLabel("Label15"), .Item("MidwifeName").ToString,
                BookLabel("Label16"), .Item("NurseNames").ToString,
                BookLabel("Label17"), "",
                BookLabel("TabPage3"), .Item("BirthNotes").ToString}
        End With
        ' The title comes before SelectBirthPictures, so WordSection still reads the birth
        ' captions' Form column rather than the picture captions.
        WordSection()
        ' The caption is read before SelectBirthPictures loads the frmPictures captions.
        Dim strPictures As String = BookLabel("TabPage1")
        ' Each birth picture with stored data adds one row holding its name and an empty second
        ' cell. Rows without picture data are left out.
        If SelectBirthPictures() = True Then
            strCells.AddRange({strPictures, ""})
            For Each drPicture As DataRow In dsBirthPictures.Tables("BirthPictures").Rows
                If drPicture.Item("BirthPicture").ToString <> "" Then strCells.AddRange({drPicture.Item("PictureName").ToString, ""})
            Next
        End If
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordHospital()
        If SelectHospital() = False Then Exit Sub
        Dim strCells As List(Of String)
        With dsHospital.Tables("Hospital").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Frame1"), .Item("DiaryNotes").ToString,
                BookLabel("Frame2"), .Item("AcquaintanceNote").ToString,
                BookLabel("Label1"), DateText(.Item("LeftHospitalDate")),
                BookLabel("Label2"), TimeText(.Item("LeftHospitalHour")),
                BookLabel("Label3"), .Item("DrivenBy").ToString,
                BookLabel("Label4"), .Item("OurCar").ToString}
            ' The car and hospital rows appear only when their pictures are stored, so the table's
            ' row count varies between 13 and 15.
            If .Item("OurCarPic").ToString <> "" Then strCells.AddRange({BookLabel("Label5"), ""})
            If .Item("HospitalPic").ToString <> "" Then strCells.AddRange({BookLabel("Label13"), ""})
            strCells.AddRange({
                BookLabel("Frame4"), "",
                BookLabel("Label6"), .Item("OurAddress").ToString,
                BookLabel("Label7"), TimeText(.Item("CameHomeTime")),
                BookLabel("Label8"), .Item("WasMetBy").ToString,
                BookLabel("Label9"), TimeText(.Item("FirstNightSleptAt")),
                BookLabel("Label10"), .Item("WokeNoOfTimes").ToString,
                BookLabel("Label11"), .Item("FirstToVisit").ToString})
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordFirstPram()
        If SelectPram() = False Then Exit Sub
        Dim strCells As List(Of String)
        With dsFirstPram.Tables("FirstPram").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Label1"), DateText(.Item("PurchaseDate")),
                BookLabel("Label2"), PriceText(.Item("PurchasePrice")),
                BookLabel("Label3"), .Item("PurchaseWhere").ToString,
                BookLabel("Label4"), .Item("Description").ToString}
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordWhenIWasBorn()
        If SelectWhenIWasBorn() = False Then Exit Sub
        Dim strCells As List(Of String)
        ' The currency caption Label5 is appended to every price. Exchange rates get " <Label13>
        ' <Label5>", for example "<rate> <Label13> <currency>".
        Dim strCurrency As String = " " & BookLabel("Label5")
        Dim strRate As String = " " & BookLabel("Label13") & strCurrency
        With dsWhenBorn.Tables("WhenBorn").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Frame1"), .Item("NewsPapers").ToString,
                BookLabel("Frame2"), "",
                BookLabel("Label1"), PriceText(.Item("CostBread")) & strCurrency,
                BookLabel("Label26"), PriceText(.Item("CostMilk")) & strCurrency,
                BookLabel("Label2"), PriceText(.Item("CostNewspaper")) & strCurrency,
                BookLabel("Label3"), PriceText(.Item("CostPetrol")) & " " & .Item("CostPetrolim").ToString & strCurrency,
                BookLabel("Label4"), PriceText(.Item("NormalWageHour")) & strCurrency,
                BookLabel("Frame3"), "",
                BookLabel("Label9"), PriceText(.Item("ExRateYen")) & strRate,
                BookLabel("Label10"), PriceText(.Item("ExRateMark")) & strRate,
                BookLabel("Label11"), PriceText(.Item("ExRateDollar")) & strRate,
                BookLabel("Label12"), PriceText(.Item("ExRateEuro")) & strRate,
                BookLabel("Frame4"), .Item("Fashions").ToString}
            ' FashionPic adds only the Frame5 caption row; the picture itself is not inserted.
            If .Item("FashionPic").ToString <> "" Then strCells.AddRange({BookLabel("Frame5"), ""})
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordFathersNotesBirth()
        ' Father's notes for the birth use the same columns and captions as the other father's
        ' notes sections.
        If SelectFathersNotesBirth() Then WordNotes(dsFathersNotesBirth.Tables("FathersNotesBirth"), "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    Private Sub WriteWordPicturesBirth()
        If SelectBirthPictures() Then WordPictures(dsBirthPictures.Tables("BirthPictures"))
    End Sub

    ''' <summary>
    ''' The christening, then the names of its pictures under TabPage7, as the HTML page.
    ''' </summary>
    Private Sub WriteWordBabtism()
        ' The christening table is only built when SelectBaptism finds a record; without one, the
        ' christening pictures are not listed either.
        If SelectBaptism() = False Then Exit Sub
        Dim strCells As List(Of String)
        With dsBaptism.Tables("Baptism").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Label1"), DateText(.Item("BaptismDate")),
                BookLabel("Label2"), TimeText(.Item("BaptismTime")),
                BookLabel("Label3"), .Item("BaptismWhere").ToString,
                BookLabel("Label4"), .Item("BaptismMinisterName").ToString,
                BookLabel("Frame2"), .Item("GodFatherGodMother").ToString,
                BookLabel("Frame3"), .Item("BaptismAttendees").ToString,
                BookLabel("Frame4"), .Item("BaptismGifts").ToString,
                BookLabel("Frame5"), .Item("BaptismNotes").ToString,
                BookLabel("Label6"), .Item("IWasCalled").ToString,
                BookLabel("Label7"), .Item("NameChosenBy").ToString,
                BookLabel("Label8"), .Item("GotTheNameBecause").ToString}
            If .Item("ChurchPicture").ToString <> "" Then strCells.AddRange({BookLabel("Label5"), ""})
        End With
        ' Here SelectBabtismPictures runs before WordSection, so the title's Form caption comes
        ' from whatever dsLanguage2 holds after that call.
        If SelectBabtismPictures() = True Then
            strCells.AddRange({BookLabel("TabPage7"), ""})
            For Each drPicture As DataRow In dsBaptismPictures.Tables("BaptismPictures").Rows
                ' Only rows with stored picture data are listed, each by name with an empty second
                ' cell.
                If drPicture.Item("BabtismPicture").ToString <> "" Then strCells.AddRange({drPicture.Item("PictureName").ToString, ""})
            Next
        End If
        WordSection()
        WordTable(2, strCells)
    End Sub

    Private Sub WriteWordFathersNotesBabtism()
        If SelectFathersNotesBabtism() Then WordNotes(dsFathersNotesBaptism.Tables("FathersNotesBaptism"), "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    ''' <summary>
    ''' The thirteen checkups of the one WeightLength row: checkup n is captioned TabPage(n+1).
    ''' </summary>
    Private Sub WriteWordWeightHeight()
        If SelectWeightLength() = False Then Exit Sub
        Dim strCells As List(Of String)
        With dsWeightLength.Tables("WeightLength").Rows(0)
            ' The first header cell is empty over the checkup captions column. The length and
            ' weight headers carry their units in brackets, such as "<Label2> (cm)".
            strCells = New List(Of String) From {"", BookLabel("Label1"),
                BookLabel("Label2") & " (" & .Item("LengthDim").ToString & ")",
                BookLabel("Label3") & " (" & .Item("WeightDim").ToString & ")"}
            ' There are 13 checkups plus the header, so the table has 14 rows.
            For intCheck As Integer = 0 To 12
                ' Arithmetic binds tighter than &, so for intCheck 0 the caption is "TabPage1" and
                ' the columns are "0Date", "0Length" and "0Weight".
                strCells.AddRange({BookLabel("TabPage" & intCheck + 1), DateText(.Item(intCheck & "Date")),
                                   .Item(intCheck & "Length").ToString, .Item(intCheck & "Weight").ToString})
            Next
        End With
        WordSection()
        WordTable(4, strCells)
    End Sub

    ''' <summary>
    ''' The teeth: caption Label1_k goes with column Teeth(k+1), lower teeth first.
    ''' </summary>
    Private Sub WriteWordTeeth()
        If SelectTeeth() = False Then Exit Sub
        ' Head1 and Head2 head the two columns; LowerTeeth and UpperTeeth are inserted as
        ' sub-heading rows with an empty value.
        Dim strCells As New List(Of String) From {BookLabel("Head1"), BookLabel("Head2")}
        With dsTeeth.Tables("Teeth").Rows(0)
            ' There are 20 teeth: indexes 0 to 9 fall under LowerTeeth and 10 to 19 under
            ' UpperTeeth.
            For intTooth As Integer = 0 To 19
                If intTooth = 0 Then strCells.AddRange({BookLabel("LowerTeeth"), ""})
                If intTooth = 10 Then strCells.AddRange({BookLabel("UpperTeeth"), ""})
                ' As + binds before &, intTooth 12 reads caption Label1_12 and column "Teeth(13)".
                strCells.AddRange({BookLabel("Label1_" & intTooth), .Item("Teeth(" & intTooth + 1 & ")").ToString})
            Next
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    ''' <summary>
    ''' The first times: caption Frame n goes with the nth date and note column.
    ''' </summary>
    Private Sub WriteWordFirstTime()
        If SelectFirstTime() = False Then Exit Sub
        ' The two name arrays are parallel, with 11 entries each to match the loop 0 To 10. Column
        ' names are used exactly as the table spells them.
        Dim strDates() As String = {"FirstTimeSleep", "FirstTimeSat", "FirstTimeCrawl", "FirstTimeStood", "FirstTimeClap", "FirstTimeVave", "FirstimeSpeak", "FirstTimeWalk", "FirstimeTravel", "FirstTimeHaircut", "FirstChristmasYear"}
        Dim strNotes() As String = {"SleepNote", "SatNote", "CrawlNote", "StoodNote", "ClapNote", "VaveNote", "SpeakNote", "WalkNote", "TravelNote", "HaircutNote", "ChristmasNote"}
        Dim strCells As New List(Of String) From {BookLabel("FirstTimes"), BookLabel("Label1"), BookLabel("Label2")}
        With dsFirstTime.Tables("FirstTime").Rows(0)
            For intFirst As Integer = 0 To 10
                ' For example, intFirst 2 pairs caption Frame3 with FirstTimeCrawl and CrawlNote.
                strCells.AddRange({BookLabel("Frame" & intFirst + 1), DateText(.Item(strDates(intFirst))), .Item(strNotes(intFirst)).ToString})
            Next
        End With
        WordSection()
        WordTable(3, strCells)
    End Sub

    Private Sub WriteWordFoodhabits()
        If SelectFoodHabits() = False Then Exit Sub
        Dim strCells As List(Of String)
        ' The months caption Label6 is appended to the four age values; BestMeal is written
        ' without it.
        Dim strMonths As String = " " & BookLabel("Label6")
        With dsFoodHabits.Tables("FoodHabits").Rows(0)
            strCells = New List(Of String) From {
                BookLabel("Label1"), .Item("BreastfeedMonths").ToString & strMonths,
                BookLabel("Label2"), .Item("DrankOfCupMonths").ToString & strMonths,
                BookLabel("Label3"), .Item("EatPorridgeMonths").ToString & strMonths,
                BookLabel("Label4"), .Item("EatVegetablesMonths").ToString & strMonths,
                BookLabel("Label5"), .Item("BestMeal").ToString}
        End With
        WordSection()
        WordTable(2, strCells)
    End Sub

    ''' <summary>
    ''' WordHealth always receives all three tables, but it only reads those whose Select returned
    ''' True.
    ''' </summary>
    Private Sub WriteWordHealthInfant()
        ' The three Select calls run, in this order, before their data sets are passed on.
        WordHealth(SelectHealthInfant(), SelectVaccinationInfant(), SelectIllnessInfant(),
                   dsHealthControlInfant.Tables("HealthControlInfant"), dsVaccinationInfant.Tables("VaccinationInfant"), dsIllnessInfant.Tables("IllnessInfant"))
    End Sub

    Private Sub WriteWordBooksInfant()
        ' Infant and child books share WordBooks; only the data set differs.
        If SelectBooksInfant() Then WordBooks(dsBooksToRememberInfant.Tables("BooksToRememberInfant"))
    End Sub

    Private Sub WriteWordToysInfant()
        ' Infant and child toys share WordToys and its five columns.
        If SelectToysInfant() Then WordToys(dsToysToRememberInfant.Tables("ToysToRememberInfant"))
    End Sub

    Private Sub WriteWordFathersNotesInfant()
        If SelectFathersNotesInfancy() Then WordNotes(dsFathersNotesInfancy.Tables("FathersNotesInfancy"), "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    Private Sub WriteWordPicturesInfant()
        If SelectPicInfant() Then WordPictures(dsInfancyPictures.Tables("InfancyPictures"))
    End Sub

    ''' <summary>
    ''' The birthdays, each followed by the names of its pictures.
    ''' </summary>
    Private Sub WriteWordBirthdays()
        ' Without birthdays, their pictures are not listed either.
        If SelectBirthDays() = False Then Exit Sub
        ' The three captions are read before the loop, because SelectBirthdayPictures runs once
        ' per birthday inside it.
        Dim strCells As New List(Of String) From {BookLabel("Label4"), BookLabel("Label11"), BookLabel("Label10")}
        For Each drBirthday As DataRow In dsBirthDays.Tables("BirthDays").Rows
            With drBirthday
                strCells.AddRange({DateText(.Item("BirthDayDate")), .Item("BirthDayGuest").ToString, .Item("BirthDayNote").ToString})
                ' LineCounter links a birthday to its pictures. CLng throws on an empty value, and
                ' the section's Try then ends the whole birthdays page.
                If SelectBirthdayPictures(CLng(.Item("LineCounter"))) = True Then
                    For Each drPicture As DataRow In dsBirthDayPictures.Tables("BirthDayPictures").Rows
                        ' Each picture name sits in the middle column of its own row, under its
                        ' birthday, with blank date and note cells.
                        strCells.AddRange({"", drPicture.Item("PictureName").ToString, ""})
                    Next
                End If
            End With
        Next
        WordSection()
        WordTable(3, strCells)
    End Sub

    Private Sub WriteWordHealthChild()
        ' The child's health page follows the same path as the infant's, with the child data sets;
        ' all three Select calls run before WordHealth starts.
        WordHealth(SelectHealthChild(), SelectVaccinationChild(), SelectIllnessChild(),
                   dsHealthControlChild.Tables("HealthControlChild"), dsVaccinationChild.Tables("VaccinationChild"), dsIllnessChild.Tables("IllnessChild"))
    End Sub

    Private Sub WriteWordBooksChild()
        If SelectBooksChild() Then WordBooks(dsBooksToRememberChild.Tables("BooksToRememberChild"))
    End Sub

    Private Sub WriteWordToysChild()
        If SelectToysChild() Then WordToys(dsToysToRememberChild.Tables("ToysToRememberChild"))
    End Sub

    Private Sub WriteWordPicturesChild()
        ' Child pictures reuse the frmPictures layout of WordPictures: name, date and caption per
        ' row.
        If SelectPicturesChild() Then WordPictures(dsChildPictures.Tables("ChildPictures"))
    End Sub

    Private Sub WriteWordFathersNotesChild()
        ' This last section also closes the book; after it, the loop saves the .doc or exports the
        ' PDF.
        If SelectFathersNotesChild() Then WordNotes(dsFathersNotesChild.Tables("FathersNotesChild"), "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

#End Region

End Class
