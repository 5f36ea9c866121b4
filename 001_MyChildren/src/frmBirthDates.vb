Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The child's birthdays with guests, notes and pictures, on the model of frmPregnancyNotes (tab 1)
''' and frmBaptism's picture tab (tab 2). ListBox1 shows the birthday dates and the hidden
''' ListBox1_1 holds each BirthDays.LineCounter at the same index; List2 and List2_1 do the same
''' for the pictures of the selected birthday (MyChildrenPic.BirthDayPictures, whose BirthdayField
''' is that LineCounter). cboChild and the hidden lstChild pair child names with ChildNo.
''' </summary>
Friend Class frmBirthDates
    Inherits System.Windows.Forms.Form
    Dim strSql As String
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the loading to the
    ''' first time.
    ''' </summary>
    Dim boolFirst As Boolean = True
    ''' <summary>
    ''' Set by New picture and cleared by the insert when the picture name is left. The pictures
    ''' keep their own flag, so a new picture cannot insert a birthday through m_NewRecord.
    ''' </summary>
    Dim boolNewPicture As Boolean = False

    Private dsLanguage As DataSet
    Private dsBirthDays As DataSet
    Private dsBirthDayPictures As DataSet
    Private dsMyRec As DataSet

    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            adapter.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) = ?"
            Dim adapter As New OleDbDataAdapter(strSql, ConKidLang)
            adapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", CStr(m_FileExt))
            dsLanguage = New DataSet
            adapter.Fill(dsLanguage, "Language")
            ' When there is no text for the chosen language, the English row is used.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) = 'English'"
                adapter = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adapter.Fill(dsLanguage, "Language")
            End If

            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                Label5.Text = .Item("Label5").ToString
                Label6.Text = .Item("Label6").ToString
                Label10.Text = .Item("Label10").ToString
                Label11.Text = .Item("Label11").ToString
                TabPage1.Text = .Item("TabPage1").ToString
                TabPage2.Text = .Item("TabPage2").ToString
                chkInDatabase.Text = .Item("chkInDatabase").ToString
                cmdNew.Text = .Item("cmdNew").ToString
                cmdDelete.Text = .Item("cmdDelete").ToString
                cmdHelp.Text = .Item("cmdHelp").ToString
                cmdNewPicture.Text = .Item("cmdNewPicture").ToString
                cmdDeletePicture.Text = .Item("cmdDeletePicture").ToString
                cmdLoadPic.Text = .Item("cmdLoadPic").ToString
                cmdDeletePic.Text = .Item("cmdDeletePic").ToString
                cmdCopyPic.Text = .Item("cmdCopyPic").ToString
                cmdPastePic.Text = .Item("cmdPastePic").ToString
                cmdShowPic.Text = .Item("cmdShowPic").ToString
                cmdLoadAll.Text = .Item("cmdLoadAll").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used. Without one the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dsMyFormSetup As New DataSet
            adapter.Fill(dsMyFormSetup, "FormSetUp")
            If dsMyFormSetup.Tables("FormSetUp").Rows.Count > 0 Then
                With dsMyFormSetup.Tables("FormSetUp").Rows(0)
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    TabPage1.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    TabPage2.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label2.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    GroupBox2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dsChildren As New DataSet
            adapter.Fill(dsChildren, "Children")
            For i As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(i).Item("ChildNo")))
            Next i

            ' An empty ChildName means no preferred child, so nothing is preselected.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmBirthDates_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        Try
            If Not boolFirst Then Exit Sub
            boolFirst = False

            ' LoadMyRec must run before LoadKids, which reads the preferred child from dsMyRec.
            ' Choosing that child in cboChild lists its birthdays.
            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmBirthDates_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
        UpdatePictureFields()
        UpdateMyRec("frmBirthDates")
    End Sub

#Region "Birthdays"
    ''' <summary>
    ''' Loads every birthday of the child in txtChild, in date order. False means none or an
    ''' error, and the lists then stay empty.
    ''' </summary>
    Private Function SelectBirthDays() As Boolean
        Try
            strSql = "SELECT * FROM BirthDays WHERE CLng(ChildNo) = ? ORDER BY BirthDayDate"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsBirthDays = New DataSet
            adapter.Fill(dsBirthDays, "BirthDays")
            SelectBirthDays = dsBirthDays.Tables("BirthDays").Rows.Count > 0
        Catch
            SelectBirthDays = False
        End Try
    End Function

    ''' <summary>
    ''' Replaces dsBirthDays with only the selected birthday, so ShowFields reads it as Rows(0).
    ''' </summary>
    Private Function SelectThisBirthDay() As Boolean
        Try
            strSql = "SELECT * FROM BirthDays WHERE CLng(LineCounter) = ?"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))
            dsBirthDays = New DataSet
            adapter.Fill(dsBirthDays, "BirthDays")
            SelectThisBirthDay = dsBirthDays.Tables("BirthDays").Rows.Count > 0
        Catch
            SelectThisBirthDay = False
        End Try
    End Function

    ''' <summary>
    ''' Both lists are filled in one loop, so index i in each refers to the same birthday.
    ''' </summary>
    Private Sub LoadList1()
        Try
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()
            For i As Integer = 0 To dsBirthDays.Tables("BirthDays").Rows.Count - 1
                ListBox1.Items.Add(CDate(dsBirthDays.Tables("BirthDays").Rows(i).Item("BirthDayDate")).ToShortDateString)
                ListBox1_1.Items.Add(CLng(dsBirthDays.Tables("BirthDays").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ClearFields()
        txtDate.Text = ""
        txtGuest.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub ShowFields()
        Try
            With dsBirthDays.Tables("BirthDays").Rows(0)
                If IsDate(.Item("BirthDayDate")) Then
                    txtDate.Text = CDate(.Item("BirthDayDate")).ToShortDateString()
                End If
                txtGuest.Text = .Item("BirthDayGuest").ToString
                txtNote.Text = .Item("BirthDayNote").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields back to the birthday selected in ListBox1_1. An empty txtDate means the
    ''' fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateFields()
        If Len(txtDate.Text) = 0 Then Exit Sub
        Try
            Dim MyCommand As New OleDbCommand("Select * from BirthDays")
            MyCommand.Connection = ConKids
            MyCommand.CommandText = "UPDATE BirthDays SET [BirthDayDate] = ?,[BirthDayGuest] = ?,[BirthDayNote] = ? WHERE [LineCounter] = ?"
            MyCommand.Parameters.AddWithValue("@BirthDayDate", CDate(txtDate.Text).ToShortDateString)
            MyCommand.Parameters.AddWithValue("@BirthDayGuest", Trim(txtGuest.Text))
            MyCommand.Parameters.AddWithValue("@BirthDayNote", Trim(txtNote.Text))
            MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))
            MyCommand.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before ListBox1_1 follows the new index, so the edits go to the birthday (and
    ''' picture) shown before. Then the chosen birthday and its pictures are shown.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            UpdateFields()
            UpdatePictureFields()
            ClearFields()
            ClearPictureFields()
            List2.Items.Clear()
            List2_1.Items.Clear()

            ListBox1_1.SelectedIndex = ListBox1.SelectedIndex

            If SelectThisBirthDay() Then
                ShowFields()
            End If
            If SelectPictures() Then
                LoadList2()
                List2.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            ' Saves the previous child's shown birthday before the lists are cleared and txtChild
            ' changes.
            UpdateFields()
            UpdatePictureFields()
            ClearFields()
            ClearPictureFields()
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()
            List2.Items.Clear()
            List2_1.Items.Clear()

            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)

            If SelectBirthDays() Then
                LoadList1()
                ListBox1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown birthday first. The new row is only inserted once a date is picked in
    ''' dpDate.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateFields()
        ClearFields()
        m_NewRecord = True
        txtDate.Focus()
    End Sub

    Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
        txtDate.Visible = False
        dpDate.Visible = True
        If IsDate(txtDate.Text) Then dpDate.Value = CDate(txtDate.Text)
        dpDate.Focus()
    End Sub

    ''' <summary>
    ''' Leaving the picker copies the date back. For a new birthday this is where the row is
    ''' inserted; the list is reloaded in date order and the new birthday selected by its key.
    ''' </summary>
    Private Sub dpDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDate.LostFocus
        txtDate.Text = dpDate.Value.ToShortDateString
        txtDate.Visible = True
        dpDate.Visible = False

        Try
            If m_NewRecord Then
                Dim MyCommand As New OleDbCommand("Select * from BirthDays")
                MyCommand.Connection = ConKids
                MyCommand.CommandText = "INSERT INTO BirthDays ([ChildNo],[BirthDayDate]) VALUES (?,?)"
                MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                MyCommand.Parameters.AddWithValue("@BirthDayDate", CDate(txtDate.Text).ToShortDateString)
                MyCommand.ExecuteNonQuery()
                m_NewRecord = False

                strSql = "SELECT * FROM BirthDays ORDER BY LineCounter"
                Dim adapter As New OleDbDataAdapter(strSql, ConKids)
                Dim ds As New DataSet
                adapter.Fill(ds, "BirthDays")
                Dim lngLineCounter As Long = CLng(ds.Tables("BirthDays").Rows(ds.Tables("BirthDays").Rows.Count - 1).Item("LineCounter"))

                If SelectBirthDays() Then LoadList1()
                ListBox1.SelectedIndex = ListBox1_1.Items.IndexOf(lngLineCounter)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only Yes deletes; the birthday's pictures go with it. The list is reloaded in every case.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim result As Integer = MessageBox.Show("Do you really want to delete this Birthday ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If result = DialogResult.Yes Then
                Dim MyCommand As New OleDbCommand("DELETE * from BirthDays WHERE CLng(LineCounter) = ?", ConKids)
                MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))
                MyCommand.ExecuteNonQuery()
                MyCommand = New OleDbCommand("DELETE * from BirthDayPictures WHERE CLng(BirthdayField) = ?", ConKidPic)
                MyCommand.Parameters.AddWithValue("@BirthdayField", CLng(ListBox1_1.SelectedItem))
                MyCommand.ExecuteNonQuery()

                ClearFields()
                ClearPictureFields()
            End If

            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()
            List2.Items.Clear()
            List2_1.Items.Clear()
            If SelectBirthDays() Then
                LoadList1()
                ListBox1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmBirthDates"
            .Show()
        End With
    End Sub
