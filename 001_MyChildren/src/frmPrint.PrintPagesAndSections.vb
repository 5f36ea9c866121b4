' Lays out two of the child-record sections for printing and sends each printed page to the layout
' of the section the user picked. The section radio buttons store the chosen number in lngPrint
' and clear the other section buttons. mPD_BeginPrint calls cPrint.pStartDoc when a print job
' starts. mPD_PrintPage then hands each page's event arguments to cPrint before it calls the
' layout routine for lngPrint. Both layouts share cPrint and its font settings, read captions from
' the first row of the Language table and values from the first row of their own section table,
' and end the document through pFooter and pEndDoc when cPrint reports no more pages.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region " Print - Lang - Weight Height "

    ''' <summary>
    ''' Prints the weight and height section. It prints a bold 12-point title, three column headings
    ''' with the length and weight units beneath them, and a rule. Then come thirteen bold captions,
    ''' each followed by its date, length and weight.
    ''' </summary>
    Public Sub PrintWeightHeight()

        ' Any error goes to debug output and is shown to the user. An empty WeightLength or Language table is one
        ' example, because Rows(0) then throws. Drawing stops at that point, and the footer and
        ' pEndDoc are skipped.
        Try

            ' PrintHeading is called before anything else, so whatever it draws comes above the
            ' section title.
            PrintHeading()

            With cPrint

                ' Font settings are state on cPrint and stay in effect for later calls. That is
                ' why the bold 12-point title is followed at once by a switch back to plain 10
                ' point, which the rest of the page uses.
                .FontBold = True
                .FontSize = 12
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString, 30, False)
                .FontBold = False
                .FontSize = 10

                .pPrint("", -1, False)
                ' The three headings start at x 30, 150 and 250. The left position 30 is also
                ' where every caption and date in this method starts.
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString, 30, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString, 150, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString, 250, False)

                ' The units go at the same x positions 150 and 250 as the Length and Weight
                ' headings, wrapped in parentheses, so a LengthDim of cm prints as (cm).
                .pPrint("(" & dsWeightLength.Tables("WeightLength").Rows(0)("LengthDim").ToString & ")", 150, True)
                .pPrint("(" & dsWeightLength.Tables("WeightLength").Rows(0)("WeightDim").ToString & ")", 250, False)
                ' The rule runs from 30 to PageWidth - 30, giving the same 30-unit margin on both
                ' sides. With a PageWidth of 800 it spans 30 to 770.
                .pLine(30, .PageWidth - 30, 1, True)
                .pPrint("", -1, False)

                .FontBold = True
                ' Each of the thirteen blocks pairs caption column TabPage(n+1) with columns
                ' nDate, nLength and nWeight of the same row, so TabPage1 goes with 0Date and
                ' TabPage13 with 12Date. Adding a period means one more caption column, three more
                ' data columns and one more block.
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage1").ToString, 30, False)
                .FontBold = False
                ' IsDate guards CDate. A DBNull or non-date cell prints no date, while its length
                ' and weight still print. A valid date appears in the short date format of the
                ' current culture.
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("0Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("0Date")).ToShortDateString, 30, True)
                ' pRightJust is given 200 and 300, which is 50 units right of the 150 and 250
                ' where the Length and Weight headings start. A DBNull value becomes an empty
                ' string through ToString, so a missing measurement prints nothing rather than
                ' failing.
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("0Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("0Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage2").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("1Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("1Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("1Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("1Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage3").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("2Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("2Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("2Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("2Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage4").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("3Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("3Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("3Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("3Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage5").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("4Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("4Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("4Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("4Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage6").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("5Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("5Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("5Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("5Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage7").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("6Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("6Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("6Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("6Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage8").ToString, 30, False)
                .FontBold = False
                ' This block tests the cell's text instead of the raw value. For a DBNull cell the
                ' text is empty and IsDate returns False, the same result IsDate gives for DBNull
                ' in the other blocks.
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("7Date").ToString) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("7Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("7Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("7Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage9").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("8Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("8Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("8Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("8Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage10").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("9Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("9Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("9Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("9Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage11").ToString, 30, False)
                .FontBold = False
                ' From this block on the data columns have two-digit prefixes (10 to 12), while
                ' the captions continue as TabPage11 to TabPage13.
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("10Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("10Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("10Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("10Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage12").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("11Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("11Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("11Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("11Weight").ToString, 300, False)

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0)("TabPage13").ToString, 30, False)
                .FontBold = False
                If IsDate(dsWeightLength.Tables("WeightLength").Rows(0)("12Date")) Then .pPrint(CDate(dsWeightLength.Tables("WeightLength").Rows(0)("12Date")).ToShortDateString, 30, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("12Length").ToString, 200, True)
                .pRightJust(dsWeightLength.Tables("WeightLength").Rows(0)("12Weight").ToString, 300, False)

                ' In a single-line If, all statements joined by a colon after Then belong to the
                ' condition. So pFooter and pEndDoc both run only when HasMorePages is False.
                If Not .HasMorePages Then .pFooter("") : .pEndDoc()

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

#Region " Print - Lang - When I Was Born "

    ''' <summary>
    ''' Prints the section about the time of birth. It shows newspaper notes, five amounts (bread,
    ''' milk, newspaper, petrol and an hourly wage), four exchange rates, fashion notes and, when
    ''' one is stored, a fashion picture. Captions start at x 30 and values at x 300.
    ''' </summary>
    Private Sub PrintWhenIWasBorn()

        Try

            PrintHeading()

            With cPrint

                .FontBold = True
                .FontSize = 12
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Form").ToString, 30, False)
                .FontBold = False
                .FontSize = 10

                .pPrint("", -1, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame1").ToString, 30, True)
                ' pPrintM is given 300 and PageWidth - 30, that is, the value column and the same
                ' right margin the rule in PrintWeightHeight uses.
                .pPrintM(dsWhenBorn.Tables("WhenBorn").Rows(0)("NewsPapers").ToString & "", 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame2").ToString, 30, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label1").ToString, 30, True)
                ' Every amount is followed by a space and the Label5 caption. Bread, milk,
                ' newspaper and wage pass through PriceText first.
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("CostBread")) & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label26").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("CostMilk")) & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label2").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("CostNewspaper")) & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label3").ToString, 30, True)
                ' Petrol is built from two raw columns, CostPetrol and CostPetrolim, joined by
                ' spaces without PriceText. A DBNull in either column gives an empty piece between
                ' the spaces.
                .pPrint(dsWhenBorn.Tables("WhenBorn").Rows(0)("CostPetrol").ToString & " " & dsWhenBorn.Tables("WhenBorn").Rows(0)("CostPetrolim").ToString & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label4").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("NormalWageHour")) & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame3").ToString, 30, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label9").ToString, 30, True)
                ' Each exchange rate puts the Label13 caption between the amount and Label5, so
                ' the line reads amount, Label13, Label5, separated by spaces.
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("ExRateYen")) & " " & dsLanguage.Tables("Language").Rows(0)("Label13").ToString & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label10").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("ExRateMark")) & " " & dsLanguage.Tables("Language").Rows(0)("Label13").ToString & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label11").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("ExRateDollar")) & " " & dsLanguage.Tables("Language").Rows(0)("Label13").ToString & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Label12").ToString, 30, True)
                .pPrint(PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0)("ExRateEuro")) & " " & dsLanguage.Tables("Language").Rows(0)("Label13").ToString & " " & dsLanguage.Tables("Language").Rows(0)("Label5").ToString, 300, False)

                ' This is the only caption in the section that gets a colon appended. The fashion
                ' text beside it uses the same pPrintM bounds as the newspaper notes.
                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame4").ToString & ":", 30, True)
                .pPrintM(dsWhenBorn.Tables("WhenBorn").Rows(0)("Fashions").ToString, 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0)("Frame5").ToString, 30, True)


                ' A row without a picture holds DBNull.Value, which IsDBNull detects, so no
                ' picture is drawn and the method goes straight to the footer check. A value that
                ' is not a Byte array makes the CType below throw, and the Catch handles it.
                If Not dsWhenBorn.Tables("WhenBorn").Rows(0)("FashionPic") Is Nothing AndAlso Not IsDBNull(dsWhenBorn.Tables("WhenBorn").Rows(0)("FashionPic")) Then
                    Dim bytBytes() As Byte = CType(dsWhenBorn.Tables("WhenBorn").Rows(0)("FashionPic"), Byte())
                    ' Image.FromStream needs its stream for as long as the image lives. That is
                    ' why a Bitmap copy is made before the stream is closed.
                    Dim ms As New MemoryStream(bytBytes)
                    Dim objMImage As Image = Image.FromStream(ms)
                    ' Whatever image Picture1 held from an earlier call is disposed before it is
                    ' replaced, so repeated printing does not keep old pictures alive.
                    If Picture1.Image IsNot Nothing Then Picture1.Image.Dispose()
                    Picture1.Image = objMImage

                    ' The Bitmap copy holds its own pixel data, so the stream can be closed and
                    ' objMImage disposed afterwards. Picture1 is switched to bmp before objMImage
                    ' is disposed, so it never holds a disposed image.
                    Dim bmp As New Bitmap(objMImage)
                    ms.Close()

                    Picture1.Image = bmp
                    objMImage.Dispose()
                    Picture1.Refresh()

                    ' pPrintPicture takes Picture1.Image as it stands after
                    ' StretchSourcePictureFromPicture has run. It places the picture at x 300,
                    ' like the other values, at cPrint's current vertical position.
                    StretchSourcePictureFromPicture(bmp, Picture1)
                    .pPrintPicture(Picture1.Image, 300, .CurrentY, 100, 110, False, False)
                End If

                ' As in PrintWeightHeight, the footer and end of document come only when cPrint
                ' reports no further pages.
                If Not .HasMorePages Then .pFooter("") : .pEndDoc()

            End With

        Catch ex As Exception
            ' Errors here go to debug output and are shown to the user too. A bad picture or an empty table leaves the
            ' page cut short without a footer.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region


