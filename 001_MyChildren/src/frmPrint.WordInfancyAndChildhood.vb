Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "Word - Infancy"

    ''' <summary>
    ''' Weight and length at the thirteen checkups (dsWeightLength row 0, frmWeightLength
    ''' captions), as PrintWeightHeight: checkup n is captioned TabPage(n+1) and reads the columns
    ''' nDate, nLength and nWeight.
    ''' </summary>
    Private Sub WriteWeightHeight()
        Try
            Dim strCells As List(Of String)
            With dsWeightLength.Tables("WeightLength").Rows(0)
                strCells = New List(Of String) From {"", WordLabel("Label1"),
                    WordLabel("Label2") & " (" & .Item("LengthDim").ToString & ")",
                    WordLabel("Label3") & " (" & .Item("WeightDim").ToString & ")"}
                For intCheck As Integer = 0 To 12
                    strCells.AddRange({WordLabel("TabPage" & intCheck + 1), DateText(.Item(intCheck & "Date")),
                                       .Item(intCheck & "Length").ToString, .Item(intCheck & "Weight").ToString})
                Next
            End With
            WordBegin("Height_Weight")
            WordTable(4, strCells)
            WordEnd("Height_Weight")
            dsWeightLength.Dispose()
            dsWeightLength = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The teeth (dsTeeth row 0, frmTeeth captions), as PrintTeeth: caption Label1_k goes with
    ''' column Teeth(k+1); the first ten are the lower teeth, the next ten the upper. The teeth
    ''' picture has no caption in either twin and is left out.
    ''' </summary>
    Private Sub WriteTeeth()
        Try
            Dim strCells As New List(Of String)
            With dsTeeth.Tables("Teeth").Rows(0)
                For intTooth As Integer = 0 To 19
                    If intTooth = 0 Then strCells.AddRange({WordLabel("LowerTeeth"), ""})
                    If intTooth = 10 Then strCells.AddRange({WordLabel("UpperTeeth"), ""})
                    strCells.AddRange({WordLabel("Label1_" & intTooth), .Item("Teeth(" & intTooth + 1 & ")").ToString})
                Next
                strCells.AddRange({WordLabel("label6"), .Item("Note").ToString})
            End With
            WordBegin("My_Teeth")
            WordTable(2, strCells)
            WordEnd("My_Teeth")
            dsTeeth.Dispose()
            dsTeeth = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The first times (dsFirstTime row 0, frmFirstTimes captions), as PrintFirstTimes: caption
    ''' Frame n goes with the nth date and note column (names spelled as in the table).
    ''' </summary>
    Private Sub WriteFirstTimes()
        Try
            Dim strDates() As String = {"FirstTimeSleep", "FirstTimeSat", "FirstTimeCrawl", "FirstTimeStood", "FirstTimeClap", "FirstTimeVave", "FirstimeSpeak", "FirstTimeWalk", "FirstimeTravel", "FirstTimeHaircut", "FirstChristmasYear"}
            Dim strNotes() As String = {"SleepNote", "SatNote", "CrawlNote", "StoodNote", "ClapNote", "VaveNote", "SpeakNote", "WalkNote", "TravelNote", "HaircutNote", "ChristmasNote"}
            Dim strCells As New List(Of String) From {WordLabel("FirstTimes"), WordLabel("Label1"), WordLabel("Label2")}
            With dsFirstTime.Tables("FirstTime").Rows(0)
                For intFirst As Integer = 0 To 10
                    strCells.AddRange({WordLabel("Frame" & intFirst + 1), DateText(.Item(strDates(intFirst))), .Item(strNotes(intFirst)).ToString})
                Next
            End With
            WordBegin("First_Times")
            WordTable(3, strCells)
            WordEnd("First_Times")
            dsFirstTime.Dispose()
            dsFirstTime = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Food habits (dsFoodHabits row 0, frmFoodHabits captions), as PrintFoodHabits: each month
    ''' count is followed by the Label6 unit.
    ''' </summary>
    Private Sub WriteFoodHabits()
        Try
            Dim strCells As List(Of String)
            Dim strMonths As String = " " & WordLabel("Label6")
            With dsFoodHabits.Tables("FoodHabits").Rows(0)
                strCells = New List(Of String) From {
                    WordLabel("Label1"), .Item("BreastfeedMonths").ToString & strMonths,
                    WordLabel("Label2"), .Item("DrankOfCupMonths").ToString & strMonths,
                    WordLabel("Label3"), .Item("EatPorridgeMonths").ToString & strMonths,
                    WordLabel("Label4"), .Item("EatVegetablesMonths").ToString & strMonths,
                    WordLabel("Label5"), .Item("BestMeal").ToString}
            End With
            WordBegin("Food_Habits")
            WordTable(2, strCells)
            WordEnd("Food_Habits")
            dsFoodHabits.Dispose()
            dsFoodHabits = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Infant health: checkups, vaccinations and illnesses, each part only when its Select found
    ''' rows (boolPrint1..3).
    ''' </summary>
    Private Sub WriteHealthInfant()
        WordHealth("Health_Infant", "Infant", dsHealthControlInfant, dsVaccinationInfant, dsIllnessInfant)
        dsHealthControlInfant = Nothing
        dsVaccinationInfant = Nothing
        dsIllnessInfant = Nothing
    End Sub

    ''' <summary>
    ''' The health document shared by infant and child (frmHealth captions), as PrintHealthInfant
    ''' and PrintHealthChild, with the part titles FormName1..3 of the HTML health pages.
    ''' strAge ("Infant" or "Child") completes the table names and the called-the-doctor caption.
    ''' </summary>
    Private Sub WordHealth(ByVal strSection As String, ByVal strAge As String, ByVal dsControl As DataSet, ByVal dsVaccination As DataSet, ByVal dsIllness As DataSet)
        Try
            ' With no part to show, dsLanguage may still hold another section's captions.
            If Not (boolPrint1 Or boolPrint2 Or boolPrint3) Then Exit Sub
            Dim strControls As New List(Of String) From {WordLabel("Label1"), WordLabel("Label2")}
            Dim strVaccinations As New List(Of String) From {WordLabel("Label16"), WordLabel("Label14"), WordLabel("Label13"), WordLabel("Label15")}
            Dim strIllnesses As New List(Of String) From {WordLabel("Label10"), WordLabel("label21"), WordLabel("label9"), WordLabel("chk" & strAge & "CalledIll"), WordLabel("Label6")}
            If boolPrint1 = True Then
                For Each drControl As DataRow In dsControl.Tables("HealthControl" & strAge).Rows
                    strControls.AddRange({DateText(drControl.Item("ControlDate")), drControl.Item("ControlNote").ToString})
                Next
            End If
            If boolPrint2 = True Then
                For Each drVaccination As DataRow In dsVaccination.Tables("Vaccination" & strAge).Rows
                    With drVaccination
                        strVaccinations.AddRange({DateText(.Item("VaccinationDate")), .Item("VaccinationByDoctor").ToString, .Item("VaccinationWhere").ToString, .Item("VaccinationNote").ToString})
                    End With
                Next
            End If
            If boolPrint3 = True Then
                For Each drIllness As DataRow In dsIllness.Tables("Illness" & strAge).Rows
                    With drIllness
                        ' The doctor's name is shown only when the doctor was called, as in the
                        ' printer twins.
                        If Not IsDBNull(.Item("IllnessDoctor")) AndAlso CBool(.Item("IllnessDoctor")) Then
                            strIllnesses.AddRange({DateText(.Item("IllnessDate")), .Item("IllnessSymptom").ToString, .Item("IllnessNote").ToString, WordLabel("Yes"), .Item("IllnessDoctorName").ToString})
                        Else
                            strIllnesses.AddRange({DateText(.Item("IllnessDate")), .Item("IllnessSymptom").ToString, .Item("IllnessNote").ToString, WordLabel("No"), ""})
                        End If
                    End With
                Next
            End If

            WordBegin(strSection, "")
            If boolPrint1 = True Then
                WordText(WordLabel("FormName1"))
                WordTable(2, strControls)
            End If
            If boolPrint2 = True Then
                WordText(WordLabel("FormName2"))
                WordTable(4, strVaccinations)
            End If
            If boolPrint3 = True Then
                WordText(WordLabel("FormName3"))
                WordTable(5, strIllnesses)
            End If
            WordEnd(strSection)
            If dsControl IsNot Nothing Then dsControl.Dispose()
            If dsVaccination IsNot Nothing Then dsVaccination.Dispose()
            If dsIllness IsNot Nothing Then dsIllness.Dispose()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Books of the infant (dsBooksToRememberInfant, frmBooks captions), as PrintBooksInfant.
    ''' </summary>
    Private Sub WriteBooksInfant()
        WordBooks("Books_Infant", dsBooksToRememberInfant, "BooksToRememberInfant")
    End Sub

    ''' <summary>
    ''' The book list shared by infant and child (captions Label1-Label7), as PrintBooksInfant.
    ''' </summary>
    Private Sub WordBooks(ByVal strSection As String, ByRef dsBooks As DataSet, ByVal strTable As String)
        Try
            Dim strCells As New List(Of String)
            For intLabel As Integer = 1 To 7
                strCells.Add(WordLabel("Label" & intLabel))
            Next
            For Each drBook As DataRow In dsBooks.Tables(strTable).Rows
                With drBook
                    strCells.AddRange({.Item("BookName").ToString, .Item("BookAuthor").ToString, .Item("BookSynopsis").ToString, .Item("BookIsbn").ToString,
                                       DateText(.Item("PurchaseDate")), PriceText(.Item("PurchasePrice")), .Item("WherePurchased").ToString})
                End With
            Next
            WordBegin(strSection, "Form", True)
            WordTable(7, strCells)
            WordEnd(strSection)
            dsBooks.Dispose()
            dsBooks = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Toys of the infant (dsToysToRememberInfant, frmToys captions), as PrintToysInfant.
    ''' </summary>
    Private Sub WriteToysInfant()
        WordToys("Toys_Infant", dsToysToRememberInfant, "ToysToRememberInfant")
    End Sub

    ''' <summary>
    ''' The toy list shared by infant and child (captions Label1-Label4), as PrintToysInfant. The
    ''' picture column (Label5) of the HTML twins holds the toy's name when a picture is stored.
    ''' </summary>
    Private Sub WordToys(ByVal strSection As String, ByRef dsToys As DataSet, ByVal strTable As String)
        Try
            Dim strCells As New List(Of String)
            For intLabel As Integer = 1 To 5
                strCells.Add(WordLabel("Label" & intLabel))
            Next
            For Each drToy As DataRow In dsToys.Tables(strTable).Rows
                With drToy
                    strCells.AddRange({.Item("ToyName").ToString, DateText(.Item("PurchaseDate")), PriceText(.Item("PurchasePrice")), .Item("ToyNote").ToString,
                                       If(WordHasPicture(.Item("ToyPicture")), .Item("ToyName").ToString, "")})
                End With
            Next
            WordBegin(strSection)
            WordTable(5, strCells)
            WordEnd(strSection)
            dsToys.Dispose()
            dsToys = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Father's notes of the infancy (dsFathersNotesInfancy), as PrintFatherNotesInfant.
    ''' </summary>
    Private Sub WriteFatherNotesInfant()
        WordNotes("Fathers_Notes_Infant", dsFathersNotesInfancy, "FathersNotesInfancy", "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    ''' <summary>
    ''' Infancy pictures (dsInfancyPictures, frmPictures captions).
    ''' </summary>
    Private Sub WritePicturesInfant()
        WordPictures("Pictures_Infant", dsInfancyPictures, "InfancyPictures")
    End Sub

#End Region

#Region "Word - Childhood"

    ''' <summary>
    ''' Birthdays (dsBirthDays, frmBirthDates captions), as PrintBirthdays; under each birthday
    ''' the names of its pictures, found by SelectBirthdayPictures as WriteHTMLBirthdays does.
    ''' </summary>
    Private Sub WriteBirthdays()
        Try
            Dim strCells As New List(Of String) From {WordLabel("Label4"), WordLabel("Label11"), WordLabel("Label10")}
            For Each drBirthday As DataRow In dsBirthDays.Tables("BirthDays").Rows
                With drBirthday
                    strCells.AddRange({DateText(.Item("BirthDayDate")), .Item("BirthDayGuest").ToString, .Item("BirthDayNote").ToString})
                    If SelectBirthdayPictures(CLng(.Item("LineCounter"))) = True Then
                        For Each drPicture As DataRow In dsBirthDayPictures.Tables("BirthDayPictures").Rows
                            strCells.AddRange({"", drPicture.Item("PictureName").ToString, ""})
                        Next
                    End If
                End With
            Next
            WordBegin("Birthdays")
            WordTable(3, strCells)
            WordEnd("Birthdays")
            dsBirthDays.Dispose()
            dsBirthDays = Nothing
            If dsBirthDayPictures IsNot Nothing Then
                dsBirthDayPictures.Dispose()
                dsBirthDayPictures = Nothing
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Child health (see WordHealth).
    ''' </summary>
    Private Sub WriteHealthChild()
        WordHealth("Health_Child", "Child", dsHealthControlChild, dsVaccinationChild, dsIllnessChild)
        dsHealthControlChild = Nothing
        dsVaccinationChild = Nothing
        dsIllnessChild = Nothing
    End Sub

    ''' <summary>
    ''' Books of the child (dsBooksToRememberChild, frmBooks captions).
    ''' </summary>
    Private Sub WriteBooksChild()
        WordBooks("Books_Child", dsBooksToRememberChild, "BooksToRememberChild")
    End Sub

    ''' <summary>
    ''' Toys of the child (dsToysToRememberChild, frmToys captions).
    ''' </summary>
    Private Sub WriteToysChild()
        WordToys("Toys_Child", dsToysToRememberChild, "ToysToRememberChild")
    End Sub

    ''' <summary>
    ''' Father's notes of the childhood (dsFathersNotesChild, frmFathersNotesChild captions).
    ''' </summary>
    Private Sub WriteFatherNotesChild()
        WordNotes("Fathers_Notes_Child", dsFathersNotesChild, "FathersNotesChild", "NoteDate", "FathersNote", "Label3", "Label4")
    End Sub

    ''' <summary>
    ''' Childhood pictures (dsChildPictures, frmPictures captions).
    ''' </summary>
    Private Sub WritePicturesChild()
        WordPictures("Pictures_Child", dsChildPictures, "ChildPictures")
    End Sub

#End Region

End Class
