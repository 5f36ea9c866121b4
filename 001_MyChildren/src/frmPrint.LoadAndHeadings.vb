' Fills the form's shared DataSets from the OleDb connections and turns them into printed pages
' through cPrint, or into a Word page header through Word automation. Each load routine builds a
' fresh DataSet per call, so printing reads whatever the last load left. LoadKids and both
' headings read row 0 of dsMyRec, so LoadMyRec has to run first. Each print routine starts with
' PrintHeading, then writes caption/value pairs whose captions come from row 0 of dsLanguage,
' checking pEndOfPage after each record and HasMorePages at the end; PrintPreview shows mPD once
' the print dialog is confirmed.
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the birthday table for the chosen child: a title, a bold header row of three
    ''' captions, a rule, then one row per BirthDays record with the date at x 30, the guest wrapped
    ''' between 100 and 570, and the note wrapped from 600 to the right margin.
    ''' </summary>
    Public Sub PrintBirthdays()
        PrintHeading()
        Dim lngStartLine As Long
        Try

            ' Bold is still on here because PrintHeading leaves FontBold True, so the title prints
            ' bold as well.
            cPrint.pPrint(strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString, 30, False)
            cPrint.pPrint("", -1)
            cPrint.FontBold = True
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString, 30, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label11").ToString, 100, True)
            cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label10").ToString, 600)
            ' The rule runs from the left column at 30 to PageWidth - 30, the same right margin
            ' the heading and note column use.
            cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
            cPrint.FontBold = False
            cPrint.pPrint("", -1)

            For intRec As Integer = 0 To dsBirthDays.Tables("BirthDays").Rows.Count - 1
                ' CDate throws on a null BirthDayDate, and the Catch then ends the whole routine
                ' without a footer.
                cPrint.pPrint(CDate(dsBirthDays.Tables("BirthDays").Rows(intRec).Item("BirthDayDate")).ToShortDateString, 30, True)
                cPrint.pPrintM(dsBirthDays.Tables("BirthDays").Rows(intRec).Item("BirthDayGuest").ToString & "", 100, 570, False, True)
                cPrint.pPrintM(dsBirthDays.Tables("BirthDays").Rows(intRec).Item("BirthDayNote").ToString & "", 600, cPrint.PageWidth - 30)

                ' When the page is full, the footer is written and the routine returns at once,
                ' skipping the end-of-document step below.
                If cPrint.pEndOfPage(0) Then
                    cPrint.pFooter("")
                    Exit Sub
                End If
            Next

            ' The document is ended only when no further page is pending.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

            lngStartLine = CLng(dsBirthDays.Tables("BirthDays").Rows(0).Item("LineCounter"))


        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads BookSetUp into a new DataSet; on a failed query the error only reaches the debug
    ''' output and dsBookSetUp may hold no table.
    ''' </summary>
    Private Sub LoadBookSetUp()

        Try
            strSql = "SELECT * from BookSetUp"
            Dim objadp2 As New OleDbDataAdapter(strSql, ConKids)
            dsBookSetUp = New DataSet

            objadp2.Fill(dsBookSetUp, "BookSetUp")
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Loads MyRecord, whose row 0 holds the mother's details and the child name and ID that
    ''' LoadKids, PrintHeading and Writeheading read.
    ''' </summary>
    Private Sub LoadMyRec()

        Try
            strSql = "SELECT * from MyRecord"
            Dim objadp2 As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet

            objadp2.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the child picker sorted by calling name, then restores the child stored in MyRecord
    ''' when it has a name.
    ''' </summary>
    Public Sub LoadKids()

        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim objadp As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet

            objadp.Fill(dsChildren, "Children")

            For intList As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                ' cboChild and lstChild receive one item per row in the same order, so an index in
                ' the combo finds the matching ChildNo at the same index in the list.
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(intList).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(intList).Item("ChildNo")))
            Next
            ' If dsMyRec is Nothing or MyRecord has no row, the exception is caught and the
            ' selection is not restored, though both lists are already filled.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                ' CLng then CStr stores the ID as plain digit text, and throws on a null ChildID.
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the print dialog bound to mPD with page-range, selection, current-page and
    ''' print-to-file options hidden; only on OK does it set orientation and open a maximised
    ''' preview of the same document.
    ''' </summary>
    Private Sub PrintPreview()

        Dim mPrintDialog As New PrintDialog
        With mPrintDialog
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
        End With

        If mPrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The wide tables (pregnancy checkups, books) give landscape. Any other choice resets
            ' to portrait.
            If RadioButton2.Checked Then
                mPD.DefaultPageSettings.Landscape = True
            ElseIf RadioButton26.Checked Or RadioButton31.Checked Then
                mPD.DefaultPageSettings.Landscape = True
            Else
                mPD.DefaultPageSettings.Landscape = False
            End If

            Dim mDialog As New PrintPreviewDialog
            With mDialog
                .WindowState = FormWindowState.Maximized
                .Document = mPD
                .ShowDialog()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Loads every midwife sorted by first then last name and, only when at least one exists, the
    ''' captions in the current language; it returns False for no midwives or for any exception.
    ''' </summary>
    Private Function SortMidwifes() As Boolean
        Try
            strSql = "SELECT * FROM Midwife ORDER BY FirstName, LastName"
            Dim objadp As New OleDbDataAdapter(strSql, ConKids)
            dsMidwife = New DataSet

            objadp.Fill(dsMidwife, "Midwife")

            If dsMidwife.Tables("Midwife").Rows.Count > 0 Then
                ' The captions are the midwife window's, as the other sections load their own.
                strSql = "SELECT * FROM frmMidWife WHERE CStr(MyLanguage) = ?"
                objadp = New OleDbDataAdapter(strSql, ConKidLang)
                ' OLE DB binds the ? placeholder by position, so the parameter name does not
                ' select the value; the query compares MyLanguage as text through CStr.
                objadp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage = New DataSet
                objadp.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the mother's name, address line and zip with town right-aligned against PageWidth -
    ''' 30 in bold size 10, framed by blank lines. It leaves bold on and the size at 8, so callers
    ''' set their own font state afterwards.
    ''' </summary>
    Private Sub PrintHeading()
        Try
            With cPrint
                .pPrint("", -1)
                .FontBold = True
                .FontSize = 10
                .pRightJust(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "", .PageWidth - 30)
                .pRightJust(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "", .PageWidth - 30)
                .pRightJust(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "", .PageWidth - 30)
                .pPrint("", -1)
                .pPrint("", -1)
                .FontSize = 8
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one card per midwife: a bold italic title at size 12, then captions at x 30 with
    ''' values at x 250 in size 10, and the note wrapped across the full width under its caption.
    ''' </summary>
    Private Sub PrintMidwife()
        Try
            PrintHeading()
            For intCurRow As Integer = 0 To dsMidwife.Tables("Midwife").Rows.Count - 1
                With dsMidwife.Tables("Midwife").Rows(intCurRow)
                    cPrint.pPrint("", -1)
                    cPrint.FontBold = True
                    cPrint.FontItalic = True
                    cPrint.FontSize = 12
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("Form").ToString, 30)
                    cPrint.FontBold = False
                    cPrint.FontItalic = False
                    cPrint.pPrint("", -1)
                    cPrint.pPrint("", -1)
                    cPrint.FontSize = 10
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label2").ToString, 30, True)
                    cPrint.pPrint(.Item("FirstName").ToString, 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1").ToString, 30, True)
                    cPrint.pPrint(.Item("LastName").ToString, 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label3").ToString, 30, True)
                    cPrint.pPrint(.Item("Proffesion").ToString, 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label4").ToString, 30, True)
                    cPrint.pPrint(.Item("Address1").ToString & "", 250)
                    ' Address2 has no caption of its own and prints on the line below Address1.
                    cPrint.pPrint(.Item("Address2").ToString & "", 250)

                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label5").ToString, 30, True)
                    cPrint.pPrint(.Item("ZipCode").ToString & "", 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label6").ToString, 30, True)
                    cPrint.pPrint(.Item("Town").ToString & "", 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label8").ToString, 30, True)
                    cPrint.pPrint(.Item("Country").ToString & "", 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label9").ToString, 30, True)
                    cPrint.pPrint(.Item("TelephoneNo").ToString & "", 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label10").ToString, 30, True)
                    cPrint.pPrint(.Item("FaxNo").ToString & "", 250)
                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label11").ToString, 30, True)
                    cPrint.pPrint(.Item("MidwifeEmail").ToString & "", 250)

                    cPrint.pPrint(dsLanguage.Tables("Language").Rows(0).Item("label12").ToString, 30)
                    cPrint.pPrintM(.Item("MidwifeNote").ToString, 30, cPrint.PageWidth - 30)

                    ' A full page ends this call after the footer, so the remaining rows and the
                    ' end-of-document step are not reached in this call.
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        Exit Sub
                    End If

                End With
            Next
            ' As in PrintBirthdays, the document is ended only when no further page is pending.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a visible Word instance by late binding, adds a portrait document in print view and
    ''' types the mother's name, address and zip with town into the page header, right-aligned at
    ''' size 8.
    ''' </summary>
    Private Sub Writeheading()

        Try
            m_wdApp = CreateObject("word.application")

            With m_wdApp

                .Application.Visible = True

                .Caption = "Projects"
                .Documents.Add()
                .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
                .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
                .Documents.Application.WindowState = Word.WdWindowState.wdWindowStateMaximize
                ' With SeekView on the current page header, the Selection typing below lands in
                ' the header rather than the body.
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
                .ActiveWindow.Selection.Font.Size = 8

                .Selection.TypeParagraph()
                .Selection.TypeText(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "")
                .Selection.TypeParagraph()
                .Selection.TypeText(Format(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "", ""))
                .Selection.TypeParagraph()
                .Selection.TypeText(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "")
                .Selection.TypeParagraph()

                ' Alignment goes back to left before the last empty paragraph, so text typed after
                ' this call starts left-aligned.
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.TypeParagraph()

            End With

        Catch ex As Exception
            ' If Word cannot be started or the record is missing, the error only goes to debug
            ' output, and any Word window already opened stays open.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub

End Class