#Region " Print "

    ''' <summary>
    ''' PrintDocument raises BeginPrint once per job, before the first PrintPage, so pStartDoc sets
    ''' up cPrint again for every new job.
    ''' </summary>
    Private Sub mPD_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPD.BeginPrint
        cPrint.pStartDoc()
    End Sub

    ''' <summary>
    ''' Raised once for each page of the job. The layout routine chosen by lngPrint does all of the
    ''' drawing.
    ''' </summary>
    Private Sub mPD_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPD.PrintPage

        ' The event arguments are new for every page, so they are handed to cPrint on each call,
        ' before any layout routine draws.
        cPrint.PrintPage = e

        ' lngPrint comes from the radio button handlers. A number with no Case, such as 10 to 13,
        ' 18, 19, 33 or 35, runs no routine, so the page is sent with nothing drawn. Several
        ' numbers share one routine (5 and 7, 26 and 31, 27 and 32, 28 and 34), so those choices
        ' print the same layout, each with the rows of its own section.
        Select Case lngPrint

            Case 1 : PrintIamPregnant()
            Case 2 : PrintPregnancyControl()
            Case 3 : PrintPregnancyNotes()
            Case 4 : PrintAntenatal()
            Case 5 : PrintRemember()
            Case 6 : PrintFatherPregnancyNotes()
            Case 7 : PrintRemember()
            Case 8 : PrintBirth()
            Case 9 : PrintHospital()

            Case 14 : PrintFirstPram()
            Case 15 : PrintWhenIWasBorn()
            Case 16 : PrintFatherNotesBirth()
            Case 17 : PrintBaptism()
            Case 20 : PrintFatherNotesBabtism()
            Case 21 : PrintWeightHeight()
            Case 22 : PrintTeeth()
            Case 23 : PrintFirstTimes()
            Case 24 : PrintFoodHabits()
            Case 25 : PrintHealthInfant()
            Case 26 : PrintBooksInfant(dsBooksToRememberInfant.Tables("BooksToRememberInfant"))
            Case 27 : PrintToysInfant(dsToysToRememberInfant.Tables("ToysToRememberInfant"))
            Case 28 : PrintFatherNotesInfant(dsFathersNotesInfancy.Tables("FathersNotesInfancy"))

            Case 29 : PrintBirthdays()
            Case 30 : PrintHealthChild()
            Case 31 : PrintBooksInfant(dsBooksToRememberChild.Tables("BooksToRememberChild"))
            Case 32 : PrintToysInfant(dsToysToRememberChild.Tables("ToysToRememberChild"))
            Case 34 : PrintFatherNotesInfant(dsFathersNotesChild.Tables("FathersNotesChild"))

            Case 36 : PrintMidwife()

        End Select

    End Sub

