''' <summary>
''' How the pregnancy was found and told, per child: one IamPregnant row per child with the scan
''' picture. cboChild and the hidden lstChild pair child names with ChildNo at the same index.
''' </summary>
Partial Class frmIamPregnant

    Private strSql As String

    Private dsMyRec As System.Data.DataSet
    Private dsIamPregnant As System.Data.DataSet
    Private dsLanguage As System.Data.DataSet

    ''' <summary>
    ''' Returns True only when the IamPregnant table has a row for the ChildNo in txtChild.
    ''' dsIamPregnant is replaced on every call, and ShowFields reads its first row.
    ''' </summary>
    Private Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM IamPregnant WHERE CLng(ChildNo) = ?"
            Dim adpIamPregnant As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            adpIamPregnant.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsIamPregnant = New System.Data.DataSet

            adpIamPregnant.Fill(dsIamPregnant, "IamPregnant")
            If dsIamPregnant.Tables("IamPregnant").Rows.Count > 0 Then
                SelectChild = True
            Else
                SelectChild = False
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            SelectChild = False
        End Try
    End Function

    ''' <summary>
    ''' Only the first FormSetUp row is used. If the table is empty, every control keeps the colours
    ''' set in the designer.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adpMyForm As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim dsMyForm As New System.Data.DataSet

            adpMyForm.Fill(dsMyForm, "FormSetUp")
            If dsMyForm.Tables("FormSetUp").Rows.Count > 0 Then
                Dim dataRowMyForm As DataRow = dsMyForm.Tables("FormSetUp").Rows(0)

                Dim strBackColor As String = dataRowMyForm.Item("FormBackColor").ToString
                Dim strFormForeColor As String = dataRowMyForm.Item("FormTextForeColor").ToString
                Dim strFrameForeColor As String = dataRowMyForm.Item("FrameForegroundColor").ToString
                Dim strFrameBackColor As String = dataRowMyForm.Item("FrameBackgroundColor").ToString

                Me.BackColor = SelectColors(strBackColor)
                Label1.ForeColor = SelectColors(strFormForeColor)
                Label2.ForeColor = SelectColors(strFormForeColor)
                Label4.ForeColor = SelectColors(strFormForeColor)
                TabPage1.BackColor = SelectColors(strBackColor)
                TabPage2.BackColor = SelectColors(strBackColor)
                cmdFertility.ForeColor = SelectColors(dataRowMyForm.Item("ButtonForeColor").ToString)

                ' All six group boxes share the one frame colour pair.
                For Each grpFrame As GroupBox In New GroupBox() {Frame1, Frame2, Frame3, Frame4, Frame5, Frame6}
                    grpFrame.ForeColor = SelectColors(strFrameForeColor)
                    grpFrame.BackColor = SelectColors(strFrameBackColor)
                Next
                dataRowMyForm = Nothing
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Labels are looked up by m_FileExt first. If no row matches, the English row is used. If
    ''' neither exists, Rows(0) throws and the designer captions stay.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmIamPregnant WHERE CStr(MyLanguage) = ?"
            Dim adpMyLanguage As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
            adpMyLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New System.Data.DataSet

            adpMyLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count > 0 Then
            Else
                strSql = "SELECT * FROM frmIamPregnant WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                adpMyLanguage = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New System.Data.DataSet

                adpMyLanguage.Fill(dsLanguage, "Language")
            End If

            Dim NewRow As DataRow = dsLanguage.Tables("Language").Rows(0)

            Me.Text = NewRow.Item("Form").ToString
            Label1.Text = NewRow.Item("Label1").ToString
            Label2.Text = NewRow.Item("Label2").ToString
            Label4.Text = NewRow.Item("Label4").ToString
            Frame1.Text = NewRow.Item("Frame1").ToString
            Frame2.Text = NewRow.Item("Frame2").ToString
            Frame3.Text = NewRow.Item("Frame3").ToString
            Frame4.Text = NewRow.Item("Frame4").ToString
            Frame5.Text = NewRow.Item("Frame5").ToString
            Frame6.Text = NewRow.Item("Frame6").ToString
            TabPage1.Text = NewRow.Item("TabPage1").ToString
            TabPage2.Text = NewRow.Item("TabPage2").ToString
            cmdFertility.Text = NewRow.Item("cmdFertility").ToString
            NewRow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' LoadKids reads the first row of dsMyRec, so this has to run before it.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adpMyRec As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New System.Data.DataSet
            adpMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one always matches index i
    ''' in the other. Setting cboChild.Text to the remembered child shows that child's record.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adpMyChild As New System.Data.OleDb.OleDbDataAdapter(Me.strSql, ConKids)
            Dim dsMyChildren As New System.Data.DataSet

            adpMyChild.Fill(dsMyChildren, "Children")
            With dsMyChildren
                For x As Integer = 0 To .Tables("Children").Rows.Count - 1
                    cboChild.Items.Add(.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                    lstChild.Items.Add(CLng(.Tables("Children").Rows(x).Item("ChildNo")))
                Next
                If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                    Me.txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                    cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmIamPregnant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadMyRec()
        ShowText()
        ShowColors()
        LoadKids()
    End Sub

    Private Sub frmIamPregnant_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
        UpdateMyRec("frmIamPregnant")
    End Sub

    Private Sub ClearFields()
        txtConfirmationDate.Text = ""
        txtTestTaken.Text = ""
        txtDoctorName.Text = ""
        txtFirstSign.Text = ""
        txtFirstPersonToKnow.Text = ""
        txtFirstPersonReaction.Text = ""
        txtLaterPersons.Text = ""
        txtLaterPersonsReactions.Text = ""
        picScan.Image = Nothing
    End Sub

    ''' <summary>
    ''' Shows the first row of dsIamPregnant. A null date leaves txtConfirmationDate empty.
    ''' </summary>
    Private Sub ShowFields()
        Try
            Dim dataRow As DataRow = dsIamPregnant.Tables("IamPregnant").Rows(0)

            If IsDate(dataRow.Item("ConfirmationDate")) Then txtConfirmationDate.Text = CDate(dataRow.Item("ConfirmationDate")).ToShortDateString
            txtTestTaken.Text = dataRow.Item("TestTaken").ToString & ""
            txtDoctorName.Text = dataRow.Item("DoctorName").ToString & ""
            txtFirstSign.Text = dataRow.Item("FirstSign").ToString & ""
            txtFirstPersonToKnow.Text = dataRow.Item("FirstPersonToKnow").ToString & ""
            txtFirstPersonReaction.Text = dataRow.Item("FirstPersonReaction").ToString & ""
            txtLaterPersons.Text = dataRow.Item("LaterPersons").ToString & ""
            txtLaterPersonsReactions.Text = dataRow.Item("LaterPersonsReactions").ToString & ""

            ' A null picture gives "" from ToString, and the box stays empty.
            If Not (dataRow.Item("ScanPicture").ToString = "") Then
                Dim ms As New IO.MemoryStream(DirectCast(dataRow.Item("ScanPicture"), Byte()))
                Dim res As New Bitmap(ms)
                ms.Close()
                StretchSourcePictureFromPicture(res, Me.picScan)
            End If
            dataRow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' OLE DB binds the values to the ? marks strictly in the order they are added. An empty or
    ''' unreadable date is stored as Null instead of stopping the whole save.
    ''' </summary>
    Private Sub UpdateFields()
        ' Until a record has been read the fields are empty, and writing them would blank the
        ' record; LoadKids' first choice of child comes here before that.
        If dsIamPregnant Is Nothing Then Exit Sub
        Try
            Dim cmd As New OleDb.OleDbCommand("Select * from IamPregnant")

            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE IamPregnant SET [ConfirmationDate] = ?" & _
                                                  ",[TestTaken] = ?" & _
                                                  ",[DoctorName] = ?" & _
                                                  ",[FirstSign] = ?" & _
                                                  ",[FirstPersonToKnow] = ?" & _
                                                  ",[FirstPersonReaction] = ?" & _
                                                  ",[LaterPersons] = ?" & _
                                                  ",[LaterPersonsReactions] = ?" & _
                                              " WHERE [ChildNo] = ?"
            If IsDate(txtConfirmationDate.Text) Then
                cmd.Parameters.AddWithValue("@ConfirmationDate", CDate(txtConfirmationDate.Text).ToShortDateString)
            Else
                cmd.Parameters.AddWithValue("@ConfirmationDate", DBNull.Value)
            End If
            cmd.Parameters.AddWithValue("@TestTaken", Trim(txtTestTaken.Text))
            cmd.Parameters.AddWithValue("@DoctorName", Trim(txtDoctorName.Text))
            cmd.Parameters.AddWithValue("@FirstSign", Trim(txtFirstSign.Text))
            cmd.Parameters.AddWithValue("@FirstPersonToKnow", Trim(txtFirstPersonToKnow.Text))
            cmd.Parameters.AddWithValue("@FirstPersonReaction", Trim(txtFirstPersonReaction.Text))
            cmd.Parameters.AddWithValue("@LaterPersons", Trim(txtLaterPersons.Text))
            cmd.Parameters.AddWithValue("@LaterPersonsReactions", Trim(txtLaterPersonsReactions.Text))
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' UpdateFields saves the previous child under the old txtChild value. Only then are the
    ''' fields cleared and txtChild switched to the newly chosen ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ' If the child has no IamPregnant row, the fields stay empty.
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The picker sits at the same location as the text box, so swapping visibility makes it appear
    ''' in place.
    ''' </summary>
    Private Sub txtConfirmationDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtConfirmationDate.MouseDown
        txtConfirmationDate.Visible = False
        dpConfirmationDate.Visible = True
        If IsDate(txtConfirmationDate.Text) Then dpConfirmationDate.Value = CDate(txtConfirmationDate.Text)
    End Sub

    Private Sub dpConfirmationDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpConfirmationDate.LostFocus
        txtConfirmationDate.Text = dpConfirmationDate.Value.ToShortDateString
        dpConfirmationDate.Visible = False
        txtConfirmationDate.Visible = True
    End Sub

    ''' <summary>
    ''' Makes the chosen child's record. A child has one record, so a child that already has one
    ''' keeps it.
    ''' </summary>
    Private Sub cmdNewRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewRecord.Click
        Try
            If Not SelectChild() Then
                Dim cmd As New OleDb.OleDbCommand("INSERT INTO IamPregnant (ChildNo) Values(?)", ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

                ClearFields()
                If SelectChild() Then ShowFields()
            End If
            txtConfirmationDate.Focus()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteRecord.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this I am Pregnant Record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intMyMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from IamPregnant WHERE CLng(ChildNo) = ?"
                Dim cmd As New OleDb.OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click
        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                ' Cancelling the dialog leaves FileName empty, so nothing is loaded or saved.
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                ' The raw file bytes are stored unchanged, in whatever format the file was in.
                Dim bytes As Byte() = IO.File.ReadAllBytes(.FileName)
                StretchSourcePictureFromPicture(New Bitmap(New IO.MemoryStream(bytes)), picScan)

                Dim cmd As New OleDb.OleDbCommand("UPDATE IamPregnant SET ScanPicture = ? WHERE ChildNo = ?", ConKids)
                cmd.Parameters.AddWithValue("@ScanPicture", bytes)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Try
            ' Only Yes deletes. No and Cancel both leave the picture in place.
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this Scan Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intMyMsg = MsgBoxResult.Yes Then
                Dim cmd As New OleDb.OleDbCommand("UPDATE IamPregnant SET ScanPicture = ? WHERE ChildNo = ?", ConKids)
                cmd.Parameters.AddWithValue("@ScanPicture", DBNull.Value)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

                picScan.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(picScan.Image)
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Try
            If My.Computer.Clipboard.ContainsImage Then
                ' A clipboard image has no file behind it. It is written as JPEG to TempPicture.jpeg
                ' in m_Path so its bytes can be stored.
                Dim imgClip As Image = My.Computer.Clipboard.GetImage()
                imgClip.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), Imaging.ImageFormat.Jpeg)
                Dim bytes As Byte() = IO.File.ReadAllBytes(m_Path & "\TempPicture.jpeg")
                StretchSourcePictureFromPicture(New Bitmap(imgClip), picScan)

                Dim cmd As New OleDb.OleDbCommand("UPDATE IamPregnant SET ScanPicture = ? WHERE ChildNo = ?", ConKids)
                cmd.Parameters.AddWithValue("@ScanPicture", bytes)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' The clipboard is cleared whether or not an image was pasted.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click
        Try
            If SelectChild() AndAlso Not IsDBNull(dsIamPregnant.Tables("IamPregnant").Rows(0).Item("ScanPicture")) Then
                ' The stored bytes are written out as they are and opened with whatever program is
                ' registered for pictures.
                IO.File.WriteAllBytes(m_Path & "\TempPicture.jpeg", dsIamPregnant.Tables("IamPregnant").Rows(0).Item("ScanPicture"))
                Dim oPS As New System.Diagnostics.Process
                oPS.StartInfo.FileName = m_Path & "\TempPicture.jpeg"
                oPS.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmIamPregnant"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Opens the ovulation calculation, which works out the fertile days and the term.
    ''' </summary>
    Private Sub cmdFertility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFertility.Click
        frmFertilityCalc.Show()
    End Sub

End Class
