' Shows and edits one hospital-stay record per child, taken from the Hospital table on the ConKids
' connection, with captions from ConKidLang and colours from FormSetUp. On load, Me_Activate reads
' MyRecord, applies the captions and colours, and fills a name combo box together with a hidden
' list of child numbers kept in the same order. The numeric text in txtChild is the current child,
' and every query and update uses it. Choosing a child saves the boxes for the child still in
' txtChild, clears them, then loads the new child's row. Closing the form saves the boxes once
' more.
Imports MyChildren.MasterKid
Imports System.IO

Public Class frmHospital

    ''' <summary>
    ''' Shared by each query method and overwritten by each one, so it only ever holds the most
    ''' recent SQL text.
    ''' </summary>
    Private strSql As String

    ''' <summary>
    ''' Row 0 of its MyRecord table is read by LoadKids, so LoadMyRec has to run first.
    ''' </summary>
    Private dsMyRec As DataSet
    Private dsChildren As DataSet
    ''' <summary>
    ''' Replaced by each Hospital lookup. ShowFields reads its row 0, and UpdateFields writes
    ''' nothing while it is still Nothing.
    ''' </summary>
    Private dsHospital As DataSet
    Private dsLanguage As DataSet

#Region "SelectHospital"


    ''' <summary>
    ''' Returns True when the child in txtChild has at least one Hospital row. Any exception, such
    ''' as CLng failing on blank or non-numeric text, also returns False. Once the fill has run,
    ''' dsHospital is a new set even when it holds zero rows.
    ''' </summary>
    Private Function SelectHospital() As Boolean

        Try
            strSql = "SELECT * FROM Hospital WHERE CLng(ChildNo) = ?"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            ' OleDb binds question marks by position, so the parameter name does not matter. The
            ' CLng/CStr round trip turns text such as " 7" into "7".
            da.SelectCommand.Parameters.AddWithValue("@ChildNo", CStr(CLng(txtChild.Text)))

            dsHospital = New DataSet
            da.Fill(dsHospital, "Hospital")

            If dsHospital.Tables("Hospital").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch

            Return False

        End Try

    End Function

#End Region