#End Region


#Region " Radio Buttons "


    ''' <summary>
    ''' Selecting section 1 stores 1 in lngPrint for mPD_PrintPage and clears the other section
    ''' buttons. Clearing raises their CheckedChanged events too, but each handler acts only when
    ''' its own button is checked, so lngPrint keeps the new value.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            lngPrint = 1
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            ' CheckBox1 is enabled again, undoing the disabled state that choosing section 33
            ' leaves behind.
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1, for section 2: set lngPrint, clear the others, enable
    ''' CheckBox1.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            lngPrint = 2
            RadioButton1.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1, for section 3.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            lngPrint = 3
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1, for section 4.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            lngPrint = 4
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1, for section 5. mPD_PrintPage sends section 5 to the same
    ''' routine as section 7.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            lngPrint = 5
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1, for section 6.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            lngPrint = 6
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            RadioButton36.Checked = False
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The other section buttons, as RadioButton1-6: the number in the button's name is the
    ''' section (lngPrint); every other section button is cleared. The childhood pictures (33)
    ''' go to Word or HTML only, as the pictures of RadioButton10 and 11.
    ''' </summary>
    Private Sub RadioButtonSection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged, RadioButton8.CheckedChanged, RadioButton9.CheckedChanged, RadioButton14.CheckedChanged, RadioButton15.CheckedChanged, RadioButton16.CheckedChanged, RadioButton17.CheckedChanged, RadioButton20.CheckedChanged, RadioButton21.CheckedChanged, RadioButton22.CheckedChanged, RadioButton23.CheckedChanged, RadioButton24.CheckedChanged, RadioButton25.CheckedChanged, RadioButton26.CheckedChanged, RadioButton27.CheckedChanged, RadioButton28.CheckedChanged, RadioButton29.CheckedChanged, RadioButton30.CheckedChanged, RadioButton31.CheckedChanged, RadioButton32.CheckedChanged, RadioButton33.CheckedChanged, RadioButton34.CheckedChanged, RadioButton35.CheckedChanged
        ' sender is always one of the buttons listed in Handles, so the cast to RadioButton holds.
        Dim rbSection As RadioButton = CType(sender, RadioButton)
        ' CheckedChanged also fires when a button is cleared, so only the button that became
        ' checked does any work.
        If rbSection.Checked = True Then
            ' The section number is the text after "RadioButton" in the control's name. Len gives
            ' 11, so Mid starts at character 12, and RadioButton27 yields 27. Renaming a button
            ' changes its section, and a name with no number after the prefix makes CInt throw,
            ' with no Catch in this handler.
            lngPrint = CInt(Mid(rbSection.Name, Len("RadioButton") + 1))
            ' The list skips the sender, so it alone stays checked. The cleared buttons raise
            ' CheckedChanged as well, but their handlers return at once because those buttons are
            ' no longer checked.
            For Each rbOther As RadioButton In {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8, RadioButton9, RadioButton10, RadioButton11, RadioButton14, RadioButton15, RadioButton16, RadioButton17, RadioButton20, RadioButton21, RadioButton22, RadioButton23, RadioButton24, RadioButton25, RadioButton26, RadioButton27, RadioButton28, RadioButton29, RadioButton30, RadioButton31, RadioButton32, RadioButton33, RadioButton34, RadioButton35, RadioButton36}
                If rbOther IsNot rbSection Then rbOther.Checked = False
            Next
            ' Section 33 disables CheckBox1 and sets CheckBox1 off and CheckBox2 on. Every other
            ' section only enables CheckBox1 again and leaves both checked states as they were.
            If lngPrint = 33 Then
                CheckBox1.Enabled = False
                CheckBox1.Checked = False
                CheckBox2.Checked = True
            Else
                CheckBox1.Enabled = True
            End If
        End If
    End Sub

#End Region

End Class
