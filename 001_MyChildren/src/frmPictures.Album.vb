Imports System.Data.OleDb

''' <summary>
''' The three picture albums, one per tab: 0 Birth (BirthPictures), 1 Infant (InfancyPictures) and
''' 2 Childhood (ChildPictures), each on the model of frmBaptism's picture tab. The tabs have the
''' same controls, so each handler serves all three and works on the album of the tab its control
''' sits on. The controls of album i are at index i of the arrays below.
''' </summary>
Partial Friend Class frmPictures

    Private strTables() As String = {"BirthPictures", "InfancyPictures", "ChildPictures"}
    Private strPictures() As String = {"BirthPicture", "InfancyPicture", "ChildPicture"}
    Private lstNames(), lstKeys() As ListBox
    Private txtNames(), txtDates(), txtPaths(), txtNotes() As TextBox
    Private dpDates() As DateTimePicker
    Private chkInDatabase() As CheckBox
    Private picAlbum() As PictureBox
    Private dsPicture As DataSet

    ''' <summary>The album of a control: the index of the tab page it sits on.</summary>
    Private Function AlbumOf(ByVal ctl As Object) As Integer
        Dim parent As Control = CType(ctl, Control)
        Do Until TypeOf parent Is TabPage
            parent = parent.Parent
        Loop
        Return Tab1.TabPages.IndexOf(CType(parent, TabPage))
    End Function

#Region "Loading"

    Private Sub frmPictures_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lstNames = {List1, List2, List3}
        lstKeys = {List1_1, List2_1, List3_1}
        txtNames = {txtBirthName, txtInfantName, txtChildName}
        txtDates = {txtBirthDate, txtInfantDate, txtChildDate}
        dpDates = {dpBirthDate, dpInfantDate, dpChildDate}
        txtPaths = {txtBirthPath, txtInfantPath, txtChildPath}
        txtNotes = {txtBirthNote, txtInfantNote, txtChildNote}
        chkInDatabase = {chkBirth, chkInfant, chkChild}
        picAlbum = {Picture1, Picture2, Picture3}
        ' The birth album's own boxes lie under the leftover GroupBox1 of the same layout,
        ' and most of them under the leftover GroupBox2 inside Frame2.
        Frame2.BringToFront()
        GroupBox2.SendToBack()
        ' Each step catches its own errors; LoadMyRec comes before LoadKids, which reads it.
        LoadMyRec()
        ShowText()
        ShowColors()
        LoadKids()
    End Sub

    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adpMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            adpMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) = ?"
            Dim adpLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            adpLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            adpLanguage.Fill(dsLanguage, "Language")
            ' The English row stands in when the current language has none.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) = 'English'"
                adpLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adpLanguage.Fill(dsLanguage, "Language")
            End If

            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                TabPage1.Text = .Item("TabPage1").ToString
                TabPage2.Text = .Item("TabPage2").ToString
                TabPage3.Text = .Item("TabPage3").ToString
                cmdImportBirth.Text = .Item("cmdImportBirth").ToString
                cmdImportInfant.Text = .Item("cmdImportInfant").ToString
                cmdCopyChild.Text = .Item("cmdCopyChild").ToString
                ' Label1 to Label29 take the columns of the same name (Label1 is label1 here).
                For i As Integer = 1 To 29
                    Me.Controls.Find("Label" & i, True)(0).Text = .Item("Label" & i).ToString
                Next
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with no rows the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adpMyForm As New OleDbDataAdapter(strSql, ConKids)
            Dim dsMyForm As New DataSet
            adpMyForm.Fill(dsMyForm, "FormSetUp")
            If dsMyForm.Tables("FormSetUp").Rows.Count > 0 Then
                With dsMyForm.Tables("FormSetUp").Rows(0)
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label11.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    For Each tp As TabPage In Tab1.TabPages
                        tp.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Next
                    For Each frm As GroupBox In {Frame1, Frame2, Frame3, GroupBox1}
                        frm.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Next
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in step, so an index in one gives the ChildNo in the other.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adpMyChild As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            adpMyChild.Fill(dsChildren, "Children")
            For x As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(x).Item("ChildNo")))
            Next
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmPictures_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For i As Integer = 0 To 2
            UpdatePictureFields(i)
        Next
        UpdateMyRec("frmPictures")
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmPictures"
            .Show()
        End With
    End Sub

#End Region

#Region "Child and picture lists"

    ''' <summary>
    ''' Saves the shown pictures under the previous child, then fills the three albums of the chosen
    ''' child and shows the first picture of each.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            For i As Integer = 0 To 2
                UpdatePictureFields(i)
                ClearPictureFields(i)
                lstNames(i).Items.Clear()
                lstKeys(i).Items.Clear()
            Next

            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)

            If SelectPicBirth() Then LoadList1()
            If SelectPicInfant() Then LoadList2()
            If SelectPicChild() Then LoadList3()
            ' Selecting the first picture shows it (ListX_SelectedIndexChanged).
            For i As Integer = 0 To 2
                If lstNames(i).Items.Count > 0 Then lstNames(i).SelectedIndex = 0
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the picture shown until now (the hidden key list still points at it), then shows the
    ''' chosen one.
    ''' </summary>
    Private Sub List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged, List2.SelectedIndexChanged, List3.SelectedIndexChanged
        Dim i As Integer = AlbumOf(sender)
        Try
            UpdatePictureFields(i)
            ClearPictureFields(i)
            lstKeys(i).SelectedIndex = lstNames(i).SelectedIndex
            If SelectPicture(i) Then ShowPictureFields(i)
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Reads the album's row whose RecordID is selected in the hidden key list.</summary>
    Private Function SelectPicture(ByVal i As Integer) As Boolean
        Try
            strSql = "SELECT * FROM " & strTables(i) & " WHERE CLng(RecordID) = ?"
            Dim adpPicture As New OleDbDataAdapter(strSql, ConKidPic)
            adpPicture.SelectCommand.Parameters.AddWithValue("@RecordID", CLng(lstKeys(i).SelectedItem))
            dsPicture = New DataSet
            adpPicture.Fill(dsPicture, "Picture")
            SelectPicture = dsPicture.Tables("Picture").Rows.Count > 0
        Catch ex As Exception
            SelectPicture = False
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Function

    Private Sub ShowPictureFields(ByVal i As Integer)
        Try
            With dsPicture.Tables("Picture").Rows(0)
                txtNames(i).Text = .Item("PictureName").ToString
                If IsDate(.Item("PictureDate")) Then txtDates(i).Text = CDate(.Item("PictureDate")).ToShortDateString
                chkInDatabase(i).Checked = (.Item("PictureInDatabase").ToString = "True")
                txtPaths(i).Text = .Item("PicturePath").ToString
                txtNotes(i).Text = .Item("PictureCaption").ToString
                ' The picture comes from the database when PictureInDatabase is set, otherwise
                ' from the file named in PicturePath.
                If chkInDatabase(i).Checked Then
                    If Not IsDBNull(.Item(strPictures(i))) Then
                        Dim stmImage As New IO.MemoryStream(CType(.Item(strPictures(i)), Byte()))
                        Dim bmpImage As New Bitmap(stmImage)
                        stmImage.Close()
                        picAlbum(i).Image = bmpImage
                        StretchSourcePictureFromPicture(bmpImage, picAlbum(i))
                    End If
                ElseIf txtPaths(i).Text <> "" Then
                    picAlbum(i).Load(txtPaths(i).Text)
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ClearPictureFields(ByVal i As Integer)
        txtNames(i).Text = ""
        txtDates(i).Text = ""
        chkInDatabase(i).Checked = False
        txtPaths(i).Text = ""
        txtNotes(i).Text = ""
        picAlbum(i).Image = Nothing
    End Sub

    ''' <summary>
    ''' Saves name, date, note, path and the in-database flag of the selected picture. A cleared
    ''' album (no picture name) saves nothing; an empty date is stored empty.
    ''' </summary>
    Private Sub UpdatePictureFields(ByVal i As Integer)
        If Len(txtNames(i).Text) = 0 Then Exit Sub
        Try
            Dim cmdPicture As New OleDbCommand("Select * from " & strTables(i))
            cmdPicture.Connection = ConKidPic
            cmdPicture.CommandText = "UPDATE " & strTables(i) & " SET [PictureName] = ?,[PictureDate] = ?,[PictureInDatabase] = ?,[PicturePath] = ?,[PictureCaption] = ? WHERE [RecordID] = ?"
            cmdPicture.Parameters.AddWithValue("@PictureName", Trim(txtNames(i).Text))
            cmdPicture.Parameters.AddWithValue("@PictureDate", DateText(txtDates(i).Text))
            cmdPicture.Parameters.AddWithValue("@PictureInDatabase", chkInDatabase(i).Checked)
            cmdPicture.Parameters.AddWithValue("@PicturePath", txtPaths(i).Text)
            cmdPicture.Parameters.AddWithValue("@PictureCaption", txtNotes(i).Text)
            cmdPicture.Parameters.AddWithValue("@RecordID", CLng(lstKeys(i).SelectedItem))
            cmdPicture.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region "New and delete pictures"

    ''' <summary>
    ''' Saves and clears the album and leaves no picture selected, so the new name is not saved
    ''' over the picture shown before; the name is typed next and the date picked then inserts the
    ''' row.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBirth.Click, cmdNewInfant.Click, cmdNewChild.Click
        Dim i As Integer = AlbumOf(sender)
        UpdatePictureFields(i)
        ClearPictureFields(i)
        lstNames(i).SelectedIndex = -1
        m_NewRecord = True
        txtNames(i).Focus()
    End Sub

    ''' <summary>TextBox1 lies where txtBirthName does, on the birth tab.</summary>
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBirthName.LostFocus, txtInfantName.LostFocus, txtChildName.LostFocus, TextBox1.LostFocus
        ' For a new picture the date comes next; picking it inserts the row.
        If m_NewRecord = True Then txtDates(AlbumOf(sender)).Focus()
    End Sub

    Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBirthDate.MouseDown, txtInfantDate.MouseDown, txtChildDate.MouseDown
        Dim i As Integer = AlbumOf(sender)
        txtDates(i).Visible = False
        dpDates(i).Visible = True
        If IsDate(txtDates(i).Text) Then dpDates(i).Value = CDate(txtDates(i).Text)
    End Sub

    ''' <summary>
    ''' Writes the picked date back. For a new picture it inserts the row with the child, name and
    ''' date, reloads the album and selects the new picture, so what follows is saved into it.
    ''' DateTimePicker1 lies where dpBirthDate does, on the birth tab.
    ''' </summary>
    Private Sub dpDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBirthDate.LostFocus, dpInfantDate.LostFocus, dpChildDate.LostFocus, DateTimePicker1.LostFocus
        Dim i As Integer = AlbumOf(sender)
        txtDates(i).Text = CType(sender, DateTimePicker).Value.ToShortDateString
        CType(sender, DateTimePicker).Visible = False
        txtDates(i).Visible = True
        Try
            If m_NewRecord = True Then
                Dim cmdPicture As New OleDbCommand("Select * from " & strTables(i))
                cmdPicture.Connection = ConKidPic
                cmdPicture.CommandText = "INSERT INTO " & strTables(i) & " ([ChildNo],[ChildName],[PictureName],[PictureDate]) VALUES (?,?,?,?)"
                cmdPicture.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdPicture.Parameters.AddWithValue("@ChildName", cboChild.Text)
                cmdPicture.Parameters.AddWithValue("@PictureName", Trim(txtNames(i).Text))
                cmdPicture.Parameters.AddWithValue("@PictureDate", CDate(txtDates(i).Text).ToShortDateString)
                cmdPicture.ExecuteNonQuery()
                m_NewRecord = False

                ClearPictureFields(i)
                Select Case i
                    Case 0 : If SelectPicBirth() Then LoadList1()
                    Case 1 : If SelectPicInfant() Then LoadList2()
                    Case 2 : If SelectPicChild() Then LoadList3()
                End Select
                ' The new row has the highest RecordID.
                lstNames(i).SelectedIndex = lstKeys(i).Items.IndexOf(lstKeys(i).Items.Cast(Of Long).Max())
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBirth.Click, cmdDeleteInfant.Click, cmdDeleteChild.Click
        Dim i As Integer = AlbumOf(sender)
        Dim intMsg As Integer = MsgBox("Do you really want to delete this picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)
        Try
            If intMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from " & strTables(i) & " WHERE CLng(RecordID) = ?"
                Dim cmdPicture As New OleDbCommand(strSql, ConKidPic)
                cmdPicture.Parameters.AddWithValue("@RecordID", CLng(lstKeys(i).SelectedItem))
                cmdPicture.ExecuteNonQuery()

                ' Reload the album; an album left empty shows nothing.
                ClearPictureFields(i)
                Select Case i
                    Case 0 : SelectPicBirth() : LoadList1()
                    Case 1 : SelectPicInfant() : LoadList2()
                    Case 2 : SelectPicChild() : LoadList3()
                End Select
                If lstNames(i).Items.Count > 0 Then lstNames(i).SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmCopyAllPictures for this child and album (cmdCopyChild is the childhood tab's
    ''' import button).
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportBirth.Click, cmdImportInfant.Click, cmdCopyChild.Click
        Dim i As Integer = AlbumOf(sender)
        Try
            ' Nothing happens until a child is chosen.
            If Len(cboChild.Text) = 0 Then Exit Sub
            With frmCopyAllPictures
                .txtChildID.Text = CLng(txtChild.Text)
                .txtChildName.Text = cboChild.Text
                .chkBirthPictures.Checked = (i = 0)
                .chkInfancyPictures.Checked = (i = 1)
                .chkChildPictures.Checked = (i = 2)
                .chkBaptism.Checked = False
                .chkBirthdayPic.Checked = False
                .Show()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region "The picture of the selected row"

    ''' <summary>
    ''' Loads a picture file into the selected row: its bytes and type, stored in the database.
    ''' </summary>
    Private Sub cmdPicLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click, cmdInfantPicLoad.Click, cmdChildPicLoad.Click
        Dim i As Integer = AlbumOf(sender)
        Dim Typ As String
        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                ' ".png" gives "png", while a four-letter extension is kept whole.
                Typ = Strings.Right(.FileName, 4)
                If Strings.Left(Typ, 1) = "." Then Typ = Strings.Right(.FileName, 3)

                picAlbum(i).Image = Image.FromFile(.FileName)
                Dim bytPicture() As Byte = IO.File.ReadAllBytes(.FileName)
                SavePicture(i, bytPicture, Typ)
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the picture bytes and type in the selected row; the picture is then in the database
    ''' and no longer read from a path (saved with the other fields by UpdatePictureFields).
    ''' </summary>
    Private Sub SavePicture(ByVal i As Integer, ByVal bytPicture As Object, ByVal Typ As String)
        Dim cmdPicture As New OleDbCommand("Select * from " & strTables(i))
        cmdPicture.Connection = ConKidPic
        cmdPicture.CommandText = "UPDATE " & strTables(i) & " SET [" & strPictures(i) & "] = ?,[PictureType] = ? WHERE [RecordID] = ?"
        cmdPicture.Parameters.AddWithValue("@Picture", bytPicture)
        cmdPicture.Parameters.AddWithValue("@PictureType", Typ)
        cmdPicture.Parameters.AddWithValue("@RecordID", CLng(lstKeys(i).SelectedItem))
        cmdPicture.ExecuteNonQuery()
        txtPaths(i).Text = ""
        chkInDatabase(i).Checked = (Typ <> "")
    End Sub

    ''' <summary>
    ''' Button4 lies where cmdDeletePic does, on the birth tab. A picture in the database loses its
    ''' bytes; a picture on disk only loses its path. The row stays.
    ''' </summary>
    Private Sub cmdPicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click, cmdInfantPicDelete.Click, cmdChildDeletePic.Click, Button4.Click
        Dim i As Integer = AlbumOf(sender)
        Dim intMsg As Integer = MsgBox("Do you really want to delete this Picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)
        Try
            If intMsg = MsgBoxResult.Yes Then
                If chkInDatabase(i).Checked Then SavePicture(i, "", "")
                txtPaths(i).Text = ""
                chkInDatabase(i).Checked = False
                picAlbum(i).Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Button3 lies where cmdCopyPic does, on the birth tab.</summary>
    Private Sub cmdPicCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click, cmdInfantPicCopy.Click, cmdChildCopyPic.Click, Button3.Click
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(picAlbum(AlbumOf(sender)).Image)
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Button2 lies where cmdPastePic does, on the birth tab. The clipboard picture is stored as
    ''' JPEG in the selected row.
    ''' </summary>
    Private Sub cmdPicPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click, cmdInfantPicPaste.Click, cmdChildPastePic.Click, Button2.Click
        Dim i As Integer = AlbumOf(sender)
        Try
            If My.Computer.Clipboard.ContainsImage = True Then
                picAlbum(i).Image = My.Computer.Clipboard.GetImage
                Dim stmImage As New IO.MemoryStream
                picAlbum(i).Image.Save(stmImage, System.Drawing.Imaging.ImageFormat.Jpeg)
                SavePicture(i, stmImage.ToArray, "jpeg")
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Button1 lies where cmdShowPic does, on the birth tab. The picture is opened with the
    ''' program the system links to .jpeg files. Path.Combine, because Image.Save writes through
    ''' the native picture library, which would take a backslash on Linux as part of the name.
    ''' </summary>
    Private Sub cmdPicShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click, cmdInfantPicShow.Click, cmdChildShowPic.Click, Button1.Click
        Dim i As Integer = AlbumOf(sender)
        Try
            If picAlbum(i).Image Is Nothing Then
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
            picAlbum(i).Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
            Dim ProcessPictureShow As New Process
            ProcessPictureShow.StartInfo.FileName = IO.Path.Combine(m_Path, "TempPicture.jpeg")
            ProcessPictureShow.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>The picture is read from a file on disk: only its path is kept.</summary>
    Private Sub cmdPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBirthPath.Click, cmdInfantPath.Click, cmdChildPath.Click
        Dim i As Integer = AlbumOf(sender)
        With Cmd1
            .FileName = ""
            .Title = "Find Picture Path"
            .ShowDialog()
            If Len(.FileName) = 0 Then Exit Sub
            txtPaths(i).Text = .FileName
        End With
    End Sub

#End Region

End Class
