Imports System.Data.OleDb
Imports System.IO
Imports System.Media

''' <summary>
''' The star signs per language (table Horoscope, as frmTerm and frmZodiac read it): dates as text
''' "dd.mm", short text, description and picture. cboLanguage chooses the language; List1 shows the
''' signs and the hidden List1_1 holds each LineCounter. The picture works as frmCountry's flag.
''' Show sign opens frmZodiac for the day and month chosen in dpZodiac.
''' </summary>
Public Class frmHoroscope
    ''' <summary>
    ''' Scratch text for the query each method builds; every method sets it before use, so no value
    ''' carries from one call to the next.
    ''' </summary>
    Dim strSql As String

    ''' <summary>
    ''' Reads this form's screen texts from the language database (ConKidLang, table frmHoroscope),
    ''' using the row whose MyLanguage matches m_FileExt.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmHoroscope WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' Joining m_FileExt with "" turns a Nothing into an empty string, so the parameter
            ' always has a value to bind.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                ' The fallback uses a fixed literal, so it needs no parameter.
                strSql = "SELECT * FROM frmHoroscope WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' If the English row is missing too, Rows(0) throws and the catch below leaves the
            ' designer texts in place.
            With ds.Tables("Language").Rows(0)
                ' Column names match the control names, so a new control needs a matching column
                ' in frmHoroscope. A missing column makes .Item throw, which keeps the texts
                ' already set and skips the rest.
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                Label5.Text = .Item("Label5").ToString
                GroupBox2.Text = .Item("GroupBox2").ToString
                GroupBox3.Text = .Item("GroupBox3").ToString
                cmdNewPic.Text = .Item("cmdNewPic").ToString
                cmdDeletePic.Text = .Item("cmdDeletePic").ToString
                cmdCopyPic.Text = .Item("cmdCopyPic").ToString
                cmdPastePic.Text = .Item("cmdPastePic").ToString
                cmdZodiac.Text = .Item("cmdZodiac").ToString
                cmdNew.Text = .Item("cmdNew").ToString
                cmdDelete.Text = .Item("cmdDelete").ToString
                cmdHelp.Text = .Item("cmdHelp").ToString
            End With
        Catch ex As Exception
            ' Failures go to debug output only; the user sees no message and the form still opens.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with no rows the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    ' All three group boxes get the same frame colours. Among the labels only
                    ' Label1 gets the text colour, and among the buttons only cmdNew, cmdDelete
                    ' and cmdHelp get the button colour.
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    GroupBox2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    GroupBox3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    cmdNew.ForeColor = SelectColors(.Item("ButtonForeColor").ToString)
                    cmdDelete.ForeColor = SelectColors(.Item("ButtonForeColor").ToString)
                    cmdHelp.ForeColor = SelectColors(.Item("ButtonForeColor").ToString)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The languages are those with screen texts for this form; frmCountry adds a row here for
    ''' every language it creates.
    ''' </summary>
    Private Sub LoadLanguages()
        Try
            ' Sorting by MyLanguage lists the languages alphabetically. Items are added without
            ' clearing first, so a second call would list each language twice.
            strSql = "SELECT * FROM frmHoroscope ORDER BY MyLanguage"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            For i As Integer = 0 To ds.Tables("Language").Rows.Count - 1
                cboLanguage.Items.Add(ds.Tables("Language").Rows(i).Item("MyLanguage").ToString)
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The signs of the chosen language in the order they were entered, so a new sign comes last.
    ''' </summary>
    Private Sub LoadList1()
        ' List1 and List1_1 are parallel lists: entry i in each belongs to the same row. Every
        ' lookup relies on this, because List1.SelectedIndex is used to pick the LineCounter from
        ' List1_1.
        Try
            List1.Items.Clear()
            List1_1.Items.Clear()
            strSql = "SELECT * FROM Horoscope WHERE CStr(HoroscopeLanguage) = ? ORDER BY LineCounter"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            ' The filter uses the combo box's text rather than its selected item, so
            ' cboLanguage.Text must already hold the language when this runs.
            adp.SelectCommand.Parameters.AddWithValue("@HoroscopeLanguage", cboLanguage.Text)
            Dim ds As New DataSet
            adp.Fill(ds, "Horoscope")
            For i As Integer = 0 To ds.Tables("Horoscope").Rows.Count - 1
                List1.Items.Add(ds.Tables("Horoscope").Rows(i).Item("HoroscopeShort").ToString)
                ' A null LineCounter would make CLng throw and stop the load partway, leaving the
                ' two lists filled only up to that row.
                List1_1.Items.Add(CLng(ds.Tables("Horoscope").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The language list is filled before cboLanguage.Text is set, and the text is set before
    ''' LoadList1 runs, because LoadList1 filters by that text.
    ''' </summary>
    Private Sub frmHoroscope_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
        LoadLanguages()
        cboLanguage.Text = m_FileExt
        LoadList1()
        ' Setting the index raises List1_SelectedIndexChanged, which shows the first sign.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
    End Sub

    Private Sub frmHoroscope_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the edits on screen before the form closes, because a change of selection is the
        ' only other point where they are written.
        UpdateHoroscope()
        UpdateMyRec("frmHoroscope")
    End Sub

    ''' <summary>
    ''' Clears only the screen and writes nothing back. The old picture is released from Picture1,
    ''' not disposed.
    ''' </summary>
    Private Sub ClearFields()
        txtShort.Text = ""
        txtFromDate.Text = ""
        txtToDate.Text = ""
        txtText.Text = ""
        Picture1.Image = Nothing
    End Sub

    Private Sub ShowRecord()
        ' With no selection in List1_1, CLng(Nothing) gives 0. The query then finds no row unless
        ' a sign has LineCounter 0, so the fields stay cleared.
        Try
            strSql = "SELECT * FROM Horoscope WHERE CLng(LineCounter) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            adp.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            Dim ds As New DataSet
            adp.Fill(ds, "Horoscope")
            If ds.Tables("Horoscope").Rows.Count > 0 Then
                With ds.Tables("Horoscope").Rows(0)
                    txtShort.Text = .Item("HoroscopeShort").ToString
                    txtFromDate.Text = .Item("HoroscopeFromDate").ToString
                    txtToDate.Text = .Item("HoroscopeToDate").ToString
                    txtText.Text = .Item("HoroscopeText").ToString
                    ' A null picture gives "" through ToString, so no picture is shown.
                    If .Item("ZodiacSignPicture").ToString <> "" Then
                        ' The column's bytes are cast straight to Byte(); any other stored value
                        ' makes CType throw, and the catch leaves the picture box empty.
                        Dim msstream As New MemoryStream(CType(.Item("ZodiacSignPicture"), Byte()))
                        Dim bmp As New Bitmap(msstream)
                        msstream.Close()
                        Picture1.Image = bmp
                        StretchSourcePictureFromPicture(bmp, Picture1)
                    End If
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields to the sign whose LineCounter is selected in List1_1. An empty sign name
    ''' or no selection means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateHoroscope()
        ' Example: a sign name of "   " trims to length 0, so the method returns and the database
        ' row is left as it was.
        If Len(Trim(txtShort.Text)) = 0 Or List1_1.SelectedIndex < 0 Then Exit Sub
        Try
            Dim command As New OleDbCommand("Select * from Horoscope")
            command.Connection = ConKids
            ' Five markers bound by position: the four values in SET order, then LineCounter for
            ' the WHERE clause.
            command.CommandText = "UPDATE Horoscope SET [HoroscopeShort] = ?,[HoroscopeFromDate] = ?," &
                                  "[HoroscopeToDate] = ?,[HoroscopeText] = ? WHERE [LineCounter] = ?"
            command.Parameters.AddWithValue("@HoroscopeShort", Trim(txtShort.Text))
            ' Both dates are written as typed; nothing here checks their form.
            command.Parameters.AddWithValue("@HoroscopeFromDate", Trim(txtFromDate.Text))
            command.Parameters.AddWithValue("@HoroscopeToDate", Trim(txtToDate.Text))
            command.Parameters.AddWithValue("@HoroscopeText", Trim(txtText.Text))
            command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown sign before List1_1 follows the new index.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Try
            ' Setting List1.SelectedIndex to -1 (as cmdNew does) also runs this handler. List1_1
            ' then loses its selection, ShowRecord finds no row, and later saves do nothing.
            UpdateHoroscope()
            ClearFields()
            List1_1.SelectedIndex = List1.SelectedIndex
            ShowRecord()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged
        ' Saving must happen before LoadList1, because LoadList1 clears List1_1 and with it the
        ' LineCounter of the sign on screen.
        UpdateHoroscope()
        ClearFields()
        LoadList1()
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The shown sign is saved and the selection dropped. Leaving the sign name inserts the new
    ''' sign in the chosen language.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateHoroscope()
        ClearFields()
        ' Clearing the selection raises List1_SelectedIndexChanged. Its save finds the fields
        ' already empty, and List1_1 ends with no selection, so no later save can write the new
        ' name onto an old sign.
        List1.SelectedIndex = -1
        m_NewRecord = True
        ' The insert happens in txtShort_LostFocus, so the name box must hold the focus for the
        ' new sign to be saved.
        txtShort.Focus()
    End Sub

    Private Sub txtShort_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShort.LostFocus
        ' Only the language and name are inserted; dates, text and picture stay empty until they
        ' are edited. With an empty name the beep sounds and m_NewRecord stays True, so leaving
        ' the box again retries the insert.
        If m_NewRecord Then
            Try
                If Len(Trim(txtShort.Text)) = 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                Dim command As New OleDbCommand("INSERT INTO Horoscope ([HoroscopeLanguage],[HoroscopeShort]) VALUES (?,?)", ConKids)
                command.Parameters.AddWithValue("@HoroscopeLanguage", cboLanguage.Text)
                command.Parameters.AddWithValue("@HoroscopeShort", Trim(txtShort.Text))
                command.ExecuteNonQuery()
                ' Cleared straight after the insert so that a later focus loss does not insert the
                ' same sign again.
                m_NewRecord = False

                LoadList1()
                ' LoadList1 has just cleared List1_1, so the UpdateHoroscope run by the selection
                ' change returns early and only ShowRecord has an effect. Example: three signs
                ' take indexes 0 to 2; the new one is at 4 - 1 = 3, which should be the row just
                ' inserted.
                List1.SelectedIndex = List1.Items.Count - 1

            Catch ex As Exception
                Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this star sign ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' The dialog offers Yes, No and Cancel; both No and Cancel leave the sign in place.
            If Answerd = vbYes Then
                Dim command As New OleDbCommand("DELETE * from Horoscope WHERE CLng(LineCounter) = ?", ConKids)
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()

                ' LoadList1 clears List1_1 before the new selection is made, so the save in the
                ' selection handler cannot write the deleted sign's fields onto another row. With
                ' no signs left, the fields stay empty.
                ClearFields()
                LoadList1()
                If List1.Items.Count > 0 Then List1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The shown sign is saved first, so frmZodiac reads what is on screen.
    ''' </summary>
    Private Sub cmdZodiac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZodiac.Click
        UpdateHoroscope()
        ' Only the day and month of dpZodiac are passed; the year plays no part.
        frmZodiac.CalculateDate(dpZodiac.Value.Day, dpZodiac.Value.Month)
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            ' Label1 on frmHelp carries this form's name before the help form is shown.
            .Label1.Text = "frmHoroscope"
            .Show()
        End With
    End Sub

#Region "PICTURE"
    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click
        Try
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim buffer() As Byte
            With Cmd1
                ' Emptying FileName first means a cancelled dialog leaves it empty, and the method
                ' exits before anything is stored.
                .FileName = ""
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub
                Picture1.Image = Image.FromFile(.FileName)
                ' The file's own bytes are stored, not a re-encoded image, and ShowRecord later
                ' rebuilds the Bitmap from them.
                Dim bfile As New FileStream(.FileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' ReDim takes the upper bound, so a 2048-byte file gives buffer(2047), which holds
                ' exactly 2048 bytes.
                ReDim buffer(bfile.Length - 1)
                bfile.Read(buffer, 0, buffer.Length)
                bfile.Close()
            End With

            ' The picture is written at once, because UpdateHoroscope never touches the picture
            ' column.
            Dim command As New OleDbCommand("UPDATE Horoscope SET [ZodiacSignPicture] = ? WHERE [LineCounter] = ?", ConKids)
            command.Parameters.AddWithValue("@ZodiacSignPicture", buffer)
            command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Try
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this picture ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Answerd = vbYes Then
                ' '' written into a picture column stores no picture.
                Dim command As New OleDbCommand("UPDATE Horoscope SET [ZodiacSignPicture] = ? WHERE [LineCounter] = ?", ConKids)
                command.Parameters.AddWithValue("@ZodiacSignPicture", "")
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()
                Picture1.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        Try
            My.Computer.Clipboard.Clear()
            ' With no picture shown, SetImage gets Nothing and throws. The catch only prints the
            ' error, and the clipboard stays empty after the Clear above.
            My.Computer.Clipboard.SetImage(Picture1.Image)
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard image goes through TempPicture.bmp in the program folder so that its bytes
    ''' can be read back and stored.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Try
            If My.Computer.Clipboard.ContainsImage Then
                Picture1.Image = My.Computer.Clipboard.GetImage
                ' The temporary file is left in place and overwritten at the next paste.
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.bmp"))
                Dim bfile As New FileStream(m_Path & "\TempPicture.bmp", FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim buffer() As Byte
                ReDim buffer(bfile.Length - 1)
                bfile.Read(buffer, 0, bfile.Length)
                bfile.Close()

                ' Like cmdNewPic, this stores the picture straight away for the sign selected in
                ' List1_1.
                Dim command As New OleDbCommand("UPDATE Horoscope SET [ZodiacSignPicture] = ? WHERE [LineCounter] = ?", ConKids)
                command.Parameters.AddWithValue("@ZodiacSignPicture", buffer)
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub
#End Region
End Class