#Region "ShowColors"

    ''' <summary>
    ''' Reads only the first FormSetUp row and passes each stored value through SelectColors. Labels
    ''' take the form text colour, frames take the frame colours, and tab pages take the form back
    ''' colour. An empty table changes nothing, and errors go only to debug output.
    ''' </summary>
    Private Sub ShowColors()

        Try
            strSql = "SELECT * FROM FormSetUp"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet

            Dim FormBackColor As String
            Dim FormForeColor As String

            da.Fill(ds, "FormSetUp")

            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                Dim dRow As DataRow = ds.Tables("FormSetUp").Rows(0)

                FormBackColor = dRow("FormBackColor").ToString
                FormForeColor = dRow("FormTextForeColor").ToString

                BackColor = SelectColors(FormBackColor)
                Label1.ForeColor = SelectColors(FormForeColor)
                Label2.ForeColor = SelectColors(FormForeColor)
                Label3.ForeColor = SelectColors(FormForeColor)
                Label4.ForeColor = SelectColors(FormForeColor)
                Label5.ForeColor = SelectColors(FormForeColor)
                Label6.ForeColor = SelectColors(FormForeColor)
                Label7.ForeColor = SelectColors(FormForeColor)
                Label8.ForeColor = SelectColors(FormForeColor)
                Label9.ForeColor = SelectColors(FormForeColor)
                Label10.ForeColor = SelectColors(FormForeColor)
                Label11.ForeColor = SelectColors(FormForeColor)
                Label12.ForeColor = SelectColors(FormForeColor)

                Frame1.ForeColor = SelectColors(dRow("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(dRow("FrameBackgroundColor").ToString)
                Frame2.ForeColor = SelectColors(dRow("FrameForegroundColor").ToString)
                Frame2.BackColor = SelectColors(dRow("FrameBackgroundColor").ToString)
                Frame3.ForeColor = SelectColors(dRow("FrameForegroundColor").ToString)
                Frame3.BackColor = SelectColors(dRow("FrameBackgroundColor").ToString)
                Frame4.ForeColor = SelectColors(dRow("FrameForegroundColor").ToString)
                Frame4.BackColor = SelectColors(dRow("FrameBackgroundColor").ToString)

                TabPage1.BackColor = SelectColors(FormBackColor)
                TabPage2.BackColor = SelectColors(FormBackColor)
                TabPage3.BackColor = SelectColors(FormBackColor)
                TabPage4.BackColor = SelectColors(FormBackColor)

                dRow = Nothing
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

#End Region

#Region "ShowText"


    ''' <summary>
    ''' Loads this form's caption row for the language in m_FileExt. If that language has no row, it
    ''' falls back to the English row. If that row is missing too, Rows(0) throws, the error is
    ''' caught, and the designer captions stay.
    ''' </summary>
    Private Sub ShowText()

        Try
            strSql = "SELECT * FROM frmHospital WHERE CStr(MyLanguage) = ?"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            ' Concatenating "" turns a Nothing m_FileExt into an empty string, so the parameter
            ' always gets a String.
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")

            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")

            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmHospital WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)

                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")
            End If

            Dim dRow As DataRow = dsLanguage.Tables("Language").Rows(0)

            Text = dRow("Form").ToString

            Label1.Text = dRow("Label1").ToString
            Label2.Text = dRow("Label2").ToString
            Label3.Text = dRow("Label3").ToString
            Label4.Text = dRow("Label4").ToString
            Label5.Text = dRow("Label5").ToString
            Label6.Text = dRow("Label6").ToString
            Label7.Text = dRow("Label7").ToString
            Label8.Text = dRow("Label8").ToString
            Label9.Text = dRow("Label9").ToString
            Label10.Text = dRow("Label10").ToString
            Label11.Text = dRow("Label11").ToString
            Label12.Text = dRow("Label12").ToString

            Frame1.Text = dRow("Frame1").ToString
            Frame2.Text = dRow("Frame2").ToString

            Frame4.Text = dRow("Frame4").ToString

            TabPage1.Text = dRow("TabPage1").ToString
            TabPage2.Text = dRow("TabPage2").ToString
            TabPage3.Text = dRow("TabPage3").ToString
            TabPage4.Text = dRow("TabPage4").ToString

            dRow = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "LoadMyRec"

    ''' <summary>
    ''' Loads every MyRecord row. Failures are only printed, which leaves dsMyRec as a new empty
    ''' set, or as Nothing if the constructor was never reached.
    ''' </summary>
    Private Sub LoadMyRec()

        Try
            strSql = "SELECT * from MyRecord"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet

            da.Fill(dsMyRec, "MyRecord")

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "Me_Activate"

    ''' <summary>
    ''' Order matters only for LoadKids, which reads dsMyRec and so must follow LoadMyRec. Each step
    ''' catches its own errors, so a failure in one does not stop the others.
    ''' </summary>
    Private Sub Me_Activate()

        LoadMyRec()
        ShowText()
        ShowColors()
        LoadKids()

    End Sub

#End Region

