' Prints the pregnancy and early-childhood sections of a child's diary through the shared cPrint
' object, one public method per section. Each method calls PrintHeading first, then lays out
' captions taken from row 0 of the Language table beside values taken from row 0, or from every
' row, of that section's dataset. The picture sections decode stored image bytes into Picture1 and
' print from there. A method ends the document with pFooter and pEndDoc only when HasMorePages is
' False. The list sections stop at a full page after printing just the footer, and any exception
' goes to Debug.Print, ending that section's output where it happened.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.IO

Imports System.Drawing.Text

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the single pram record: purchase date and price through DateText and PriceText, place
    ''' and description wrapped as free text, then the stored picture when the PramPicture column
    ''' holds bytes.
    ''' </summary>
    Public Sub PrintFirstPram()
        Dim m_objBitmap As Bitmap
        Dim ImageLogo As System.Drawing.Image
        Dim LogoByteArray As Byte()
        Dim Str As IO.MemoryStream

        Try
            ' PrintHeading comes before any cPrint output, as it does in every method here, so the
            ' heading is always the first thing placed for the section.
            PrintHeading()

            With cPrint
                .FontBold = True
                .FontSize = 12
                ' Every method reads generic keys such as Form, Label1 and Frame1 from Language
                ' row 0 with a different meaning in each, so the captions printed are whatever
                ' language rows are loaded when the method runs.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Form").ToString(), 30, False)

                .FontBold = False
                .FontSize = 10

                .pPrint("", -1, False)
                ' Each label/value row prints its caption at x 30 with the flag True and then its
                ' value at x 300 with False; every two-part row in this file pairs the flags that
                ' way.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString(), 30, True)
                .pPrint(DateText(dsFirstPram.Tables("FirstPram").Rows(0).Item("PurchaseDate")), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString(), 30, True)
                .pPrint(PriceText(dsFirstPram.Tables("FirstPram").Rows(0).Item("PurchasePrice")), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString(), 30, True)
                ' pPrintM wraps long text between x 300 and PageWidth - 30; with a PageWidth of
                ' 800 the text runs in a band from 300 to 770.
                .pPrintM(dsFirstPram.Tables("FirstPram").Rows(0).Item("PurchaseWhere").ToString(), 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString(), 30, True)
                .pPrintM(dsFirstPram.Tables("FirstPram").Rows(0).Item("Description").ToString(), 300, .PageWidth - 30, False, False)

                .pPrint("", -1, False)

                '' Check if there is any picture there
                If dsFirstPram.Tables("FirstPram").Rows(0).Item("PramPicture") IsNot Nothing AndAlso Not IsDBNull(dsFirstPram.Tables("FirstPram").Rows(0).Item("PramPicture")) Then
                    LogoByteArray = dsFirstPram.Tables("FirstPram").Rows(0).Item("PramPicture")
                    Str = New MemoryStream(LogoByteArray)

                    ImageLogo = Image.FromStream(Str)
                    Me.Picture1.Image = ImageLogo

                    ' An image from Image.FromStream keeps needing its stream, so the pixels are
                    ' copied into a new Bitmap first; only after that copy can the stream be
                    ' closed on the next line while the picture is still shown and printed.
                    m_objBitmap = New Bitmap(ImageLogo)
                    Str.Close()
                    Me.Picture1.Image = m_objBitmap
                    Me.Picture1.Refresh()

                    ' What gets printed is whatever Picture1.Image holds after
                    ' StretchSourcePictureFromPicture returns, not necessarily m_objBitmap itself.
                    MasterKid.StretchSourcePictureFromPicture(m_objBitmap, Me.Picture1)

                    ' The picture is placed at x 300 from the current vertical position in a 100
                    ' by 110 box.
                    .pPrintPicture(Me.Picture1.Image, 300, .CurrentY, 100, 110, False, False)
                End If

                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then
                    ' When HasMorePages is True the method returns without a footer or pEndDoc,
                    ' leaving the document open.
                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With
        Catch ex As Exception
            ' Debug.Print runs only in debug builds, so in a release build a failure here leaves
            ' no trace. An example is an empty FirstPram table. The
            ' failure skips the rest of the page, the footer and pEndDoc.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Prints eleven milestones from the single FirstTime record, each stored as a date column and
    ''' a note column, as rows of caption, date and wrapped note.
    ''' </summary>
    Public Sub PrintFirstTimes()
        Try
            PrintHeading()

            With cPrint
                .FontBold = True
                .FontSize = 12
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Form").ToString(), 30, False)

                .FontSize = 10

                .pPrint("", -1, False)
                ' The heading captions sit at x 30, 300 and 400, the same positions used by each
                ' milestone row's caption, date and note below.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("FirstTimes").ToString(), 30, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString(), 300, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString(), 400, False)

                ' The rule spans the margins from x 30 to PageWidth - 30 and is drawn under the
                ' heading while bold is still on.
                .pLine(30, .PageWidth - 30, 1, True)
                .pPrint("", -1, False)

                ' Bold is switched off only after the heading and rule, so all milestone rows
                ' print in regular weight.
                .FontBold = False
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString(), 30, True)
                ' A milestone not reached yet has no date and prints an empty date.
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeSleep")), 300, True)
                ' Notes wrap from x 400 to PageWidth - 30; with a PageWidth of 800 each note gets
                ' a 370-unit band.
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("SleepNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeSat")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("SatNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeCrawl")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("CrawlNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeStood")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("StoodNote").ToString(), 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeClap")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("ClapNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame6").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeVave")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("VaveNote").ToString(), 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame7").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstimeSpeak")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("SpeakNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame8").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeWalk")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("WalkNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame9").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstimeTravel")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("TravelNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame10").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstTimeHaircut")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("HaircutNote").ToString() & "", 400, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame11").ToString(), 30, True)
                .pPrint(DateText(dsFirstTime.Tables("FirstTime").Rows(0).Item("FirstChristmasYear")), 300, True)
                .pPrintM(dsFirstTime.Tables("FirstTime").Rows(0).Item("ChristmasNote").ToString() & "", 400, .PageWidth - 30, False, False)

                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then

                    ' Reached after the last milestone, Frame11, whose date also goes through
                    ' DateText.
                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the food habits record: a bold italic title with the child's name, four month counts
    ''' and a wrapped best-meal text, all at 8 point.
    ''' </summary>
    Public Sub PrintFoodHabits()
        Try
            PrintHeading()

            With dsBirthDays


                With cPrint
                    .FontBold = True
                    .FontSize = 12
                    .FontItalic = True
                    ' The title is strChildName, then " - ", then the FormName caption, on one
                    ' line at x 30.
                    .pPrint(strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("FormName").ToString(), 30, False)

                    .FontBold = False
                    .FontItalic = False
                    .pPrint("", -1, False)

                    .pPrint("", -1, False)

                    ' From here each row has a bold caption at x 30 and a regular-weight value at
                    ' x 350; FontBold is toggled around every caption.
                    .FontSize = 8
                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString(), 30, True)
                    .FontBold = False
                    ' Each month count is followed by a space and the Label6 text as its unit: a
                    ' stored 6 prints as "6 " plus Label6, and a DBNull converts to an empty
                    ' string, so only the unit text appears.
                    .pPrint(dsFoodHabits.Tables("FoodHabits").Rows(0).Item("BreastfeedMonths").ToString() & " " & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 350, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString(), 30, True)
                    .FontBold = False
                    .pPrint(dsFoodHabits.Tables("FoodHabits").Rows(0).Item("DrankOfCupMonths").ToString() & " " & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 350, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString(), 30, True)
                    .FontBold = False
                    .pPrint(dsFoodHabits.Tables("FoodHabits").Rows(0).Item("EatPorridgeMonths").ToString() & " " & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 350, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString(), 30, True)
                    .FontBold = False
                    .pPrint(dsFoodHabits.Tables("FoodHabits").Rows(0).Item("EatVegetablesMonths").ToString() & " " & dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 350, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString(), 30, True)
                    .FontBold = False
                    ' BestMeal is wrapped between x 350 and PageWidth - 30 because it can run
                    ' longer than one line.
                    .pPrintM(dsFoodHabits.Tables("FoodHabits").Rows(0).Item("BestMeal").ToString() & "", 350, .PageWidth - 30, False, False)

                End With
            End With

            ' The footer check runs once, after every row has been placed.
            With cPrint
                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then
                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the single Hospital record, including the car picture. Date and time columns go
    ''' through CDate, so a DBNull in any of them raises an InvalidCastException; the Catch absorbs
    ''' it, and the rows after it, the footer and pEndDoc are not printed.
    ''' </summary>
    Public Sub PrintHospital()
        Dim m_objBitmap As Bitmap
        Dim ImageLogo As System.Drawing.Image
        Dim LogoByteArray As Byte()
        Dim Str As IO.MemoryStream

        Try
            PrintHeading()

            With cPrint
                .FontBold = True
                .FontSize = 12
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Form").ToString(), 30, False)

                .FontBold = False
                .FontSize = 10

                .pPrint("", -1, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString(), 30, True)
                .pPrintM(dsHospital.Tables("Hospital").Rows(0).Item("DiaryNotes").ToString() & "", 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString(), 30, True)
                .pPrintM(dsHospital.Tables("Hospital").Rows(0).Item("AcquaintanceNote").ToString(), 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString(), 30, True)
                ' ToShortDateString and ToShortTimeString format with the current culture's short
                ' patterns.
                .pPrint(CDate(dsHospital.Tables("Hospital").Rows(0).Item("LeftHospitalDate")).ToShortDateString(), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString(), 30, True)
                .pPrint(CDate(dsHospital.Tables("Hospital").Rows(0).Item("LeftHospitalHour")).ToShortTimeString(), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString(), 30, True)
                .pPrint(dsHospital.Tables("Hospital").Rows(0).Item("DrivenBy").ToString() & "", 300, False)


                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString(), 30, True)
                .pPrintM(dsHospital.Tables("Hospital").Rows(0).Item("OurCar").ToString(), 300, .PageWidth - 30, False, False)


                ' Label5 is printed with False, unlike the other captions, and the picture is then
                ' placed at the CurrentY that follows it.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString(), 30, False)

                '' Check if there is any picture there
                If dsHospital.Tables("Hospital").Rows(0).Item("OurCarPic") IsNot Nothing AndAlso Not IsDBNull(dsHospital.Tables("Hospital").Rows(0).Item("OurCarPic")) Then
                    LogoByteArray = dsHospital.Tables("Hospital").Rows(0).Item("OurCarPic")
                    Str = New MemoryStream(LogoByteArray)

                    ImageLogo = Image.FromStream(Str)
                    Me.Picture1.Image = ImageLogo

                    m_objBitmap = New Bitmap(ImageLogo)
                    Str.Close()
                    Me.Picture1.Image = m_objBitmap
                    Me.Picture1.Refresh()

                    MasterKid.StretchSourcePictureFromPicture(m_objBitmap, Me.Picture1)

                    .pPrintPicture(Me.Picture1.Image, 300, .CurrentY, 100, 110, False, True)
                End If

                ' CurrentY moves down by 110, the picture box height, whether or not a picture was
                ' printed, so Label6 and every row after it land in the same place in both cases.
                .CurrentY = .CurrentY + 110
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 30, True)
                .pPrint(dsHospital.Tables("Hospital").Rows(0).Item("OurAddress").ToString() & "", 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString(), 30, True)
                .pPrint(CDate(dsHospital.Tables("Hospital").Rows(0).Item("CameHomeTime")).ToShortTimeString(), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label8").ToString(), 30, True)
                .pPrintM(dsHospital.Tables("Hospital").Rows(0).Item("WasMetBy").ToString(), 300, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label9").ToString(), 30, True)
                .pPrint(CDate(dsHospital.Tables("Hospital").Rows(0).Item("FirstNightSleptAt")).ToShortTimeString(), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label10").ToString(), 30, True)
                ' WokeNoOfTimes is printed exactly as stored, with no unit text appended.
                .pPrint(dsHospital.Tables("Hospital").Rows(0).Item("WokeNoOfTimes").ToString(), 300, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label11").ToString(), 30, True)
                .pPrintM(dsHospital.Tables("Hospital").Rows(0).Item("FirstToVisit").ToString(), 300, .PageWidth - 30, False, False)

                '' If all fits in one page then print the footer and end the document...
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
    ''' Prints the pregnancy announcement record in two layouts. A caption printed with True has its
    ''' value on the same row at x 250. A caption printed with False is followed by its text
    ''' starting at the x 30 margin. A blank pPrint separates the blocks.
    ''' </summary>
    Public Sub PrintIamPregnant()
        Try
            PrintHeading()

            With dsBirthDays


                With cPrint
                    .FontBold = True
                    .FontSize = 12
                    .FontItalic = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("FormName").ToString(), 30, False)

                    .FontBold = False
                    .FontItalic = False
                    .pPrint("", -1, False)

                    .pPrint("", -1, False)

                    .FontSize = 8
                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString(), 30, True)

                    .FontBold = False
                    .pPrintM(DateText(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("ConfirmationDate")), 250, 0, False, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString(), 30, False)

                    .FontBold = False
                    ' This longer text is wrapped from the left margin, x 30, to PageWidth - 30
                    ' rather than starting beside its caption.
                    .pPrintM(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("TestTaken").ToString() & "", 30, .PageWidth - 30, False, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString(), 30, True)
                    .FontBold = False
                    .pPrint(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("DoctorName").ToString() & "", 250, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString(), 30, False)
                    .FontBold = False
                    .pPrint(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("FirstSign").ToString() & "", 30, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString(), 30, True)
                    .FontBold = False
                    .pPrint(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("FirstPersonToKnow").ToString() & "", 250, False)


                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label2").ToString(), 30, False)
                    .FontBold = False
                    ' Reactions and later persons use the same wrap band from x 30 to PageWidth -
                    ' 30 as the test text.
                    .pPrintM(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("FirstPersonReaction").ToString(), 30, .PageWidth - 30, False, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame6").ToString(), 30, False)
                    .FontBold = False
                    .pPrintM(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("LaterPersons").ToString(), 30, .PageWidth - 30, False, False)

                    .pPrint("", -1, False)

                    .FontBold = True
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label4").ToString(), 30, False)
                    .FontBold = False
                    .pPrintM(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("LaterPersonsReactions").ToString(), 30, .PageWidth - 30, False, False)

                End With
            End With

            ' As in the other sections, the footer and end of document follow only when
            ' HasMorePages is False.
            With cPrint
                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then
                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Public Sub PrintPictures()

    End Sub

    ''' <summary>
    ''' Lists every PregnancyNotes row in table order, with the date at x 30 and the note wrapped
    ''' from x 100, under headings placed at those same positions.
    ''' </summary>
    Public Sub PrintPregnancyNotes()
        Dim intRowCnt As Integer

        Try
            PrintHeading()

            With cPrint
                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString(), 30, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString(), 100, True)
                .pLine(30, .PageWidth - 30, 1, True)

                .FontBold = False
                .pPrint("", -1, False)

                ' An empty table gives a loop of 0 To -1, which does not run, so only the headings
                ' and rule print before the footer and end of document.
                For intRowCnt = 0 To dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count - 1
                    ' NoteDate goes through CDate, so a DBNull date throws and ends the section
                    ' through the Catch.
                    .pPrint(CDate(dsPregnancyNotes.Tables("PregnancyNotes").Rows(intRowCnt).Item("NoteDate")).ToShortDateString(), 30, True)
                    .pPrintM(dsPregnancyNotes.Tables("PregnancyNotes").Rows(intRowCnt).Item("PregnancyNote").ToString() & "", 100, .PageWidth - 30, False, False)

                    ' After each row pEndOfPage(0) is checked. On True only the footer is printed,
                    ' and the method returns without pEndDoc or the HasMorePages check. The loop
                    ' index is local, so each call begins again at the first row.
                    If .pEndOfPage(0) = True Then
                        '' Only print the wished for end of page
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next

                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then

                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every ToRember row as three columns: date at x 30, purpose at x 100 and text wrapped
    ''' from x 200, under the Label3, Label1 and Label7 headings at the same positions.
    ''' </summary>
    Public Sub PrintRemember()
        Dim intRowCnt As Integer

        Try
            PrintHeading()
            '' Now print the reminder page

            With cPrint
                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString(), 30, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString(), 100, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString(), 200, False)
                .pLine(30, .PageWidth - 30, 1, True)

                .FontBold = False
                .pPrint("", -1, False)

                For intRowCnt = 0 To dsToRember.Tables("ToRember").Rows.Count - 1
                    ' The date and purpose are printed with True so they share the row with the
                    ' wrapped text that follows.
                    .pPrint(CDate(dsToRember.Tables("ToRember").Rows(intRowCnt).Item("WhenToRember")).ToShortDateString(), 30, True)
                    .pPrint(dsToRember.Tables("ToRember").Rows(intRowCnt).Item("Purpose").ToString() & "", 100, True)
                    .pPrintM(dsToRember.Tables("ToRember").Rows(intRowCnt).Item("ToRemember").ToString() & "", 200, .PageWidth - 30, False, False)

                    ' Uses the same page-full rule as the pregnancy notes: footer only, then an
                    ' immediate return.
                    If .pEndOfPage(0) = True Then
                        '' Only print the wished for end of page
                        cPrint.pFooter("")

                        Exit Sub
                    End If
                Next

                '' If all fits in one page then print the footer and end the document...
                If .HasMorePages = False Then

                    ' Reached only when every row was printed without pEndOfPage reporting a full
                    ' page.
                    cPrint.pFooter("")
                    cPrint.pEndDoc()
                End If
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
