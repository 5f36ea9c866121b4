Imports System.Data.OleDb

''' <summary>
''' The first times of the child: one FirstTime row per child with the date and a note of each
''' of the eleven first times (Frame1 to Frame11). Built on frmWeightLength.
''' </summary>
Public Class frmFirstTimes

    Dim boolFirst As Boolean = True
    Dim strSql As String
    Dim dsLanguage As DataSet
    Dim dsChildren As DataSet
    Dim dsMyRec As DataSet
    Dim dsFirstTime As DataSet

    ''' <summary>
    ''' The FirstTime columns of Frame1 to Frame11, in order (their spellings).
    ''' </summary>
    Dim strDateColumns() As String = {"FirstTimeSleep", "FirstTimeSat", "FirstTimeCrawl", "FirstTimeStood", "FirstTimeClap", "FirstTimeVave", "FirstimeSpeak", "FirstTimeWalk", "FirstimeTravel", "FirstTimeHaircut", "FirstChristmasYear"}
    Dim strNoteColumns() As String = {"SleepNote", "SatNote", "CrawlNote", "StoodNote", "ClapNote", "VaveNote", "SpeakNote", "WalkNote", "TravelNote", "HaircutNote", "ChristmasNote"}

    ''' <summary>
    ''' LoadKids reads the first row of dsMyRec, so this has to run before it.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim daMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            daMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Captions from the frmFirstTimes row for m_FileExt, else the English row.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmFirstTimes WHERE CStr(MyLanguage) = ?"
            Dim daLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            daLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmFirstTimes WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                daLanguage.Fill(dsLanguage, "Language")
            End If

            Dim drLanguage As DataRow = dsLanguage.Tables("Language").Rows(0)
            Me.Text = drLanguage.Item("Form").ToString
            lblChild.Text = drLanguage.Item("lblChild").ToString
            lblFirstTimes.Text = drLanguage.Item("FirstTimes").ToString
            Label1.Text = drLanguage.Item("Label1").ToString
            Label2.Text = drLanguage.Item("Label2").ToString
            For i As Integer = 1 To 11
                Me.Controls("Frame" & i).Text = drLanguage.Item("Frame" & i).ToString
            Next i
            drLanguage = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with none, the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daColors As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColors As New DataSet
            daColors.Fill(dsColors, "FormSetUp")
            If dsColors.Tables("FormSetUp").Rows.Count > 0 Then
                Dim drColors As DataRow = dsColors.Tables("FormSetUp").Rows(0)
                Me.BackColor = SelectColors(drColors.Item("FormBackColor").ToString)
                For Each ctlItem As Control In Me.Controls
                    If TypeOf ctlItem Is Label Then ctlItem.ForeColor = SelectColors(drColors.Item("FormTextForeColor").ToString)
                    If TypeOf ctlItem Is GroupBox Then
                        ctlItem.ForeColor = SelectColors(drColors.Item("FrameForegroundColor").ToString)
                        ctlItem.BackColor = SelectColors(drColors.Item("FrameBackgroundColor").ToString)
                    End If
                Next
                drColors = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one is index i in the
    ''' other. MyRecord's child is then chosen, which shows its row.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim daChildren As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            daChildren.Fill(dsChildren, "Children")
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

    ''' <summary>
    ''' Loads the FirstTime rows of the child in txtChild into dsFirstTime; True when there is one.
    ''' </summary>
    Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM FirstTime WHERE CLng(ChildNo) = ?"
            Dim daFirstTime As New OleDbDataAdapter(strSql, ConKids)
            daFirstTime.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsFirstTime = New DataSet
            daFirstTime.Fill(dsFirstTime, "FirstTime")
            Return dsFirstTime.Tables("FirstTime").Rows.Count > 0
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The date box txtDateN and the note box txtNoteN sit in FrameN.
    ''' </summary>
    Private Function Box(ByVal strWhat As String, ByVal N As Integer) As Control
        Return Me.Controls("Frame" & N).Controls("txt" & strWhat & N)
    End Function

    Private Sub ClearFields()
        For i As Integer = 1 To 11
            Box("Date", i).Text = ""
            Box("Note", i).Text = ""
        Next i
    End Sub

    Private Sub ShowFields()
        Try
            With dsFirstTime.Tables("FirstTime").Rows(0)
                For i As Integer = 1 To 11
                    If IsDate(.Item(strDateColumns(i - 1))) Then Box("Date", i).Text = CDate(.Item(strDateColumns(i - 1))).ToShortDateString
                    Box("Note", i).Text = .Item(strNoteColumns(i - 1)).ToString
                Next i
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the dates and notes to the child's FirstTime row. A box without a date is written
    ''' empty, so one empty date does not stop the others being saved.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            ' Only a row that is shown is written back: before the first child is shown, or for a
            ' child without a row, there is nothing to save and the boxes are empty.
            If dsFirstTime Is Nothing OrElse dsFirstTime.Tables("FirstTime").Rows.Count = 0 Then Exit Sub
            Dim cmd As New OleDbCommand("Select * from FirstTime")
            cmd.Connection = ConKids
            strSql = "UPDATE FirstTime SET "
            For i As Integer = 1 To 11
                strSql = strSql & "[" & strDateColumns(i - 1) & "] = ?,[" & strNoteColumns(i - 1) & "] = ?,"
                If IsDate(Box("Date", i).Text) Then
                    cmd.Parameters.AddWithValue("@" & strDateColumns(i - 1), CDate(Box("Date", i).Text).ToShortDateString)
                Else
                    cmd.Parameters.AddWithValue("@" & strDateColumns(i - 1), "")
                End If
                cmd.Parameters.AddWithValue("@" & strNoteColumns(i - 1), Trim(Box("Note", i).Text))
            Next i
            cmd.CommandText = strSql.TrimEnd(","c) & " WHERE [ChildNo] = ?"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The setup runs on the first activation only.
    ''' </summary>
    Private Sub frmFirstTimes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not boolFirst Then Exit Sub
            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmFirstTimes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
        UpdateMyRec("frmFirstTimes")
    End Sub

    ''' <summary>
    ''' The shown row is saved under the old txtChild before txtChild takes the new ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the child's FirstTime row, as frmWeightLength's New does (without checking for one
    ''' already there).
    ''' </summary>
    Private Sub cmdNewFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewFirst.Click
        Try
            UpdateFields()
            ClearFields()
            Dim cmd As New OleDbCommand("Select * from FirstTime")
            cmd.Connection = ConKids
            cmd.CommandText = "INSERT INTO FirstTime (ChildNo) Values(?)"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteFirst.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete these First Times ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intMyMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from FirstTime WHERE CLng(ChildNo) = ?"
                Dim cmd As New OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmFirstTimes"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' The one date picker dpFirst moves into the frame of the date box clicked, takes its place,
    ''' and gives the date back to it when it loses focus.
    ''' </summary>
    Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDate1.MouseDown, txtDate2.MouseDown, txtDate3.MouseDown, txtDate4.MouseDown, txtDate5.MouseDown, txtDate6.MouseDown, txtDate7.MouseDown, txtDate8.MouseDown, txtDate9.MouseDown, txtDate10.MouseDown, txtDate11.MouseDown
        Dim txtDate As Control = sender
        dpFirst.Parent = txtDate.Parent
        dpFirst.Location = txtDate.Location
        dpFirst.Tag = txtDate
        txtDate.Visible = False
        dpFirst.Visible = True
        If IsDate(txtDate.Text) Then dpFirst.Value = CDate(txtDate.Text)
    End Sub

    Private Sub dpFirst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFirst.LostFocus
        Dim txtDate As Control = dpFirst.Tag
        txtDate.Text = dpFirst.Value.ToShortDateString
        dpFirst.Visible = False
        txtDate.Visible = True
    End Sub

End Class
