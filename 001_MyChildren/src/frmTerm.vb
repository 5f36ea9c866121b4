' Lets the user pick a start date on a calendar, computes a due date from it, shows the zodiac
' sign whose day range contains that date, and can store the date in the first record. On load,
' Me_Activate fills the captions from the language table and the colours from the set-up table.
' cmdCalc_Click then computes Date2, reads the horoscope rows through SelectHoroscope and fills
' the sign labels and picture, and cmdStore_Click writes the last computed Date2. Captions must be
' loaded before a calculation, because the due-date label reuses the caption row kept in
' dsLanguage. Database errors in these steps are only printed to the debug output.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms.MonthCalendar
Imports VB = Microsoft.VisualBasic

Friend Class frmTerm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Due date from the last calculation, shared by cmdCalc_Click, which sets it, and
    ''' cmdStore_Click, which writes it.
    ''' </summary>
    Dim Date2 As Date
    ''' <summary>
    ''' Scratch SQL text, overwritten by each query method.
    ''' </summary>
    Dim strSql As String
    Dim dsMyRec As DataSet
    Dim dsHoroscope As DataSet
    ''' <summary>
    ''' Caption rows kept after ShowText so cmdCalc_Click can rebuild Label5 from its Label5 column.
    ''' </summary>
    Dim dsLanguage As DataSet

    ''' <summary>
    ''' Applies the colours of the first FormSetUp row, and with no rows the designer colours stay.
    ''' One text colour is shared by all seven labels, and the button image is taken from the main
    ''' form's picture box.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daFormSetUp As New OleDbDataAdapter(strSql, ConKids)
            Dim dsFormSetUp As New DataSet()
            daFormSetUp.Fill(dsFormSetUp, "FormSetUp")
            If dsFormSetUp.Tables("FormSetUp").Rows.Count > 0 Then
                With dsFormSetUp.Tables("FormSetUp").Rows(0)
                    Dim r As String = .Item("FormBackColor").ToString
                    Dim f As String = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(r)
                    Label1.ForeColor = SelectColors(f)
                    Label2.ForeColor = SelectColors(f)
                    Label3.ForeColor = SelectColors(f)
                    Label4.ForeColor = SelectColors(f)
                    Label5.ForeColor = SelectColors(f)
                    Label6.ForeColor = SelectColors(f)
                    Label7.ForeColor = SelectColors(f)
                    cmdStore.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    cmdStore.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the captions for the language in m_FileExt and falls back to the English rows when
    ''' that language has none. If neither query returns a row, Rows(0) throws and the captions stay
    ''' as designed.
    ''' </summary>
    Private Sub ShowText()

        Try
            strSql = "SELECT * FROM frmTerm WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            Dim daLanguage As New OleDbDataAdapter(strsql, ConKidLang)
            ' Appending an empty string passes empty text instead of Nothing when m_FileExt is
            ' unset.
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet()
            daLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmTerm WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                daLanguage = New OleDbDataAdapter(strsql, ConKidLang)
                dsLanguage = New DataSet()
                daLanguage.Fill(dsLanguage, "Language")
            End If
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Label1.Text = .Item("Label1").ToString()
                Label2.Text = .Item("Label2").ToString()
                Label3.Text = .Item("Label3").ToString()
                Label4.Text = .Item("Label4").ToString()
                Label5.Text = .Item("Label5").ToString()
                cmdStore.Text = .Item("cmdStore").ToString()
                Frame1.Text = .Item("Frame1").ToString()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub cmdStore_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdStore.Click
        Try
            ' This SELECT text is replaced before running, so only the UPDATE executes.
            Dim objCmd As New OleDbCommand("Select * from MyRecord")
            objCmd.Connection = ConKids
            objCmd.CommandText = "UPDATE MyRecord SET [TermDueDate] = ? WHERE [LineCounter] = ?"
            ' The date is stored as short-date text, so its format follows the current culture,
            ' and LineCounter 1 picks the record that is updated.
            objCmd.Parameters.AddWithValue("@TermDueDate", Date2.ToShortDateString)
            objCmd.Parameters.AddWithValue("@LineCounter", 1)
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try


    End Sub
    ''' <summary>
    ''' Captions are loaded before colours, and Option1 is checked so that a calculation starts with
    ''' a chosen offset and a loaded caption row.
    ''' </summary>
    Private Sub Me_Activate()
        ShowText()
        ShowColors()
        Option1.Checked = True

    End Sub


    ''' <summary>
    ''' Passes this form's name to UpdateMyRec on every close, whether or not a date was stored.
    ''' </summary>
    Private Sub frmTerm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateMyRec("frmTerm")
    End Sub

    Private Sub frmTerm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            'UPGRADE_WARNING: Form event frmTerm.Activate has a new behavior.
            Me_Activate()
        Catch ex As Exception
            ' This is reached only by exceptions that escape Me_Activate, because ShowText and
            ' ShowColors catch their own.
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Load Form")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Try
            Dim MyDat As Date

            MyDat = MonthCalendar1.SelectionRange.Start
            ' Worked example: a start in month 5, plus one year and minus three months, lands on
            ' the same day in month 2 of the next year. A day such as 31 that the target month
            ' lacks becomes that month's last day. The option then adds 7, 9 or 11 days.
            Date2 = DateAdd(DateInterval.Year, 1, MyDat)
            Date2 = DateAdd(DateInterval.Month, -3, Date2)
            If Option1.Checked = True Then
                Date2 = DateAdd(DateInterval.Day, 7, Date2)
            ElseIf Option2.Checked = True Then
                Date2 = DateAdd(DateInterval.Day, 9, Date2)
            Else
                Date2 = DateAdd(DateInterval.Day, 11, Date2)
            End If
            Image1.visible = True
            Image2.Visible = True
            cmdStore.Enabled = True

            Label5.Visible = True
            ' The caption is read fresh from the stored row each time, so repeated calculations
            ' don't pile dates onto earlier text. Date2 is turned into text in the current
            ' culture's format.
            Label5.Text = dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & " " & Date2
            Dim c_DateNowStart As String
            Dim c_DateNowEnd As String
            Dim d_DateNowStart As Date
            Dim d_DateNowEnd As Date
            Dim I As Integer
            c_DateNowStart = ""
            c_DateNowEnd = ""

            ' Every row is tested and a later match overwrites an earlier one. When none matches,
            ' Label6, Label7 and Picture1 keep what an earlier calculation showed.
            SelectHoroscope()
            For I = 0 To dsHoroscope.Tables("Horoscope").Rows.Count - 1

                ' The stored range is "dd.mm" text with no year, so the day and month are taken
                ' from the text and the dates are built in the due date's year, in any culture.
                c_DateNowStart = dsHoroscope.Tables("Horoscope").Rows(I).Item("HoroscopeFromDate").ToString
                ' For stored text 05.11, Mid from position 4 gives 11 as the month and Left gives
                ' 05 as the day. Parts that aren't numbers make CInt throw, which ends the whole
                ' calculation in the catch.
                d_DateNowStart = DateSerial(Year(Date2), CInt(Mid(c_DateNowStart, 4, 2)), CInt(VB.Left(c_DateNowStart, 2)))

                c_DateNowEnd = dsHoroscope.Tables("Horoscope").Rows(I).Item("HoroscopeToDate").ToString
                d_DateNowEnd = DateSerial(Year(Date2), CInt(Mid(c_DateNowEnd, 4, 2)), CInt(VB.Left(c_DateNowEnd, 2)))
                ' A sign that spans New Year ends in the year after its start: a due date after
                ' the end belongs to this year's start, one before it to last year's.
                If compareDates(d_DateNowEnd, d_DateNowStart) = 2 Then
                    If compareDates(Date2, d_DateNowEnd) = 1 Then
                        d_DateNowEnd = DateAdd(DateInterval.Year, 1, d_DateNowEnd)
                    Else
                        d_DateNowStart = DateAdd(DateInterval.Year, -1, d_DateNowStart)
                    End If
                End If
                ' The sign's first and last days belong to it.
                If compareDates(Date2, d_DateNowStart) <> 2 Then
                    If compareDates(Date2, d_DateNowEnd) <> 1 Then
                        Label6.Visible = True
                        Label6.Text = dsHoroscope.Tables("Horoscope").Rows(I).Item("HoroscopeShort").ToString & ""
                        Label7.Visible = True
                        Label7.Text = dsHoroscope.Tables("Horoscope").Rows(I).Item("HoroscopeText").ToString & ""
                        ' DBNull converts to an empty string, so a row with no picture takes the
                        ' Else branch.
                        If dsHoroscope.Tables("Horoscope").Rows(I).Item("ZodiacSignPicture").ToString <> "" Then
                            Dim ZodiacPictureBytes As Byte() = CType(dsHoroscope.Tables("Horoscope").Rows(I).Item("ZodiacSignPicture"), Byte())
                            Dim ms2 As System.IO.MemoryStream
                            Dim img2 As Image
                            Dim bitmap1 As Bitmap
                            ms2 = New System.IO.MemoryStream(ZodiacPictureBytes)
                            img2 = System.Drawing.Image.FromStream(ms2)
                            Picture1.Image = img2
                            ' Copying into a new Bitmap gives an image that no longer depends on
                            ' the stream, which lets the stream be closed on the next line.
                            bitmap1 = New Bitmap(img2)
                            ms2.Close()
                            Picture1.Image = bitmap1
                            Picture1.Refresh()
                            StretchSourcePictureFromPicture(bitmap1, Picture1)
                            Picture1.Visible = True
                        Else
                            Picture1.Visible = False
                            ' Clearing the image keeps an earlier sign's picture from staying in
                            ' the hidden box.
                            Picture1.Image = Nothing
                        End If
                    End If
                End If
            Next I

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Loads the horoscope rows for the language in m_FileExt into a fresh dsHoroscope on each
    ''' call. Unlike ShowText, there is no English fallback, so an unmatched language yields no rows
    ''' and no sign is shown. If the fill throws, dsHoroscope is already an empty DataSet without
    ''' that table, so the loop in cmdCalc_Click throws into its catch.
    ''' </summary>
    Private Sub SelectHoroscope()
        Try
            strSql = "SELECT * FROM Horoscope WHERE CStr(HoroscopeLanguage) ="
            strSql = strSql & "?"
            strSql = strSql & " ORDER BY HoroscopeFromDate"
            Dim daHoroscope As New OleDbDataAdapter(strSql, ConKids)
            daHoroscope.SelectCommand.Parameters.AddWithValue("@HoroscopeLanguage", m_FileExt & "")
            dsHoroscope = New DataSet()
            daHoroscope.Fill(dsHoroscope, "Horoscope")
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub
End Class