#Region "LoadKids"

    ''' <summary>
    ''' Adds names to cboChild and ChildNo values to lstChild from the same sorted rows, so index i
    ''' refers to the same child in both lists. cboChild_SelectedIndexChanged depends on that
    ''' pairing. Then it restores the child stored in MyRecord.
    ''' </summary>
    Private Sub LoadKids()

        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet

            da.Fill(dsChildren, "Children")

            Dim x As Integer

            For x = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                ' A null or non-numeric ChildNo makes CLng throw. That ends the loop early, and
                ' the catch skips the MyRecord restore as well.
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(x).Item("ChildNo")))
            Next

            ' An empty MyRecord table makes Rows(0) throw, and the error is caught. txtChild then
            ' stays blank, so later updates fail on CLng and write nothing.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' UpdateFields has to run while txtChild still holds the shown child. UpdateMyRec receives
    ''' this form's name.
    ''' </summary>
    Private Sub frmHospital_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        UpdateFields()
        UpdateMyRec("frmHospital")

    End Sub


    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        ' Sets the help form's Label1 to this form's name before showing it.
        With frmHelp

            .Label1.Text = "frmHospital"
            .Show()

        End With

    End Sub

    ''' <summary>
    ''' UpdateFields runs before txtChild changes, so the edits are saved against the previous
    ''' child. Only after that are the boxes cleared and the new number placed in txtChild.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Try

            UpdateFields()
            ClearFields()

            ' Selecting the same index in lstChild gives the ChildNo that pairs with the chosen
            ' name.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CStr(CLng(lstChild.SelectedItem))

            ' With no Hospital row, the boxes stay cleared. dsHospital is then a new empty set, so
            ' UpdateFields will run an UPDATE that matches no row.
            If SelectHospital() Then
                ShowFields()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#Region "ShowFields"

    ''' <summary>
    ''' Copies row 0 of dsHospital into the boxes and picture. Callers must make sure that row
    ''' exists, either through SelectHospital returning True or after the insert in
    ''' cmdNewHospital_Click. A date or time field that IsDate rejects leaves its box as ClearFields
    ''' left it.
    ''' </summary>
    Private Sub ShowFields()
        Try


            Dim dRow As DataRow = dsHospital.Tables("Hospital").Rows(0)

            txtHospitalNotes.Text = dRow("DiaryNotes").ToString & ""

            txtNotesAcq.Text = dRow("AcquaintanceNote").ToString & ""

            If IsDate(dRow("LeftHospitalDate")) Then
                txtDateLeft.Text = CDate(dRow("LeftHospitalDate")).ToShortDateString
            End If

            If IsDate(dRow("LeftHospitalHour")) Then
                txtTimeLeft.Text = CDate(dRow("LeftHospitalHour")).ToShortTimeString
            End If

            txtWhoDrowe.Text = dRow("DrivenBy").ToString & ""

            txtTheCar.Text = dRow("OurCar").ToString & ""

            txtOurAddress.Text = dRow("OurAddress").ToString & ""

            If IsDate(dRow("CameHomeTime")) Then
                txtHomeAt.Text = CDate(dRow("CameHomeTime")).ToShortTimeString
            End If

            txtMetHome.Text = dRow("WasMetBy").ToString & ""

            ' Calling ToString first turns DBNull into "", which IsDate rejects.
            If IsDate(dRow("FirstNightSleptAt").ToString) Then
                txtSleptAt.Text = CDate(dRow("FirstNightSleptAt").ToString).ToShortTimeString
            End If

            txtWoke.Text = dRow("WokeNoOfTimes").ToString

            txtPersonsVisit.Text = dRow("FirstToVisit").ToString & ""

            If dRow("OurCarPic").ToString <> "" Or Not IsDBNull(dRow("OurCarPic")) Then

                ' The image is decoded from a memory stream and then copied into a new Bitmap. The
                ' copy no longer needs the stream, so the stream can be closed and the decoded
                ' image disposed while the copy stays in Picture1.
                Dim MyData() As Byte = dRow("OurCarPic")
                Dim stmBLOBData As New IO.MemoryStream(MyData)
                Dim img As Image = Image.FromStream(stmBLOBData)
                Picture1.Image = img

                Dim myPic As New System.Drawing.Bitmap(img)
                stmBLOBData.Close()
                Picture1.Image = myPic
                img.Dispose()
                Picture1.Refresh()
                StretchSourcePictureFromPicture(myPic, Picture1)
            Else
                Picture1.Image = Nothing
            End If

            dRow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

#End Region

