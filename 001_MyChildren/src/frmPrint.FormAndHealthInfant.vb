' Sets up the print form from the database and produces its printed and Word output. On load, the
' form's records are read first, then the captions for the user's language and the colours from
' FormSetUp are applied, and finally the Word option and the HTML folder path are taken from the
' loaded record. WriteMidwife drives Word through COM to lay out one table per midwife under a
' page header holding the mother's name and address. PrintHealthInfant sends the infant's health
' checks, vaccinations and illnesses through the cPrint object. Both output routines take their
' row labels from the shared dsLanguage data set. The load handler alone shows a message box; the
' other routines send caught errors only to the debug output.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "Tab Midwifes"
    ''' <summary>
    ''' Starts a new, visible Word instance and builds the midwife document through the Word
    ''' selection. The header takes the mother's name and address from row 0 of MyRecord, so dsMyRec
    ''' must be loaded and hold a row. The body gets one 12-by-2 table per row of dsMidwife. Any
    ''' exception, including Word not being available to CreateObject, ends the method with only a
    ''' debug message, and Word stays open with whatever was written so far.
    ''' </summary>
    Private Sub WriteMidwife()
        Dim myDoc As Word.Document
        Try
            ' Late binding through CreateObject gives a new Word process, held in the field
            ' m_wdApp only until the end of this method.
            m_wdApp = CType(CreateObject("word.application"), Word.Application)
            With m_wdApp
                .Application.Visible = True
                .Caption = "Midwifes"
                myDoc = .Documents.Add
                .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
                .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
                .Documents.Application.WindowState = Word.WdWindowState.wdWindowStateMaximize
                ' Switching to the page header makes the following typing land in the header, so
                ' the name and address repeat on every page. The switch back to wdSeekMainDocument
                ' further down must come before the tables, or they would be built in the header
                ' as well.
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
                .Selection.Font.Name = "Arial"
                .ActiveWindow.Selection.Font.Size = 8
                .Selection.TypeParagraph()
                ' ToString on a DBNull field already yields an empty string, so missing name parts
                ' print as blanks instead of failing.
                .Selection.TypeText(Text:=dsMyRec.Tables("MyRecord").Rows(0)!MotherFirstName.ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)!MotherLastName.ToString & "")
                .Selection.TypeParagraph()
                ' Format with an empty format string hands the address text back unchanged.
                .Selection.TypeText(Text:=Format(dsMyRec.Tables("MyRecord").Rows(0)!Address1.ToString & "", ""))
                .Selection.TypeParagraph()
                .Selection.TypeText(Text:=dsMyRec.Tables("MyRecord").Rows(0)!Zip.ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)!Town.ToString & "")
                .Selection.TypeParagraph()
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.TypeParagraph()
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.Font.Name = "Arial"
                .ActiveWindow.Selection.Font.Size = 9

                ' One pass per midwife row. With no rows the document holds only the header, and
                ' the PDF export below still runs if it is chosen.
                For i As Integer = 0 To dsMidwife.Tables("MidWife").Rows.Count - 1
                    ' A paragraph is added and its range kept in the shared Range field. The table
                    ' itself is placed at the current selection, which the end of each pass has
                    ' moved past the previous table.
                    Range = myDoc.Paragraphs.Add.Range
                    ' The 12 rows hold, in order, first name, last name, profession, two address
                    ' lines, zip code, town, country, telephone, fax, e-mail and note. Row 5 has
                    ' no label because it continues the address from row 4.
                    oTable1 = Range.Tables.Add(.Selection.Range, 12, 2)
                    oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                    oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

                    ' Labels come from row 0 of dsLanguage, so the caption row loaded there must
                    ' contain every label column named below. A missing column throws and stops
                    ' the document at the current table.
                    oTable1.Cell(1, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!label2.ToString
                    oTable1.Cell(1, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!FirstName.ToString
                    oTable1.Cell(2, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!label1.ToString
                    oTable1.Cell(2, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!LastName.ToString
                    oTable1.Cell(3, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!label3.ToString
                    oTable1.Cell(3, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!Proffesion.ToString
                    oTable1.Cell(4, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label4.ToString
                    oTable1.Cell(4, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!Address1.ToString
                    oTable1.Cell(5, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!Address2.ToString
                    oTable1.Cell(6, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label5.ToString
                    oTable1.Cell(6, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!ZipCode.ToString
                    oTable1.Cell(7, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label6.ToString
                    oTable1.Cell(7, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!Town.ToString
                    oTable1.Cell(8, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label7.ToString
                    oTable1.Cell(8, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!Country.ToString
                    oTable1.Cell(9, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label9.ToString
                    oTable1.Cell(9, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!TelephoneNo.ToString
                    oTable1.Cell(10, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label10.ToString
                    oTable1.Cell(10, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!FaxNo.ToString
                    oTable1.Cell(11, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label11.ToString
                    oTable1.Cell(11, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!MidwifeEmail.ToString
                    oTable1.Cell(12, 1).Range.Text = dsLanguage.Tables("Language").Rows(0)!Label12.ToString
                    oTable1.Cell(12, 2).Range.Text = dsMidwife.Tables("MidWife").Rows(i)!MidwifeNote.ToString

                    ' Moves the cursor one character past the table end and down, then adds a
                    ' paragraph and a break, the default type of InsertBreak being a page break.
                    ' This way each midwife starts on a new page and the next table is not joined
                    ' to or nested in this one.
                    .Selection.SetRange(oTable1.Range.End + 1, oTable1.Range.End + 1)
                    .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
                    .Selection.MoveDown()
                    .Selection.TypeParagraph()
                    .Selection.InsertBreak()
                Next

                ' The PDF is written as Midwifes.pdf directly under m_Path. If the export fails,
                ' the Catch receives it after the Word document is already complete, and the Word
                ' window stays open.
                If chkPDF.Checked = True Then
                    .ActiveDocument.ExportAsFixedFormat(m_Path & "\Midwifes.pdf", 17, True, 0, 0, 1, 1, 0, False, True, 0, True, True, False)
                End If

                ' Only the reference is dropped; Word is not quit, so the user keeps the open
                ' document. The midwife data set is disposed and cleared here, so it must be
                ' loaded again before this method runs another time; otherwise the loop throws and
                ' only a debug message results.
                m_wdApp = Nothing
                dsMidwife.Dispose()
                dsMidwife = Nothing
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

#End Region
#Region "Diverse"

    ''' <summary>
    ''' Reads the colour settings from the first row of FormSetUp on ConKids and turns each stored
    ''' value into a colour through SelectColors. Label, radio buttons and check boxes share
    ''' FormTextForeColor. The group boxes take the frame foreground and background values. The
    ''' print button gets its own fore colour plus the button picture of the main form. With no
    ''' FormSetUp row the designer colours stay, and a failure part way leaves the controls already
    ''' coloured as they are.
    ''' </summary>
    Private Sub ShowColors()
        Try
            Dim dataAdapter As OleDbDataAdapter
            ' strSql is a shared field, so this overwrites whatever query text another routine
            ' left in it.
            strSql = "SELECT * FROM FormSetUp"
            dataAdapter = New OleDbDataAdapter(strSql, ConKids)
            Dim dataSet As DataSet = New DataSet
            dataAdapter.Fill(dataSet, "FormSetUp")

            If dataSet.Tables("FormSetUp").Rows.Count > 0 Then
                With dataSet.Tables("FormSetUp").Rows(0)
                    Dim strFormBackColor As String = .Item("FormBackColor").ToString
                    Dim strFormTextForeColor As String = .Item("FormTextForeColor").ToString

                    Me.BackColor = SelectColors(strFormBackColor)
                    Label1.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton1.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton2.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton3.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton4.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton5.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton6.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton7.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton8.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton9.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton10.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton11.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton14.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton15.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton16.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton17.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton20.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton21.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton22.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton23.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton24.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton25.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton26.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton27.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton28.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton29.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton30.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton31.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton32.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton33.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton34.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton35.ForeColor = SelectColors(strFormTextForeColor)
                    RadioButton36.ForeColor = SelectColors(strFormTextForeColor)
                    CheckBox1.ForeColor = SelectColors(strFormTextForeColor)
                    CheckBox2.ForeColor = SelectColors(strFormTextForeColor)
                    CheckBox3.ForeColor = SelectColors(strFormTextForeColor)
                    chkPDF.ForeColor = SelectColors(strFormTextForeColor)
                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame5.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame5.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame6.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame6.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame7.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame7.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame8.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame8.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    cmdPrint.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ' Shares the Image object of the picture box on frmMyChildren instead of
                    ' loading a picture here.
                    cmdPrint.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                End With
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the caption row for the user's language into dsLanguage and writes it onto the form's
    ''' controls. dsLanguage, the field that WriteMidwife and PrintHealthInfant read their labels
    ''' from, is replaced here by a new data set. Any failure, including a missing caption column,
    ''' leaves the remaining controls with their earlier texts.
    ''' </summary>
    Private Sub ReadText()
        Try
            Dim dataAdapter As OleDbDataAdapter
            ' The column is wrapped in CStr inside the query so it compares as text with the
            ' string parameter.
            strSql = "SELECT * FROM frmPrint WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            dataAdapter = New OleDbDataAdapter(strSql, ConKidLang)
            ' OleDb matches ? placeholders by position, so the name given here has no effect.
            ' Appending an empty string turns a Nothing m_FileExt into an empty string, which then
            ' simply finds no row and leads to the English fallback.
            dataAdapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet()
            dataAdapter.Fill(dsLanguage, "Language")
            ' If there is no row for the user's language, the English captions are used instead.
            ' If English is also missing, Rows(0) below throws and the form keeps its designer
            ' texts.
            If dsLanguage.Tables("Language").Rows.Count > 0 Then
            Else
                strSql = "SELECT * FROM frmPrint WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                dataAdapter = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet()
                dataAdapter.Fill(dsLanguage, "Language")
            End If
            ' This one row holds the form captions; each section loads its own.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                RadioButton1.Text = .Item("RadioButton1").ToString
                RadioButton2.Text = .Item("RadioButton2").ToString
                RadioButton3.Text = .Item("RadioButton3").ToString
                RadioButton4.Text = .Item("RadioButton4").ToString
                RadioButton5.Text = .Item("RadioButton5").ToString
                RadioButton6.Text = .Item("RadioButton6").ToString
                RadioButton7.Text = .Item("RadioButton7").ToString
                RadioButton8.Text = .Item("RadioButton8").ToString
                RadioButton9.Text = .Item("RadioButton9").ToString
                RadioButton10.Text = .Item("RadioButton10").ToString
                RadioButton11.Text = .Item("RadioButton11").ToString
                RadioButton14.Text = .Item("RadioButton14").ToString
                RadioButton15.Text = .Item("RadioButton15").ToString
                RadioButton16.Text = .Item("RadioButton16").ToString
                RadioButton17.Text = .Item("RadioButton17").ToString
                RadioButton20.Text = .Item("RadioButton20").ToString
                RadioButton21.Text = .Item("RadioButton21").ToString
                RadioButton22.Text = .Item("RadioButton22").ToString
                RadioButton23.Text = .Item("RadioButton23").ToString
                RadioButton24.Text = .Item("RadioButton24").ToString
                RadioButton25.Text = .Item("RadioButton25").ToString
                RadioButton26.Text = .Item("RadioButton26").ToString
                RadioButton27.Text = .Item("RadioButton27").ToString
                RadioButton28.Text = .Item("RadioButton28").ToString
                RadioButton29.Text = .Item("RadioButton29").ToString
                RadioButton30.Text = .Item("RadioButton30").ToString
                RadioButton31.Text = .Item("RadioButton31").ToString
                RadioButton32.Text = .Item("RadioButton32").ToString
                RadioButton33.Text = .Item("RadioButton33").ToString
                RadioButton34.Text = .Item("RadioButton34").ToString
                RadioButton35.Text = .Item("RadioButton35").ToString
                RadioButton36.Text = .Item("RadioButton36").ToString
                CheckBox1.Text = .Item("CheckBox1").ToString
                CheckBox2.Text = .Item("CheckBox2").ToString
                CheckBox3.Text = .Item("CheckBox3").ToString
                chkPDF.Text = .Item("chkPDF").ToString
                Frame1.Text = .Item("Frame1").ToString
                Frame2.Text = .Item("Frame2").ToString
                Frame3.Text = .Item("Frame3").ToString
                Frame4.Text = .Item("Frame4").ToString
                Frame5.Text = .Item("Frame5").ToString
                Frame6.Text = .Item("Frame6").ToString
                Frame8.Text = .Item("Frame8").ToString
                cmdPrint.Text = .Item("cmdPrint").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Enables CheckBox2 only when both UseWord and UseWordView of the current record are true. Or
    ''' evaluates both sides, so both fields must convert with CBool; a blank or null value throws,
    ''' leaving CheckBox2 and strHtmlFolderPath unchanged. Then it takes the HTML folder of the
    ''' first BookSetUp row whose ChildNo equals the record's ChildID. For example, ChildID 3 with
    ''' rows whose ChildNo is 1, 3 and 3 picks the second row. With no match, strHtmlFolderPath
    ''' keeps its previous value.
    ''' </summary>
    Private Sub Me_Activate()
        Try
            If CBool(dsMyRec.Tables("MyRecord").Rows(0)!UseWord.ToString) = False Or CBool(dsMyRec.Tables("MyRecord").Rows(0)!UseWordView.ToString) = False Then
                CheckBox2.Enabled = False
            Else
                CheckBox2.Enabled = True
            End If
            For i As Integer = 0 To dsBookSetUp.Tables("BookSetUp").Rows.Count - 1
                ' A ChildNo or ChildID that does not convert to a number throws and ends the
                ' search at that row.
                If CLng(dsBookSetUp.Tables("BookSetUp").Rows(i)!ChildNo.ToString) = CLng(dsMyRec.Tables("MyRecord").Rows(0)!ChildID.ToString) Then
                    strHtmlFolderPath = dsBookSetUp.Tables("BookSetUp").Rows(i)!HtmlFolderPath.ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Me_Activate reads dsMyRec and dsBookSetUp, so LoadMyRec and LoadBookSetUp must run before
    ''' it. ReadText, ShowColors and Me_Activate catch their own errors, so only failures escaping
    ''' the other loaders reach this handler, which reports them and closes the form.
    ''' </summary>
    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lngPrint = 1
            LoadMyRec()
            LoadBookSetUp()
            ReadText()
            ShowColors()
            LoadKids()
            Me_Activate()
        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Load Form")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Prints up to three sections through cPrint, in this order, each switched on by its flag:
    ''' health checks, vaccinations and illnesses. Each entry starts with a bold label and its date,
    ''' followed by labelled fields; long notes go through pPrintM bounded by PageWidth - 30. After
    ''' the first and second sections it prints the footer, starts a new page and repeats the
    ''' heading, so each following section begins on a fresh page. pEndDoc is issued only when
    ''' cPrint reports no further pages.
    ''' </summary>
    Public Sub PrintHealthInfant()
        Try
            ' The heading is printed before any flag is checked, so it appears even when no
            ' section is chosen.
            PrintHeading()
            If boolPrint1 = True Then
                For i As Integer = 0 To dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count - 1
                    cPrint.FontBold = True
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label1.ToString, 30, True)
                    ' CDate throws on a null ControlDate, which ends the whole print in the Catch;
                    ' the illness section tests with IsDate instead.
                    cPrint.pPrint(CDate(dsHealthControlInfant.Tables("HealthControlInfant").Rows(i)!ControlDate).ToShortDateString, 350, False)
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label2.ToString, 30, False)
                    cPrint.pPrintM(dsHealthControlInfant.Tables("HealthControlInfant").Rows(i)!ControlNote.ToString & "", 30, cPrint.PageWidth - 30, False, False)
                    ' An empty print call follows each entry before the page-end test.
                    cPrint.pPrint("", -1, False)
                    ' When this check is true, the footer is printed and the method returns at
                    ' once. The rest of the run is skipped.
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next
                ' Reached only when no row triggered pEndOfPage. If the later sections are off,
                ' the new page holds only the heading and receives a second footer in the final
                ' step below.
                cPrint.pFooter("")
                cPrint.pNewPage()
                PrintHeading()
            End If
            ' Vaccination entries print date, doctor and place as label and value pairs at offsets
            ' 30 and 350, then the note. A null VaccinationDate throws the same way as in the
            ' first section.
            If boolPrint2 = True Then
                For i As Integer = 0 To dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count - 1
                    cPrint.FontBold = True
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label16.ToString, 30, True)
                    cPrint.pPrint(CDate(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i)!VaccinationDate).ToShortDateString, 350, False)
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label14.ToString, 30, True)
                    cPrint.pPrint(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i)!VaccinationByDoctor.ToString & "", 350, False)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label13.ToString, 30, True)
                    cPrint.pPrint(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i)!VaccinationWhere.ToString & "", 350, False)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label15.ToString, 30, False)
                    cPrint.pPrintM(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i)!VaccinationNote.ToString & "", 30, cPrint.PageWidth - 30, False, False)
                    cPrint.pPrint("", -1, False)
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next
                cPrint.pFooter("")
                cPrint.pNewPage()
                PrintHeading()
            End If
            If boolPrint3 = True Then
                For i As Integer = 0 To dsIllnessInfant.Tables("IllnessInfant").Rows.Count - 1
                    cPrint.FontBold = True
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label10.ToString, 30, True)
                    ' A missing or non-date IllnessDate prints a single space in place of the date
                    ' instead of throwing.
                    If IsDate(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessDate) = True Then
                        cPrint.pPrint(CDate(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessDate).ToShortDateString, 350, False)
                    Else
                        cPrint.pPrint(" ", 350, False)
                    End If
                    cPrint.FontBold = False
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!label21.ToString, 30, True)
                    ' Symptom and note start at offset 350, beside their labels, unlike the notes
                    ' of the first two sections, which start at 30.
                    cPrint.pPrintM(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessSymptom.ToString & "", 350, cPrint.PageWidth - 30, False, False)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!label9.ToString, 30, True)
                    cPrint.pPrintM(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessNote.ToString & "", 350, cPrint.PageWidth - 30, False, False)
                    ' CBool needs IllnessDoctor to hold a value; a null throws into the Catch.
                    ' When it is true, the localized Yes is followed by the doctor's name;
                    ' otherwise only No is printed, without a name.
                    If CBool(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessDoctor) = True Then
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!chkInfantCalledIll.ToString, 30, True)
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Yes.ToString, 350, False)
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!Label6.ToString, 30, True)
                        cPrint.pPrint(dsIllnessInfant.Tables("IllnessInfant").Rows(i)!IllnessDoctorName.ToString & "", 350, False)
                    Else
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!chkInfantCalledIll.ToString, 30, True)
                        cPrint.pPrint(dsLanguage.Tables("Language").Rows(0)!No.ToString, 350, False)
                    End If
                    ' This last section adds no footer and new page after its loop; the final step
                    ' below supplies the footer.
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If
                Next
            End If
            ' When cPrint still reports pages pending, neither the footer nor pEndDoc is issued by
            ' this call.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If
        Catch ex As Exception
            ' An error ends printing with only a debug message, and pEndDoc is then not called by
            ' this method.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

#End Region
End Class
