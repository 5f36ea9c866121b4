Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "Word - shared steps"

    ''' <summary>
    ''' Opens the Word document of a section: Writeheading starts Word and writes the sender block
    ''' into the page header, then the body gets the section title (12 points) and the body font
    ''' (Arial 9), as WriteMidwife sets them. strForm names the caption column of the title; an
    ''' empty strForm gives the child's name alone. Wide tables ask for landscape pages, as their
    ''' printer twins do.
    ''' </summary>
    Private Sub WordBegin(ByVal strSection As String, Optional ByVal strForm As String = "Form", Optional ByVal blnLandscape As Boolean = False)
        Dim strTitle As String = strChildName
        ' The caption is read before Word is started, so a missing caption leaves no empty Word
        ' window behind.
        If strForm <> "" Then strTitle = strChildName & " - " & WordLabel(strForm)

        ' A Word instance left over from a failed run is dropped, so a failed start below cannot
        ' write into the old document.
        m_wdApp = Nothing
        Writeheading()
        With m_wdApp
            .Caption = Replace(strSection, "_", " ")
            If blnLandscape = True Then .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
            ' Back from the page header to the main document before anything else is typed.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
            .Selection.Font.Name = "Arial"
            .ActiveWindow.Selection.Font.Size = 12
            WordText(strTitle)
            .ActiveWindow.Selection.Font.Size = 9
        End With
    End Sub

    ''' <summary>
    ''' Types one line of text as its own paragraph.
    ''' </summary>
    Private Sub WordText(ByVal strText As String)
        m_wdApp.Selection.TypeText(Text:=strText)
        m_wdApp.Selection.TypeParagraph()
    End Sub

    ''' <summary>
    ''' Adds a bordered table with intColumns columns, filled row by row from strCells, and puts
    ''' the selection below it, the way WriteMidwife builds and leaves each card.
    ''' </summary>
    Private Sub WordTable(ByVal intColumns As Integer, ByVal strCells As List(Of String))
        If strCells.Count = 0 Then Exit Sub
        With m_wdApp
            Range = .ActiveDocument.Paragraphs.Add.Range
            oTable1 = Range.Tables.Add(.Selection.Range, (strCells.Count + intColumns - 1) \ intColumns, intColumns)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            For intCell As Integer = 0 To strCells.Count - 1
                oTable1.Cell(intCell \ intColumns + 1, intCell Mod intColumns + 1).Range.Text = strCells(intCell)
            Next
            .Selection.SetRange(oTable1.Range.End + 1, oTable1.Range.End + 1)
            .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With
    End Sub

    ''' <summary>
    ''' Ends a section: with chkPDF checked the document is exported to m_Path\strSection.pdf as
    ''' WriteMidwife does; Word stays open and visible with the document either way.
    ''' </summary>
    Private Sub WordEnd(ByVal strSection As String)
        If chkPDF.Checked = True Then
            m_wdApp.ActiveDocument.ExportAsFixedFormat(m_Path & "\" & strSection & ".pdf", 17, True, 0, 0, 1, 1, 0, False, True, 0, True, True, False)
        End If
        m_wdApp = Nothing
    End Sub

    ''' <summary>
    ''' Caption strColumn of the section's language row, loaded by the Select call.
    ''' </summary>
    Private Function WordLabel(ByVal strColumn As String) As String
        Return dsLanguage.Tables("Language").Rows(0).Item(strColumn).ToString
    End Function

    ''' <summary>
    ''' True when a picture column holds a picture (the printer twins' test). Word gets the
    ''' picture's caption as text, not the picture itself.
    ''' </summary>
    Private Function WordHasPicture(ByVal objValue As Object) As Boolean
        Return objValue IsNot Nothing AndAlso Not IsDBNull(objValue)
    End Function

    ''' <summary>
    ''' A dated list (date and note per row) under the two captions strDateLabel and
    ''' strNoteLabel. Used by the notes, antenatal and father's notes sections.
    ''' </summary>
    Private Sub WordNotes(ByVal strSection As String, ByRef dsNotes As DataSet, ByVal strTable As String, ByVal strDateColumn As String, ByVal strNoteColumn As String, ByVal strDateLabel As String, ByVal strNoteLabel As String)
        Try
            Dim strCells As New List(Of String) From {WordLabel(strDateLabel), WordLabel(strNoteLabel)}
            For Each drNote As DataRow In dsNotes.Tables(strTable).Rows
                strCells.AddRange({DateText(drNote.Item(strDateColumn)), drNote.Item(strNoteColumn).ToString})
            Next
            WordBegin(strSection)
            WordTable(2, strCells)
            WordEnd(strSection)
            dsNotes.Dispose()
            dsNotes = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The pictures of one album (name, date, caption per picture, as WriteHTMLPictures*
    ''' lists them), without the pictures themselves.
    ''' </summary>
    Private Sub WordPictures(ByVal strSection As String, ByRef dsPictures As DataSet, ByVal strTable As String)
        Try
            Dim strCells As New List(Of String) From {WordLabel("Label12"), WordLabel("Label4"), WordLabel("Label3")}
            For Each drPicture As DataRow In dsPictures.Tables(strTable).Rows
                strCells.AddRange({drPicture.Item("PictureName").ToString, DateText(drPicture.Item("PictureDate")), drPicture.Item("PictureCaption").ToString})
            Next
            WordBegin(strSection)
            WordTable(3, strCells)
            WordEnd(strSection)
            dsPictures.Dispose()
            dsPictures = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region "Word - Pregnancy"

    ''' <summary>
    ''' I Am Pregnant (dsIamPregnant row 0, frmIamPregnant captions), as PrintIamPregnant.
    ''' </summary>
    Private Sub WriteIamPregnant()
        Try
            Dim strCells As List(Of String)
            With dsIamPregnant.Tables("IamPregnant").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Frame1"), DateText(.Item("ConfirmationDate")),
                    WordLabel("Frame3"), .Item("TestTaken").ToString,
                    WordLabel("Frame2"), .Item("DoctorName").ToString,
                    WordLabel("Frame4"), .Item("FirstSign").ToString,
                    WordLabel("Frame5"), .Item("FirstPersonToKnow").ToString,
                    WordLabel("label2"), .Item("FirstPersonReaction").ToString,
                    WordLabel("Frame6"), .Item("LaterPersons").ToString,
                    WordLabel("label4"), .Item("LaterPersonsReactions").ToString}
                If WordHasPicture(.Item("ScanPicture")) Then strCells.AddRange({WordLabel("TabPage2"), ""})
            End With
            WordBegin("I_Am_Pregnant")
            WordTable(2, strCells)
            WordEnd("I_Am_Pregnant")
            dsIamPregnant.Dispose()
            dsIamPregnant = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Pregnancy checkups (dsPregnancyControl, frmPregnancyControl captions Label1-Label8), one
    ''' row per checkup, as PrintPregnancyControl with OwnNotes in the last column.
    ''' </summary>
    Private Sub WritePregnancyControl()
        Try
            Dim strCells As New List(Of String)
            For intLabel As Integer = 1 To 8
                strCells.Add(WordLabel("Label" & intLabel))
            Next
            For Each drControl As DataRow In dsPregnancyControl.Tables("PregnancyControl").Rows
                With drControl
                    strCells.AddRange({DateText(.Item("ControlDate")), .Item("MidwifeName").ToString,
                                       .Item("Results").ToString, .Item("MidwifeComments").ToString,
                                       .Item("MyWeight").ToString & "  " & .Item("MyWeightDim").ToString,
                                       .Item("MyTommy").ToString & "  " & .Item("MyTommyDim").ToString,
                                       .Item("Questions").ToString, .Item("OwnNotes").ToString})
                End With
            Next
            WordBegin("Pregnancy_Control", "Form", True)
            WordTable(8, strCells)
            WordEnd("Pregnancy_Control")
            dsPregnancyControl.Dispose()
            dsPregnancyControl = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Pregnancy notes (dsPregnancyNotes, frmPregnancyNotes captions), as PrintPregnancyNotes.
    ''' </summary>
    Private Sub WritePregnancyNotes()
        WordNotes("Pregnancy_Notes", dsPregnancyNotes, "PregnancyNotes", "NoteDate", "PregnancyNote", "Label7", "Label6")
    End Sub

    ''' <summary>
    ''' Antenatal classes (dsAntenatalClasses, frmAntenatal captions), as PrintAntenatal.
    ''' </summary>
    Private Sub WriteAntenatal()
        WordNotes("Antenatal_Classes", dsAntenatalClasses, "AntenatalClasses", "AntenatalDate", "AntenatalNotes", "Label2", "Label3")
    End Sub

    ''' <summary>
    ''' Things to remember (dsToRember, frmRemember captions), as PrintRemember.
    ''' </summary>
    Private Sub WriteRemember()
        Try
            Dim strCells As New List(Of String) From {WordLabel("Label3"), WordLabel("Label1"), WordLabel("Label7")}
            For Each drRemember As DataRow In dsToRember.Tables("ToRember").Rows
                strCells.AddRange({DateText(drRemember.Item("WhenToRember")), drRemember.Item("Purpose").ToString, drRemember.Item("ToRemember").ToString})
            Next
            WordBegin("To_Remember")
            WordTable(3, strCells)
            WordEnd("To_Remember")
            dsToRember.Dispose()
            dsToRember = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Father's notes of the pregnancy (dsFathersNotesPregnancy), as PrintFatherPregnancyNotes.
    ''' </summary>
    Private Sub WriteFatherNotesPregnancy()
        WordNotes("Fathers_Notes_Pregnancy", dsFathersNotesPregnancy, "FathersNotesPregnancy", "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

#End Region

#Region "Word - Birth"

    ''' <summary>
    ''' The birth (dsBirth row 0, frmBirth captions), as PrintBirth.
    ''' </summary>
    Private Sub WriteBirth()
        Try
            Dim strCells As List(Of String)
            With dsBirth.Tables("Birth").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Label1"), DateText(.Item("LabourDate")),
                    WordLabel("Label3"), TimeText(.Item("LabourStartAt")),
                    WordLabel("Label4"), .Item("LabourWhere").ToString,
                    WordLabel("Label5"), .Item("Symptoms").ToString,
                    WordLabel("Label6"), DateText(.Item("WentToHospitalDate")),
                    WordLabel("Label7"), TimeText(.Item("WentToHospitalTime")),
                    WordLabel("Label8"), .Item("WasMetBy").ToString,
                    WordLabel("Label9"), .Item("LaburDuration").ToString & " " & .Item("LaburDurationDim").ToString,
                    WordLabel("Label10"), DateText(.Item("BirthDate")),
                    WordLabel("Label11"), TimeText(.Item("BirthTime")),
                    WordLabel("WhatSex"), WordLabel(If(Not IsDBNull(.Item("Girl")) AndAlso CBool(.Item("Girl")), "chkGirl", "chkBoy")),
                    WordLabel("Label12"), .Item("EyeColor").ToString,
                    WordLabel("Label13"), .Item("HairColor").ToString,
                    WordLabel("Frame6"), .Item("BabyWeight").ToString & " " & .Item("BabyWeightDim").ToString,
                    WordLabel("Frame7"), .Item("BabyLength").ToString & " " & .Item("BabyLengthDim").ToString,
                    WordLabel("TabPage2"), "",
                    WordLabel("Label14"), .Item("HospitalName").ToString,
                    WordLabel("Label15"), .Item("MidwifeName").ToString,
                    WordLabel("Label16"), .Item("NurseNames").ToString}
                If WordHasPicture(.Item("HospitalPicture")) Then strCells.AddRange({WordLabel("Label17"), ""})
                strCells.AddRange({WordLabel("TabPage3"), .Item("BirthNotes").ToString})
            End With
            WordBegin("The_Birth")
            WordTable(2, strCells)
            WordEnd("The_Birth")
            dsBirth.Dispose()
            dsBirth = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the hospital and coming home (dsHospital row 0, frmHospital captions), as
    ''' PrintHospital, with the hospital picture caption of WriteHTMLHospital.
    ''' </summary>
    Private Sub WriteHospital()
        Try
            Dim strCells As List(Of String)
            With dsHospital.Tables("Hospital").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Frame1"), .Item("DiaryNotes").ToString,
                    WordLabel("Frame2"), .Item("AcquaintanceNote").ToString,
                    WordLabel("Label1"), DateText(.Item("LeftHospitalDate")),
                    WordLabel("Label2"), TimeText(.Item("LeftHospitalHour")),
                    WordLabel("Label3"), .Item("DrivenBy").ToString,
                    WordLabel("Label4"), .Item("OurCar").ToString}
                If WordHasPicture(.Item("OurCarPic")) Then strCells.AddRange({WordLabel("Label5"), ""})
                If WordHasPicture(.Item("HospitalPic")) Then strCells.AddRange({WordLabel("Label13"), ""})
                strCells.AddRange({
                    WordLabel("Label6"), .Item("OurAddress").ToString,
                    WordLabel("Label7"), TimeText(.Item("CameHomeTime")),
                    WordLabel("Label8"), .Item("WasMetBy").ToString,
                    WordLabel("Label9"), TimeText(.Item("FirstNightSleptAt")),
                    WordLabel("Label10"), .Item("WokeNoOfTimes").ToString,
                    WordLabel("Label11"), .Item("FirstToVisit").ToString})
            End With
            WordBegin("From_Hospital")
            WordTable(2, strCells)
            WordEnd("From_Hospital")
            dsHospital.Dispose()
            dsHospital = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Birth pictures (dsBirthPictures, frmPictures captions).
    ''' </summary>
    Private Sub WritePicturesBirth()
        WordPictures("Pictures_Birth", dsBirthPictures, "BirthPictures")
    End Sub

    ''' <summary>
    ''' The first pram (dsFirstPram row 0, frmFirstPram captions), as PrintFirstPram. The pram
    ''' picture has no caption in either twin and is left out.
    ''' </summary>
    Private Sub WriteFirstPram()
        Try
            Dim strCells As List(Of String)
            With dsFirstPram.Tables("FirstPram").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Label1"), DateText(.Item("PurchaseDate")),
                    WordLabel("Label2"), PriceText(.Item("PurchasePrice")),
                    WordLabel("Label3"), .Item("PurchaseWhere").ToString,
                    WordLabel("Label4"), .Item("Description").ToString}
            End With
            WordBegin("First_Pram")
            WordTable(2, strCells)
            WordEnd("First_Pram")
            dsFirstPram.Dispose()
            dsFirstPram = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The year of birth: news, prices, exchange rates and fashion (dsWhenBorn row 0,
    ''' frmWhenIWasBorn captions), as PrintWhenIWasBorn.
    ''' </summary>
    Private Sub WriteWhenIWasBorn()
        Try
            Dim strCells As List(Of String)
            Dim strCurrency As String = " " & WordLabel("Label5")
            Dim strRate As String = " " & WordLabel("Label13") & strCurrency
            With dsWhenBorn.Tables("WhenBorn").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Frame1"), .Item("NewsPapers").ToString,
                    WordLabel("Frame2"), "",
                    WordLabel("Label1"), PriceText(.Item("CostBread")) & strCurrency,
                    WordLabel("Label26"), PriceText(.Item("CostMilk")) & strCurrency,
                    WordLabel("Label2"), PriceText(.Item("CostNewspaper")) & strCurrency,
                    WordLabel("Label3"), .Item("CostPetrol").ToString & " " & .Item("CostPetrolim").ToString & strCurrency,
                    WordLabel("Label4"), PriceText(.Item("NormalWageHour")) & strCurrency,
                    WordLabel("Frame3"), "",
                    WordLabel("Label9"), PriceText(.Item("ExRateYen")) & strRate,
                    WordLabel("Label10"), PriceText(.Item("ExRateMark")) & strRate,
                    WordLabel("Label11"), PriceText(.Item("ExRateDollar")) & strRate,
                    WordLabel("Label12"), PriceText(.Item("ExRateEuro")) & strRate,
                    WordLabel("Frame4"), .Item("Fashions").ToString}
                If WordHasPicture(.Item("FashionPic")) Then strCells.AddRange({WordLabel("Frame5"), ""})
            End With
            WordBegin("When_I_Was_Born")
            WordTable(2, strCells)
            WordEnd("When_I_Was_Born")
            dsWhenBorn.Dispose()
            dsWhenBorn = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Father's notes of the birth (dsFathersNotesBirth), as PrintFatherNotesBirth.
    ''' </summary>
    Private Sub WriteFatherNotesBirth()
        WordNotes("Fathers_Birth_Notes", dsFathersNotesBirth, "FathersNotesBirth", "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

#End Region

#Region "Word - Baptism"

    ''' <summary>
    ''' The christening (dsBaptism row 0, frmBaptism captions), as PrintBaptism.
    ''' </summary>
    Private Sub WriteBaptism()
        Try
            Dim strCells As List(Of String)
            With dsBaptism.Tables("Baptism").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Label1"), DateText(.Item("BaptismDate")),
                    WordLabel("Label2"), TimeText(.Item("BaptismTime")),
                    WordLabel("Label3"), .Item("BaptismWhere").ToString,
                    WordLabel("Label4"), .Item("BaptismMinisterName").ToString}
                If WordHasPicture(.Item("ChurchPicture")) Then strCells.AddRange({WordLabel("Label5"), ""})
                strCells.AddRange({
                    WordLabel("Frame2"), .Item("GodFatherGodMother").ToString,
                    WordLabel("Frame3"), .Item("BaptismAttendees").ToString,
                    WordLabel("Frame4"), .Item("BaptismGifts").ToString,
                    WordLabel("Frame5"), .Item("BaptismNotes").ToString,
                    WordLabel("Label6"), .Item("IWasCalled").ToString,
                    WordLabel("Label7"), .Item("NameChosenBy").ToString,
                    WordLabel("Label8"), .Item("GotTheNameBecause").ToString})
            End With
            WordBegin("Babtism")
            WordTable(2, strCells)
            WordEnd("Babtism")
            dsBaptism.Dispose()
            dsBaptism = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Father's notes of the christening (dsFathersNotesBaptism), as PrintFatherNotesBabtism.
    ''' </summary>
    Private Sub WriteFatherNotesBabtism()
        WordNotes("Fathers_Babtism_Notes", dsFathersNotesBaptism, "FathersNotesBaptism", "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

#End Region

End Class