#Region "ClearFields"

    ''' <summary>
    ''' Resets the text boxes and the picture. It leaves txtChild and dsHospital alone, so a later
    ''' UpdateFields still targets the same child.
    ''' </summary>
    Private Sub ClearFields()

        txtHospitalNotes.Text = ""
        txtNotesAcq.Text = ""
        txtDateLeft.Text = ""
        txtTimeLeft.Text = ""
        txtWhoDrowe.Text = ""
        txtTheCar.Text = ""
        txtOurAddress.Text = ""
        txtHomeAt.Text = ""
        txtMetHome.Text = ""
        txtSleptAt.Text = ""
        txtWoke.Text = ""
        txtPersonsVisit.Text = ""
        Picture1.Image = Nothing

    End Sub

#End Region

#Region "UpdateFields"

    ''' <summary>
    ''' Writes every text field back to the current child's row. When no row exists, nothing is
    ''' updated. Text that does not parse as a date, time or number is stored as an empty string.
    ''' </summary>
    Private Sub UpdateFields()

        Try
            ' Nothing is saved before a row has been shown, so the empty boxes of the form just
            ' opened never overwrite the stored row.
            If dsHospital Is Nothing Then Exit Sub
            ' The text passed to the constructor is replaced on the next line; only the UPDATE
            ' runs.
            Dim cmd As New OleDb.OleDbCommand("Select * from Hospital")
            cmd.Connection = ConKids
            ' The parameters below must be added in exactly this column order, with ChildNo last,
            ' because OleDb matches them to the question marks by position.
            cmd.CommandText = "UPDATE Hospital SET [DiaryNotes] = ?,[AcquaintanceNote] = ?,[LeftHospitalDate] = ?,[LeftHospitalHour] = ?,[DrivenBy] = ?,[OurCar] = ?,[OurAddress] = ?,[CameHomeTime] = ?,[WasMetBy] = ?,[FirstNightSleptAt] = ?,[WokeNoOfTimes] = ?,[FirstToVisit] = ? WHERE [ChildNo] = ?"
            cmd.Parameters.AddWithValue("@DiaryNotes", Trim(txtHospitalNotes.Text))
            cmd.Parameters.AddWithValue("@AcquaintanceNote", Trim(txtNotesAcq.Text))

            If IsDate(txtDateLeft.Text) Then
                ' A value IsDate accepts is saved in the short date form of the current culture.
                cmd.Parameters.AddWithValue("@LeftHospitalDate", CDate(txtDateLeft.Text).ToShortDateString)
            Else
                cmd.Parameters.AddWithValue("@LeftHospitalDate", "")
            End If

            If IsDate(txtTimeLeft.Text) Then
                cmd.Parameters.AddWithValue("@LeftHospitalHour", CDate(txtTimeLeft.Text).ToShortTimeString)
            Else
                cmd.Parameters.AddWithValue("@LeftHospitalHour", "")
            End If

            cmd.Parameters.AddWithValue("@DrivenBy", Trim(txtWhoDrowe.Text))
            cmd.Parameters.AddWithValue("@OurCar", Trim(txtTheCar.Text))
            cmd.Parameters.AddWithValue("@OurAddress", Trim(txtOurAddress.Text))

            If IsDate(txtHomeAt.Text) Then
                cmd.Parameters.AddWithValue("@CameHomeTime", CDate(txtHomeAt.Text).ToShortTimeString)
            Else
                cmd.Parameters.AddWithValue("@CameHomeTime", "")
            End If

            cmd.Parameters.AddWithValue("@WasMetBy", Trim(txtMetHome.Text))

            If IsDate(txtSleptAt.Text) Then
                cmd.Parameters.AddWithValue("@FirstNightSleptAt", CDate(txtSleptAt.Text).ToShortTimeString)
            Else
                cmd.Parameters.AddWithValue("@FirstNightSleptAt", "")
            End If

            ' CInt rounds half to even: "2.5" is stored as 2 and "3.7" as 4. Text such as
            ' "99999999999" passes IsNumeric but overflows CInt, and the catch then skips the
            ' whole update.
            If IsNumeric(txtWoke.Text) Then
                cmd.Parameters.AddWithValue("@WokeNoOfTimes", CInt(txtWoke.Text))
            Else
                cmd.Parameters.AddWithValue("@WokeNoOfTimes", "")
            End If
            cmd.Parameters.AddWithValue("@FirstToVisit", Trim(txtPersonsVisit.Text))

            ' Blank txtChild makes CLng throw, so nothing is written when no child is selected.
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "cmdNewPic"

    ''' <summary>
    ''' Lets the user pick an image file, shows it, and stores the file's raw bytes unchanged in
    ''' OurCarPic for the current child. A cancelled dialog leaves FileName as "" and returns early.
    ''' PictureType is not touched here.
    ''' </summary>
    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click

        Try

            With Cmd1

                Dim bytePicture() As Byte
                Dim fs As FileStream

                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                Picture1.Image = Image.FromFile(.FileName)

                'File to byte
                fs = New System.IO.FileStream(.FileName, System.IO.FileMode.Open, FileAccess.Read, FileShare.Read)
                ' ReDim takes the highest index, so Length - 1 gives exactly Length bytes; a
                ' 2048-byte file gives indices 0 to 2047. A file over 2 GB overflows CInt and is
                ' caught.
                ReDim bytePicture(CInt(fs.Length - 1))
                fs.Read(bytePicture, 0, bytePicture.Length)

                Dim cmd As New OleDb.OleDbCommand("Select * from Hospital")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE Hospital SET OurCarPic = ? WHERE ChildNo = ?"
                cmd.Parameters.AddWithValue("@OurCarPic", bytePicture)

                ' The picture is already displayed before this point, so a failed CLng leaves it
                ' shown but not stored.
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "cmdDeletePic"

    ''' <summary>
    ''' Only Yes acts; No and Cancel both leave the record alone. MessageBox returns
    ''' DialogResult.Yes, which has the same value, 6, as vbYes.
    ''' </summary>
    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click

        Dim response As Integer = MessageBox.Show("Do you really want to delete this Car Picture ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If response = vbYes Then

                Dim cmd As New OleDb.OleDbCommand("Select * from Hospital")
                cmd.Connection = ConKids
                ' Empty strings are written to both picture columns rather than removing the row.
                cmd.CommandText = "UPDATE Hospital SET OurCarPic = ?, PictureType = ? WHERE ChildNo = ?"

                cmd.Parameters.AddWithValue("@OurCarPic", "")
                cmd.Parameters.AddWithValue("@PictureType", "")

                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

                Picture1.Image.Dispose()
                Picture1.Image = Nothing

            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "cmdCopyPic"

    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        ' The clipboard is cleared first, so it ends up empty when there is no picture to copy.
        My.Computer.Clipboard.Clear()
        If Not Picture1.Image Is Nothing Then
            My.Computer.Clipboard.SetImage(Picture1.Image)
        End If

    End Sub

#End Region

#Region "cmdPastePic"

    ''' <summary>
    ''' The clipboard image is saved as TempPicture.jpeg in m_Path and read back for its bytes, so
    ''' the stored picture is always JPEG. The clipboard is cleared afterwards in both branches.
    ''' Path.Combine, because Image.Save writes through the native picture library, which would
    ''' take a backslash on Linux as part of the file name.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click

        Try
            If My.Computer.Clipboard.ContainsImage Then

                Dim bytePicture() As Byte
                Dim fs As FileStream

                ' The pasted image is displayed before the file round trip. The temporary file is
                ' overwritten on every paste.
                Picture1.Image = My.Computer.Clipboard.GetImage()
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)

                'File to byte
                fs = New System.IO.FileStream(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.IO.FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim pic As New System.IO.StreamReader(fs)
                ReDim bytePicture(CInt(fs.Length - 1))
                fs.Read(bytePicture, 0, CInt(fs.Length))

                Dim cmd As New OleDb.OleDbCommand("Select * from Hospital")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE Hospital SET OurCarPic = ?, PictureType = ? WHERE ChildNo = ?"
                ' Bytes read from the JPEG file, not from the clipboard bitmap, are what get
                ' stored.
                cmd.Parameters.AddWithValue("@OurCarPic", bytePicture)
                cmd.Parameters.AddWithValue("@PictureType", "")

                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

            Else
                MsgBox("The Clipbord does not contain any valid image!")

            End If

            My.Computer.Clipboard.Clear()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "ShowPicture"

    ''' <summary>
    ''' Writes the displayed picture to TempPicture.bmp in m_Path and starts a process on that path,
    ''' which opens it outside the program. The file is overwritten on each click.
    ''' </summary>
    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click

        Try
            Dim fileName As String

            If Not Picture1.Image Is Nothing Then
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.bmp"))

                fileName = m_Path & "\TempPicture.bmp"

                Dim MyProcess As New Process
                MyProcess.StartInfo.FileName = fileName
                MyProcess.Start()

            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

#End Region

#Region "cmdNewHospital"

    ''' <summary>
    ''' Saves the current child's boxes, clears them, then inserts a Hospital row for the child in
    ''' txtChild. The new row has the note "No notes written" and a wake count of 0. The row is then
    ''' reloaded into dsHospital and shown.
    ''' </summary>
    Private Sub cmdNewHospital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewHospital.Click

        UpdateFields()
        ClearFields()

        Try
            Dim cmd As New OleDb.OleDbCommand("Select * from Hospital")
            cmd.Connection = ConKids
            ' Only these three columns are given values, so every other column of the new row
            ' takes its database default.
            cmd.CommandText = "INSERT INTO Hospital ([ChildNo],[DiaryNotes],[WokeNoOfTimes]) VALUES (?,?,?)"

            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.Parameters.AddWithValue("@DiaryNotes", "No notes written")
            cmd.Parameters.AddWithValue("@WokeNoOfTimes", 0)

            cmd.ExecuteNonQuery()

            'Get a new dataset to the data in the child
            strSql = "SELECT * FROM Hospital WHERE CLng(ChildNo) = ?"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            da.SelectCommand.Parameters.AddWithValue("@ChildNo", CStr(CLng(txtChild.Text)))

            ' The reload must finish before ShowFields, which reads row 0 of dsHospital.
            dsHospital = New DataSet
            da.Fill(dsHospital, "Hospital")

            ShowFields()

            txtHospitalNotes.Focus()


        Catch ex As Exception
            ' Inside a Catch block, VB sets Err from the caught exception, so this shows the same
            ' message that is printed.
            MsgBox(Err.Description)
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

#End Region

#Region "cmdDeleteHospital"

    ''' <summary>
    ''' After a Yes answer, deletes every Hospital row whose ChildNo equals the current child and
    ''' clears the boxes. dsHospital still holds the deleted data.
    ''' </summary>
    Private Sub cmdDeleteHospital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteHospital.Click

        Dim cmd As OleDb.OleDbCommand
        Dim response As Integer = MessageBox.Show("Do you really want to delete this Hospital Record ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If response = vbYes Then

                strSql = "DELETE * from Hospital WHERE CLng(ChildNo) = ?"
                cmd = New OleDb.OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CStr(CLng(txtChild.Text)))
                cmd.ExecuteNonQuery()

                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "txtDateLeft_MouseDown"

    ''' <summary>
    ''' Each time text box sits on top of a hidden picker at the same spot. A click swaps in the
    ''' picker, which opens on the date shown, and its LostFocus copies the value back.
    ''' </summary>
    Private Sub txtDateLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDateLeft.MouseDown

        txtDateLeft.Visible = False
        dpDateLeft.Visible = True
        If IsDate(txtDateLeft.Text) Then dpDateLeft.Value = CDate(txtDateLeft.Text)

    End Sub

#End Region

#Region "dpDateLeft_LostFocus"

    ''' <summary>
    ''' The picker keeps whatever Value it already had when the box held no date, and that value is
    ''' written back here. The text box then shows the picker's date in short date form.
    ''' </summary>
    Private Sub dpDateLeft_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDateLeft.LostFocus

        txtDateLeft.Text = dpDateLeft.Value.ToShortDateString
        dpDateLeft.Visible = False
        txtDateLeft.Visible = True

    End Sub

#End Region

#Region "txtTimeLeft_MouseDown"

    ''' <summary>
    ''' Today.Add places the stored time on today's date because the picker needs a full date. For
    ''' example, a box showing 14:30 opens at today 14:30. Only the time part returns through
    ''' ToShortTimeString.
    ''' </summary>
    Private Sub txtTimeLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTimeLeft.MouseDown

        txtTimeLeft.Visible = False
        dpTimeLeft.Visible = True
        If IsDate(txtTimeLeft.Text) Then dpTimeLeft.Value = Today.Add(CDate(txtTimeLeft.Text).TimeOfDay)

    End Sub

#End Region

#Region "dpTimeLeft_LostFocus"

    ''' <summary>
    ''' Writes back only the time of day in short form, then swaps the text box back in.
    ''' </summary>
    Private Sub dpTimeLeft_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpTimeLeft.LostFocus

        txtTimeLeft.Text = dpTimeLeft.Value.ToShortTimeString
        dpTimeLeft.Visible = False
        txtTimeLeft.Visible = True

    End Sub

#End Region

#Region "txtHomeAt_MouseDown"

    ''' <summary>
    ''' Uses the same swap as the leave-time box: the stored time is placed on today's date, and the
    ''' picker stays on its previous value when the box holds no time.
    ''' </summary>
    Private Sub txtHomeAt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHomeAt.MouseDown

        txtHomeAt.Visible = False
        dpHomeAt.Visible = True
        If IsDate(txtHomeAt.Text) Then dpHomeAt.Value = Today.Add(CDate(txtHomeAt.Text).TimeOfDay)

    End Sub

#End Region

#Region "dpHomeAt_LostFocus"

    ''' <summary>
    ''' Copies the chosen time back as a short time string and shows the text box again.
    ''' </summary>
    Private Sub dpHomeAt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHomeAt.LostFocus

        txtHomeAt.Text = dpHomeAt.Value.ToShortTimeString
        dpHomeAt.Visible = False
        txtHomeAt.Visible = True

    End Sub

#End Region


#Region "txtSleptAt_MouseDown"

    ''' <summary>
    ''' Uses the same time swap for the first-night sleep time.
    ''' </summary>
    Private Sub txtSleptAt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSleptAt.MouseDown

        txtSleptAt.Visible = False
        dpSleptAt.Visible = True
        If IsDate(txtSleptAt.Text) Then dpSleptAt.Value = Today.Add(CDate(txtSleptAt.Text).TimeOfDay)

    End Sub

#End Region

#Region "dpSleptAt_LostFocus"

    ''' <summary>
    ''' Copies the chosen time back as a short time string and restores the text box.
    ''' </summary>
    Private Sub dpSleptAt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpSleptAt.LostFocus

        txtSleptAt.Text = dpSleptAt.Value.ToShortTimeString
        dpSleptAt.Visible = False
        txtSleptAt.Visible = True

    End Sub

#End Region

    ''' <summary>
    ''' Anything that escapes Me_Activate is shown in a message box, and the form is closed.
    ''' </summary>
    Private Sub frmHospital_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            Me_Activate()
        Catch
            MsgBox(Err.Description)
            Me.Close()
        End Try

    End Sub

End Class
