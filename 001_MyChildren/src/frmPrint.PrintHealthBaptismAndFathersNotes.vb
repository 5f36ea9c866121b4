' Lays out several printed reports of family records on the shared cPrint printer object. Each
' report reads rows from a form-level DataSet, or from a DataTable passed in, and pairs them with
' captions taken from the first row of the Language table. Every report starts with PrintHeading,
' writes a bold title or caption row, then places values at fixed horizontal positions, checking
' pEndOfPage after each record. When pEndOfPage reports a full page, the report prints a footer
' and returns early. Otherwise it closes the document with a footer and pEndDoc, but only when
' HasMorePages is False. Exceptions go only to the debug output, so the caller sees a normal
' return.
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "PRINT"

    ''' <summary>
    ''' Prints up to three sections, in this order and only where boolPrint1, boolPrint2 or
    ''' boolPrint3 is True: health checks, vaccinations and illnesses. The first two sections each
    ''' close their page with a footer and then open a new page with a fresh heading, so the
    ''' following section starts on its own page. With boolPrint1 False, the vaccinations begin on
    ''' the first page right under the heading.
    ''' </summary>
    Public Sub PrintHealthChild()


        Try
            ' ADD HEADING
            PrintHeading()

            If boolPrint1 = True Then

                ' ADD HEALTH AND CHILD DATA
                Dim i As Integer

                'tabHealthChildControl
                For i = 0 To dsHealthControlChild.Tables("HealthControlChild").Rows.Count - 1

                    ' Each health record takes two rows: a bold caption with the date at x 350,
                    ' then a plain caption followed by the note, wrapped from x 30 to 30 units
                    ' inside the right edge of the page.
                    cPrint.FontBold = True
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString(), 30, True)
                    ' The cast to Date has no null check, so a record without ControlDate throws,
                    ' and the Catch ends the whole printout at that point.
                    cPrint.pPrint(CType(dsHealthControlChild.Tables("HealthControlChild").Rows(i)("ControlDate"), Date).ToShortDateString(), 350, False)
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString(), 30, False)
                    cPrint.pPrintM(dsHealthControlChild.Tables("HealthControlChild").Rows(i)("ControlNote").ToString() & "", 30, cPrint.PageWidth - 30, False, False)
                    ' The empty item at position -1 leaves a blank row between one record and the
                    ' next.
                    cPrint.pPrint("", -1, False)

                    ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                    If cPrint.pEndOfPage(0) = True Then
                        ' On a full page this call ends here, before the section's new-page step
                        ' and before pEndDoc, and the footer is written first so the page is
                        ' complete.
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next

                ' Closes the section: a footer on the current page, then a new page with its own
                ' heading for whichever section follows.
                cPrint.pFooter("")
                cPrint.pNewPage()
                PrintHeading()
            End If


            If boolPrint2 = True Then


                ' ADD VACCINATION CHILD
                Dim i As Integer

                'tabChildVaccination
                For i = 0 To dsVaccinationChild.Tables("VaccinationChild").Rows.Count - 1

                    cPrint.FontBold = True
                    ' Each vaccination gets four caption and value rows: date, doctor and place
                    ' with values at x 350, then the note wrapped below its caption. FontBold is
                    ' switched off after the date, so only the first row is bold.
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label16").ToString(), 30, True)
                    cPrint.pPrint(CType(dsVaccinationChild.Tables("VaccinationChild").Rows(i)("VaccinationDate"), Date).ToShortDateString(), 350, False)
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label14").ToString(), 30, True)
                    cPrint.pPrint(dsVaccinationChild.Tables("VaccinationChild").Rows(i)("VaccinationByDoctor").ToString() & "", 350, False)

                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label13").ToString(), 30, True)
                    cPrint.pPrint(dsVaccinationChild.Tables("VaccinationChild").Rows(i)("VaccinationWhere").ToString() & "", 350, False)

                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label15").ToString(), 30, False)
                    cPrint.pPrintM(dsVaccinationChild.Tables("VaccinationChild").Rows(i)("VaccinationNote").ToString() & "", 30, cPrint.PageWidth - 30, False, False)
                    cPrint.pPrint("", -1, False)

                    ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                    If cPrint.pEndOfPage(0) = True Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next


                cPrint.pFooter("")
                cPrint.pNewPage()
                PrintHeading()
            End If

            If boolPrint3 = True Then


                Dim i As Integer
                ' Illness records differ from the two sections above: the date is optional, and
                ' the symptom and note text wrap from x 350 instead of from the left margin.
                For i = 0 To dsIllnessChild.Tables("IllnessChild").Rows.Count - 1

                    cPrint.FontBold = True
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label10").ToString(), 30, True)

                    ' IsDate guards against a missing date. The single space printed otherwise
                    ' still fills the value position, so the next caption goes to its own row
                    ' exactly as it would after a real date.
                    If IsDate(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessDate")) Then
                        cPrint.pPrint(CType(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessDate"), Date).ToShortDateString(), 350, False)
                    Else
                        cPrint.pPrint(" ", 350, False)
                    End If
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("label21").ToString(), 30, True)
                    cPrint.pPrintM(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessSymptom").ToString() & "", 350, cPrint.PageWidth - 30, False, False)

                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("label9").ToString(), 30, True)
                    cPrint.pPrintM(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessNote").ToString() & "", 350, cPrint.PageWidth - 30, False, False)

                    ' CBool on the IllnessDoctor flag picks the branch. True prints Yes plus a row
                    ' with the doctor's name, and False prints only No. A null flag makes CBool
                    ' throw, and the printout stops in the Catch.
                    If CBool(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessDoctor")) = True Then

                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("chkChildCalledIll").ToString(), 30, True)
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Yes").ToString(), 350, False)

                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label6").ToString(), 30, True)
                        cPrint.pPrint(dsIllnessChild.Tables("IllnessChild").Rows(i)("IllnessDoctorName").ToString() & "", 350, False)

                    Else

                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("chkChildCalledIll").ToString(), 30, True)
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("No").ToString(), 350, False)

                    End If

                    ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                    If cPrint.pEndOfPage(0) = True Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next
            End If

            ' Reached only when no section returned early on a full page. The footer and pEndDoc
            ' run only while HasMorePages is False.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            ' The error goes only to the debug output; the partly built page stays as it is and
            ' the caller gets a normal return.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Prints one table row per pregnancy check, under a bold caption row whose eight columns start
    ''' at x 30, 100, 200, 400, 600, 700, 800 and 1000.
    ''' </summary>
    Public Sub PrintPregnancyControl()


        Try
            ' ADD HEADING
            PrintHeading()

            cPrint.FontBold = True
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString(), 100, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 200, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 400, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label5").ToString(), 600, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label6").ToString(), 700, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label7").ToString(), 800, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label8").ToString(), 1000, False)
            ' The rule under the captions runs from x 30 to 30 units short of PageWidth, the same
            ' margins the wrapped text uses.
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)

            Dim i As Integer

            'tabPregnancyControl
            cPrint.FontBold = False
            ' Blank row separating the rule from the first record.
            cPrint.pPrint("", -1, False)
            For i = 0 To dsPregnancyControl.Tables("PregnancyControl").Rows.Count - 1

                ' Long text columns wrap inside their own column with pPrintM: Results in 200 to
                ' 390, MidwifeComments in 400 to 590 and Questions in 800 to 990, each ending ten
                ' units before the next column starts. OwnNotes, the last column, wraps to the
                ' right margin.
                cPrint.pPrint(CType(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("ControlDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrint(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MidwifeName").ToString() & "", 100, True)

                cPrint.pPrintM(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("Results").ToString() & "", 200, 390, False, True)

                cPrint.pPrintM(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MidwifeComments").ToString() & "", 400, 590, False, True)
                ' Both measurements are right-justified, at 650 and 750, inside the columns that
                ' start at 600 and 700, with value and unit joined by two spaces; for MyWeight 68
                ' and MyWeightDim kg the cell reads "68  kg", aligned on x 650.
                cPrint.pRightJust(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MyWeight").ToString() & "  " & dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MyWeightDim").ToString() & "", 650, True)
                cPrint.pRightJust(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MyTommy").ToString() & "  " & dsPregnancyControl.Tables("PregnancyControl").Rows(i)("MyTommyDim").ToString() & "", 750, True)

                cPrint.pPrintM(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("Questions").ToString() & "", 800, 990, False, True)
                cPrint.pPrintM(dsPregnancyControl.Tables("PregnancyControl").Rows(i)("OwnNotes").ToString() & "", 1000, cPrint.PageWidth - 30, False, False)


                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    ' As in the other reports, a full page ends the call here and pEndDoc is not
                    ' reached on this path.
                    cPrint.pFooter("")
                    Exit Sub
                End If
            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Two-column list of antenatal classes: the date at x 30 and the notes wrapped from x 100 to
    ''' the right margin, under bold captions and a rule.
    ''' </summary>
    Public Sub PrintAntenatal()

        Try
            ' ADD HEADING
            PrintHeading()

            cPrint.FontBold = True
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 100, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False

            Dim i As Integer
            cPrint.pPrint("", -1, False)
            'tabAntenatalClasses
            For i = 0 To dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count - 1

                ' Unlike the other reports, this loop prints no blank row between records, so the
                ' entries follow one another directly.
                cPrint.pPrint(CType(dsAntenatalClasses.Tables("AntenatalClasses").Rows(i)("AntenatalDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrintM(dsAntenatalClasses.Tables("AntenatalClasses").Rows(i)("AntenatalNotes").ToString(), 100, cPrint.PageWidth - 30, False, False)

                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If
            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Prints a single baptism record, row 0 of the Baptism table, as captions at x 30 with values
    ''' from x 300, including the church picture. There is no loop and no pEndOfPage call, and an
    ''' empty Baptism table throws on Rows(0), which stops the printout in the Catch.
    ''' </summary>
    Public Sub PrintBaptism()


        Try
            Dim bmp As System.Drawing.Bitmap
            Dim bytData() As Byte
            Dim img As System.Drawing.Image
            Dim mstr As System.IO.MemoryStream


            ' ADD HEADING
            PrintHeading()

            ' Every call inside the With block goes to cPrint, so CurrentY and PageWidth below are
            ' the printer object's own position and width.
            With cPrint
                .FontBold = True
                ' The title alone is bold at size 12; the body text returns to plain size 10
                ' before the first caption.
                .FontSize = 12
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
                .FontBold = False
                .FontSize = 10
                .pPrint("", -1, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString(), 30, True)

                .pPrint(CType(dsBaptism.Tables("Baptism").Rows(0)("BaptismDate"), Date).ToShortDateString(), 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString(), 30, True)

                .pPrint(TimeText(dsBaptism.Tables("Baptism").Rows(0)("BaptismTime").ToString()), 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 30, True)

                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("BaptismWhere").ToString() & "", 300, .PageWidth - 30, False, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 30, True)

                .pPrint(dsBaptism.Tables("Baptism").Rows(0)("BaptismMinisterName").ToString() & "", 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label5").ToString(), 30, True)

                ' The picture block runs only for a stored value: both Nothing and DBNull are
                ' excluded before the value is used as a byte array.
                If Not dsBaptism.Tables("Baptism").Rows(0)("ChurchPicture") Is Nothing AndAlso Not IsDBNull(dsBaptism.Tables("Baptism").Rows(0)("ChurchPicture")) Then

                    bytData = dsBaptism.Tables("Baptism").Rows(0)("ChurchPicture")
                    ' The image is copied into a new Bitmap before the stream is closed, because
                    ' an Image read with FromStream depends on its stream staying open, while the
                    ' copy does not.
                    mstr = New System.IO.MemoryStream(bytData)
                    img = System.Drawing.Image.FromStream(mstr)
                    Me.Picture1.Image = img
                    bmp = New Bitmap(img)
                    mstr.Close()

                    Me.Picture1.Image = bmp
                    Me.Picture1.Refresh()


                    ' The printout takes Picture1.Image after StretchSourcePictureFromPicture has
                    ' been given the bitmap and the picture box. Whatever that call leaves in
                    ' Picture1 is what gets printed, in a 100 by 110 box at x 300 on the current
                    ' row.
                    StretchSourcePictureFromPicture(bmp, Me.Picture1)

                    .pPrintPicture(Picture1.Image, 300, .CurrentY, 100, 110, False, True)
                End If

                ' CurrentY moves down 110 units, the height given to pPrintPicture, whether or not
                ' a picture was printed. The captions below therefore start at the same place in
                ' both cases: from 400 the next row begins at 510.
                .CurrentY = .CurrentY + 110
                .pPrint("", -1, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame2").ToString(), 30, True)

                .pPrint(dsBaptism.Tables("Baptism").Rows(0)("GodFatherGodMother").ToString() & "", 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame3").ToString(), 30, True)

                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("BaptismAttendees").ToString() & "", 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame4").ToString(), 30, True)

                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("BaptismGifts").ToString() & "", 300, .PageWidth - 30, False, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame5").ToString(), 30, True)

                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("BaptismNotes").ToString() & "", 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label6").ToString(), 30, True)

                .pPrint(dsBaptism.Tables("Baptism").Rows(0)("IWasCalled").ToString() & "", 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label7").ToString(), 30, True)


                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("NameChosenBy").ToString(), 300, .PageWidth - 30, False, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label8").ToString(), 30, True)
                .pPrintM(dsBaptism.Tables("Baptism").Rows(0)("GotTheNameBecause").ToString(), 300, .PageWidth - 30, False, False)


                ' With a single record there is nothing to page through, so the footer and pEndDoc
                ' follow directly when HasMorePages is False.
                If .HasMorePages = False Then
                    .pFooter("")
                    .pEndDoc()
                End If
            End With


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Prints the books of tabBooks as a table. The columns start at 30, 200, 300, 700, 800, 900 and
    ''' 1000, matching the heading row.
    ''' </summary>
    Public Sub PrintBooksInfant(ByVal tabBooks As DataTable)
        Dim i As Integer

        Try

            ' ADD HEADING
            PrintHeading()

            ' The title joins strChildName and the form caption with a dash: a child name N and a
            ' caption C print as "N - C".
            cPrint.pPrint(strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
            cPrint.pPrint("", -1, False)
            cPrint.FontBold = True
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString(), 200, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 300, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 700, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label5").ToString(), 800, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label6").ToString(), 900, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label7").ToString(), 1000, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1, False)


            For i = 0 To tabBooks.Rows.Count - 1

                ' Author and synopsis wrap inside 200 to 300 and 300 to 700, while the name and
                ' the ISBN stay on one line.
                cPrint.pPrint(tabBooks.Rows(i)("BookName").ToString(), 30, True)
                cPrint.pPrintM(tabBooks.Rows(i)("BookAuthor").ToString() & "", 200, 300, False, True)
                cPrint.pPrintM(tabBooks.Rows(i)("BookSynopsis").ToString() & "", 300, 700, False, True)
                cPrint.pPrint(tabBooks.Rows(i)("BookIsbn").ToString() & "", 700, True)

                ' The purchase date is printed at x 830, 30 units into the column whose caption
                ' starts at 800, and only when IsDate accepts it; otherwise that cell stays blank.
                If IsDate(tabBooks.Rows(i)("PurchaseDate")) = True Then


                    cPrint.pPrint(DateText(tabBooks.Rows(i)("PurchaseDate")), 830, False)
                End If

                ' PriceText formats the price, which is right-justified on x 950 inside the column
                ' whose caption starts at 900.
                cPrint.pRightJust(PriceText(tabBooks.Rows(i)("PurchasePrice")), 950, False)

                ' WherePurchased, the last column, wraps from x 1000 to the right margin.
                cPrint.pPrintM(tabBooks.Rows(i)("WherePurchased").ToString() & "", 1000, cPrint.PageWidth - 30, False, False)


                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If
            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Lists the birth notes as a date at x 30 and the note wrapped from x 100 to the right margin,
    ''' under a title, a two-caption bold row and a rule. PrintFatherNotesInfant,
    ''' PrintFatherNotesBabtism and PrintFatherPregnancyNotes use the same layout and differ only in
    ''' the table they read.
    ''' </summary>
    Public Sub PrintFatherNotesBirth()


        ' ADD OTHER FATHERS NOTES
        Try
            ' ADD HEADING
            PrintHeading()

            Dim i As Integer
            cPrint.FontBold = True
            ' Only the title is size 12. The size returns to 10 before the column captions, while
            ' bold stays on until after the rule.
            cPrint.FontSize = 12
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
            cPrint.FontSize = 10
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 100, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1, False)

            'tabFathersNotesBirth
            For i = 0 To dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count - 1

                ' NoteDate is cast without a check, so a note missing its date throws and the
                ' Catch ends the printout.
                cPrint.pPrint(CType(dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i)("NoteDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrintM(dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i)("FathersNote").ToString() & "", 100, cPrint.PageWidth - 30, False, False)

                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If

            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Same layout as PrintFatherNotesBirth, for the infancy or the childhood notes (tabNotes).
    ''' </summary>
    Public Sub PrintFatherNotesInfant(ByVal tabNotes As DataTable)


        Try
            ' ADD HEADING
            PrintHeading()

            Dim i As Integer
            cPrint.FontBold = True
            cPrint.FontSize = 12
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
            cPrint.FontSize = 10
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 100, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1, False)

            'tabFathersNotesInfancy
            For i = 0 To tabNotes.Rows.Count - 1

                cPrint.pPrint(CType(tabNotes.Rows(i)("NoteDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrintM(tabNotes.Rows(i)("FathersNote").ToString() & "", 100, cPrint.PageWidth - 30, False, False)

                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If

            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Baptism notes from FathersNotesBaptism, in the shared date and note layout.
    ''' </summary>
    Public Sub PrintFatherNotesBabtism()


        Try
            ' ADD HEADING
            PrintHeading()

            Dim i As Integer
            cPrint.FontBold = True
            cPrint.FontSize = 12
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
            cPrint.FontSize = 10
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 100, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1, False)

            'tabFathersNotesBaptism
            For i = 0 To dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows.Count - 1

                ' Each note gets one row: the short date at x 30 and the wrapped note text from x
                ' 100.
                cPrint.pPrint(CType(dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows(i)("NoteDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrintM(dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows(i)("FathersNote").ToString() & "", 100, cPrint.PageWidth - 30, False, False)

                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If

            Next

            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Pregnancy notes from FathersNotesPregnancy, in the same date and note layout as the other
    ''' notes reports.
    ''' </summary>
    Public Sub PrintFatherPregnancyNotes()


        ' ADD OTHER FATHERS NOTES
        Try
            ' ADD HEADING
            PrintHeading()

            Dim i As Integer
            cPrint.FontBold = True
            cPrint.FontSize = 12
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString(), 30, False)
            cPrint.FontSize = 10
            cPrint.FontBold = True
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString(), 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString(), 100, False)
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1, False)

            'tabFathersNotesPregnancy
            For i = 0 To dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows.Count - 1

                cPrint.pPrint(CType(dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows(i)("NoteDate"), Date).ToShortDateString(), 30, True)
                cPrint.pPrintM(dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows(i)("FathersNote").ToString() & "", 100, cPrint.PageWidth - 30, False, False)

                ' CHECK FOR END OF PAGE - AND PRINT FOOTER IF NEEDED
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    Exit Sub
                End If

            Next

            ' As elsewhere, pEndDoc runs only when the loop finished without filling a page and
            ' HasMorePages is False.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

End Class