#End Region

#Region "Pictures"
    ''' <summary>
    ''' Loads the pictures of the birthday selected in ListBox1_1 into dsBirthDayPictures for
    ''' LoadList2. frmCopyAllPictures calls it after importing pictures for a birthday.
    ''' </summary>
    Public Function SelectPictures() As Boolean
        Try
            strSql = "SELECT * FROM BirthDayPictures WHERE CLng(BirthdayField) = ? ORDER BY RecordID"
            Dim adapter As New OleDbDataAdapter(strSql, ConKidPic)
            adapter.SelectCommand.Parameters.AddWithValue("@BirthdayField", CLng(ListBox1_1.SelectedItem))
            dsBirthDayPictures = New DataSet
            adapter.Fill(dsBirthDayPictures, "BirthDayPictures")
            SelectPictures = dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count > 0
        Catch
            SelectPictures = False
        End Try
    End Function

    ''' <summary>
    ''' Replaces dsBirthDayPictures with only the picture selected in List2_1.
    ''' </summary>
    Private Function SelectPicture() As Boolean
        Try
            strSql = "SELECT * FROM BirthDayPictures WHERE CLng(RecordID) = ?"
            Dim adapter As New OleDbDataAdapter(strSql, ConKidPic)
            adapter.SelectCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
            dsBirthDayPictures = New DataSet
            adapter.Fill(dsBirthDayPictures, "BirthDayPictures")
            SelectPicture = dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count > 0
        Catch
            SelectPicture = False
        End Try
    End Function

    ''' <summary>
    ''' List2 (names) and the hidden List2_1 (RecordID) are filled in step.
    ''' </summary>
    Public Sub LoadList2()
        Try
            List2.Items.Clear()
            List2_1.Items.Clear()
            For i As Integer = 0 To dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count - 1
                List2.Items.Add(dsBirthDayPictures.Tables("BirthDayPictures").Rows(i).Item("PictureName").ToString)
                List2_1.Items.Add(CLng(dsBirthDayPictures.Tables("BirthDayPictures").Rows(i).Item("RecordID")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ClearPictureFields()
        txtPicName.Text = ""
        txtPictureNote.Text = ""
        txtPicturePath.Text = ""
        chkInDatabase.Checked = False
        PictureBox1.Image = Nothing
    End Sub

    ''' <summary>
    ''' PictureInDatabase picks the source: the stored bytes when True, PicturePath otherwise.
    ''' </summary>
    Private Sub ShowPictureFields()
        Try
            With dsBirthDayPictures.Tables("BirthDayPictures").Rows(0)
                txtPicName.Text = .Item("PictureName").ToString
                txtPictureNote.Text = .Item("PictureCaption").ToString
                txtPicturePath.Text = .Item("PicturePath").ToString
                chkInDatabase.Checked = (.Item("PictureInDatabase").ToString = "True")

                If chkInDatabase.Checked Then
                    If .Item("BirthdayPicture").ToString <> "" Then
                        Dim stmImage As New MemoryStream(CType(.Item("BirthdayPicture"), Byte()))
                        Dim bmpImage As New Bitmap(stmImage)
                        stmImage.Close()
                        PictureBox1.Image = bmpImage
                        StretchSourcePictureFromPicture(bmpImage, PictureBox1)
                    End If
                ElseIf txtPicturePath.Text <> "" Then
                    ' A missing file throws, and the catch below takes it.
                    PictureBox1.Load(txtPicturePath.Text)
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the picture fields to the picture selected in List2_1. An empty picture name means
    ''' the fields were cleared, so nothing is written. The picture itself is stored by the
    ''' picture buttons.
    ''' </summary>
    Private Sub UpdatePictureFields()
        If Len(txtPicName.Text) = 0 Then Exit Sub
        Try
            Dim MyCommand As New OleDbCommand("Select * from BirthDayPictures")
            MyCommand.Connection = ConKidPic
            MyCommand.CommandText = "UPDATE BirthDayPictures SET [PictureName] = ?,[PictureCaption] = ?,[PicturePath] = ?,[PictureInDatabase] = ? WHERE [RecordID] = ?"
            MyCommand.Parameters.AddWithValue("@PictureName", Trim(txtPicName.Text))
            MyCommand.Parameters.AddWithValue("@PictureCaption", Trim(txtPictureNote.Text))
            MyCommand.Parameters.AddWithValue("@PicturePath", txtPicturePath.Text)
            MyCommand.Parameters.AddWithValue("@PictureInDatabase", chkInDatabase.Checked)
            MyCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
            MyCommand.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged
        Try
            ' List2_1 still holds the picture shown until now, so the edits are saved to it.
            UpdatePictureFields()
            ClearPictureFields()
            List2_1.SelectedIndex = List2.SelectedIndex
            If SelectPicture() Then
                ShowPictureFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown picture and empties the fields for a new one of the selected birthday. The
    ''' row is inserted when the picture name is left.
    ''' </summary>
    Private Sub cmdNewPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPicture.Click
        If ListBox1_1.SelectedIndex < 0 Then Exit Sub
        UpdatePictureFields()
        ClearPictureFields()
        List2.SelectedIndex = -1
        boolNewPicture = True
        txtPicName.Focus()
    End Sub

    Private Sub txtPicName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPicName.LostFocus
        If Not boolNewPicture Or Len(Trim(txtPicName.Text)) = 0 Then Exit Sub
        Try
            Dim MyCommand As New OleDbCommand("Select * from BirthDayPictures")
            MyCommand.Connection = ConKidPic
            MyCommand.CommandText = "INSERT INTO BirthDayPictures ([ChildNo],[ChildName],[BirthdayField],[PictureName],[PictureDate],[PictureInDatabase]) VALUES (?,?,?,?,?,?)"
            MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            MyCommand.Parameters.AddWithValue("@ChildName", cboChild.Text)
            MyCommand.Parameters.AddWithValue("@BirthdayField", CLng(ListBox1_1.SelectedItem))
            MyCommand.Parameters.AddWithValue("@PictureName", Trim(txtPicName.Text))
            MyCommand.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
            MyCommand.Parameters.AddWithValue("@PictureInDatabase", False)
            MyCommand.ExecuteNonQuery()
            boolNewPicture = False

            ' Ordered by RecordID, the new picture is the last one.
            If SelectPictures() Then
                LoadList2()
                List2.SelectedIndex = List2.Items.Count - 1
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeletePicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePicture.Click
        Dim intMsg As Integer = MsgBox("Do you really want to delete this Birthday picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)
        Try
            If intMsg = MsgBoxResult.Yes Then
                Dim MyCommand As New OleDbCommand("DELETE * from BirthDayPictures WHERE CLng(RecordID) = ?", ConKidPic)
                MyCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                MyCommand.ExecuteNonQuery()
                ClearPictureFields()
            End If

            List2.Items.Clear()
            List2_1.Items.Clear()
            If SelectPictures() Then
                LoadList2()
                List2.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the file's bytes as the selected picture. ".png" gives the type "png", a
    ''' four-letter extension such as ".jpeg" is kept whole, as in frmBaptism.
    ''' </summary>
    Private Sub cmdLoadPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadPic.Click
        Try
            If List2_1.SelectedIndex < 0 Then Exit Sub
            Dim Typ As String
            Dim bytPicture() As Byte
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                Typ = Strings.Right(.FileName, 4)
                If Strings.Left(Typ, 1) = "." Then Typ = Strings.Right(.FileName, 3)

                PictureBox1.Image = Image.FromFile(.FileName)
                Dim fileInfo As New FileStream(.FileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                ReDim bytPicture(CInt(fileInfo.Length - 1))
                fileInfo.Read(bytPicture, 0, CInt(fileInfo.Length))
                fileInfo.Close()
            End With

            Dim MyCommand As New OleDbCommand("UPDATE BirthDayPictures SET [BirthdayPicture] = ?,[PictureType] = ?,[PictureInDatabase] = ? WHERE [RecordID] = ?", ConKidPic)
            MyCommand.Parameters.AddWithValue("@BirthdayPicture", bytPicture)
            MyCommand.Parameters.AddWithValue("@PictureType", Typ)
            MyCommand.Parameters.AddWithValue("@PictureInDatabase", True)
            MyCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
            MyCommand.ExecuteNonQuery()

            txtPicturePath.Text = ""
            chkInDatabase.Checked = True
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' A stored picture loses its bytes; a picture kept as a path loses the path. The picture row
    ''' stays.
    ''' </summary>
    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Dim intMsg As Integer = MsgBox("Do you really want to delete this picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)
        Try
            If intMsg = MsgBoxResult.Yes Then
                Dim MyCommand As New OleDbCommand("UPDATE BirthDayPictures SET [BirthdayPicture] = ?,[PictureType] = ?,[PicturePath] = ?,[PictureInDatabase] = ? WHERE [RecordID] = ?", ConKidPic)
                MyCommand.Parameters.AddWithValue("@BirthdayPicture", "")
                MyCommand.Parameters.AddWithValue("@PictureType", "")
                MyCommand.Parameters.AddWithValue("@PicturePath", "")
                MyCommand.Parameters.AddWithValue("@PictureInDatabase", False)
                MyCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                MyCommand.ExecuteNonQuery()

                PictureBox1.Image = Nothing
                txtPicturePath.Text = ""
                chkInDatabase.Checked = False
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(PictureBox1.Image)
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard image goes through TempPicture.jpeg in the program folder, whose bytes are
    ''' stored as the selected picture.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Try
            If My.Computer.Clipboard.ContainsImage = True Then
                PictureBox1.Image = My.Computer.Clipboard.GetImage
                PictureBox1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim datFile As New FileStream(m_Path & "\TempPicture.jpeg", FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim bytPicture() As Byte
                ReDim bytPicture(CInt(datFile.Length - 1))
                datFile.Read(bytPicture, 0, CInt(datFile.Length))
                datFile.Close()

                Dim MyCommand As New OleDbCommand("UPDATE BirthDayPictures SET [BirthdayPicture] = ?,[PictureType] = ?,[PictureInDatabase] = ? WHERE [RecordID] = ?", ConKidPic)
                MyCommand.Parameters.AddWithValue("@BirthdayPicture", bytPicture)
                MyCommand.Parameters.AddWithValue("@PictureType", "jpeg")
                MyCommand.Parameters.AddWithValue("@PictureInDatabase", True)
                MyCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                MyCommand.ExecuteNonQuery()

                txtPicturePath.Text = ""
                chkInDatabase.Checked = True
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the picture in its natural size with the program the system associates with .jpeg.
    ''' </summary>
    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click
        Try
            If PictureBox1.Image Is Nothing Then
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
            PictureBox1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
            Dim ProcessPictureShow As New Process
            ProcessPictureShow.StartInfo.FileName = m_Path & "\TempPicture.jpeg"
            ProcessPictureShow.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdLoadPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadPath.Click
        With Cmd1
            .FileName = ""
            .Title = "Find Picture Path"
            .ShowDialog()
            If Len(.FileName) = 0 Then Exit Sub
            txtPicturePath.Text = .FileName
            chkInDatabase.Checked = False
        End With
    End Sub

    ''' <summary>
    ''' frmCopyAllPictures imports many files as pictures of the selected birthday, dated with it.
    ''' </summary>
    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        Try
            If Len(cboChild.Text) = 0 Or ListBox1_1.SelectedIndex < 0 Then Exit Sub
            With frmCopyAllPictures
                .txtChildID.Text = CLng(txtChild.Text)
                .txtChildName.Text = cboChild.Text
                .txtBirthdayPicDate.Text = txtDate.Text
                .txtBirthdayField.Text = CLng(ListBox1_1.SelectedItem)

                .chkBirthdayPic.Checked = True
                .chkBaptism.Checked = False
                .chkBirthPictures.Checked = False
                .chkInfancyPictures.Checked = False
                .chkChildPictures.Checked = False

                .Show()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

End Class
