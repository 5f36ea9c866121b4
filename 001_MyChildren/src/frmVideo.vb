Imports System.Data.OleDb

''' <summary>
''' The child's videos per section, one tab each: birth (VideoBirth), baptism (VideoBaptism),
''' infancy (VideoBaby) and childhood (VideoChild). The files stay on disk; frmCopyAllVideo adds
''' them. Each tab lists date and name, with the RecordID at the same index of its hidden _1 list;
''' the buttons work on the tab shown.
''' </summary>
Public Class frmVideo
    Private strSql As String
    Private dsMyRec As DataSet
    Private dsLanguage As DataSet
    Private dsVideo As DataSet
    Private strTables() As String = {"VideoBirth", "VideoBaptism", "VideoBaby", "VideoChild"}

    Private Sub frmVideo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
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
            strSql = "SELECT * FROM frmVideo WHERE CStr(MyLanguage) = ?"
            Dim adpLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            adpLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            adpLanguage.Fill(dsLanguage, "Language")
            ' The English row stands in when the current language has none.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmVideo WHERE CStr(MyLanguage) = 'English'"
                adpLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adpLanguage.Fill(dsLanguage, "Language")
            End If
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                TabPage1.Text = .Item("TabPage1").ToString
                TabPage2.Text = .Item("TabPage2").ToString
                TabPage3.Text = .Item("TabPage3").ToString
                TabPage4.Text = .Item("TabPage4").ToString
                Label1.Text = .Item("Label1").ToString
                cmdPlay.Text = .Item("cmdPlay").ToString
                cmdDelete.Text = .Item("cmdDelete").ToString
                cmdImport.Text = .Item("cmdImport").ToString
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
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    For Each tp As TabPage In Tab1.TabPages
                        tp.BackColor = SelectColors(.Item("FormBackColor").ToString)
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
            Dim dsChildren As New DataSet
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

    Private Sub frmVideo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateMyRec("frmVideo")
    End Sub

    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ShowVideos()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the four lists with the videos of the child in txtChild, oldest first. frmCopyAllVideo
    ''' calls it after an import.
    ''' </summary>
    Public Sub ShowVideos()
        Dim lstVideo() As ListBox = {List1, List2, List3, List4}
        Dim lstVideo_1() As ListBox = {List1_1, List2_1, List3_1, List4_1}
        Try
            For i As Integer = 0 To 3
                lstVideo(i).Items.Clear()
                lstVideo_1(i).Items.Clear()
                strSql = "SELECT * FROM " & strTables(i) & " WHERE CLng(ChildNo) = ? ORDER BY VideoDate"
                Dim adpVideo As New OleDbDataAdapter(strSql, ConKids)
                adpVideo.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                dsVideo = New DataSet
                adpVideo.Fill(dsVideo, "Video")
                For Each dr As DataRow In dsVideo.Tables("Video").Rows
                    If IsDate(dr("VideoDate")) Then
                        lstVideo(i).Items.Add(CDate(dr("VideoDate")).ToShortDateString & "  " & dr("VideoName").ToString)
                    Else
                        lstVideo(i).Items.Add(dr("VideoName").ToString)
                    End If
                    lstVideo_1(i).Items.Add(CLng(dr("RecordID")))
                Next
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Keeps the hidden RecordID list on the video chosen.</summary>
    Private Sub List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged, List2.SelectedIndexChanged, List3.SelectedIndexChanged, List4.SelectedIndexChanged
        Dim lstVideo_1() As ListBox = {List1_1, List2_1, List3_1, List4_1}
        lstVideo_1(Tab1.TabPages.IndexOf(CType(sender, Control).Parent)).SelectedIndex = CType(sender, ListBox).SelectedIndex
    End Sub

    ''' <summary>The RecordID of the video chosen on the tab shown; 0 when none is chosen.</summary>
    Private Function SelectedVideo() As Long
        Dim lstVideo_1() As ListBox = {List1_1, List2_1, List3_1, List4_1}
        Return CLng(lstVideo_1(Tab1.SelectedIndex).SelectedItem)
    End Function

    ''' <summary>
    ''' Opens the chosen video with the program the system links to its kind of file.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click
        Try
            strSql = "SELECT * FROM " & strTables(Tab1.SelectedIndex) & " WHERE CLng(RecordID) = ?"
            Dim adpVideo As New OleDbDataAdapter(strSql, ConKids)
            adpVideo.SelectCommand.Parameters.AddWithValue("@RecordID", SelectedVideo())
            dsVideo = New DataSet
            adpVideo.Fill(dsVideo, "Video")
            If dsVideo.Tables("Video").Rows.Count = 0 Then
                Beep()
                MsgBox("No Video found !")
                Exit Sub
            End If
            Dim ProcessVideo As New Process
            ProcessVideo.StartInfo.FileName = dsVideo.Tables("Video").Rows(0).Item("VideoPath").ToString
            ProcessVideo.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Removes the chosen video from the list; the file stays on disk.</summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim intMsg As Integer = MsgBox("Do you really want to delete this Video ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)
        Try
            If intMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from " & strTables(Tab1.SelectedIndex) & " WHERE CLng(RecordID) = ?"
                Dim cmdVideo As New OleDbCommand(strSql, ConKids)
                cmdVideo.Parameters.AddWithValue("@RecordID", SelectedVideo())
                cmdVideo.ExecuteNonQuery()
                ShowVideos()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Opens frmCopyAllVideo for this child and the section of the tab shown.</summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Try
            ' Nothing happens until a child is chosen.
            If Len(cboChild.Text) = 0 Then Exit Sub
            With frmCopyAllVideo
                .txtChildID.Text = CLng(txtChild.Text)
                .txtChildName.Text = cboChild.Text
                .chkBirthVideo.Checked = (Tab1.SelectedIndex = 0)
                .ChkBaptismVideo.Checked = (Tab1.SelectedIndex = 1)
                .chkInfancyVideo.Checked = (Tab1.SelectedIndex = 2)
                .chkChildVideo.Checked = (Tab1.SelectedIndex = 3)
                .Show()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmVideo"
            .Show()
        End With
    End Sub
End Class
