Imports System.Data.OleDb
Imports System.Media

''' <summary>
''' The children of the memory book (table Children). List1 shows the calling names and the hidden
''' List1_1 holds each child's ChildNo at the same index. The preferred child is MyRecord.ChildID
''' and ChildName, which every other form preselects in its child list.
''' </summary>
Public Class frmKids
    Dim strSql As String
    Dim dsMyRec As DataSet

    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            adp.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmKids WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmKids WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                chkPreferred.Text = .Item("chkPreferred").ToString
                cmdNew.Text = .Item("cmdNew").ToString
                cmdDelete.Text = .Item("cmdDelete").ToString
                cmdHelp.Text = .Item("cmdHelp").ToString
            End With
        Catch ex As Exception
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
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label2.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    chkPreferred.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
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
    ''' Both lists are filled from one query ordered by name, so index i in each is the same child.
    ''' </summary>
    Private Sub LoadList1()
        Try
            List1.Items.Clear()
            List1_1.Items.Clear()
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "Children")
            For i As Integer = 0 To ds.Tables("Children").Rows.Count - 1
                List1.Items.Add(ds.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                List1_1.Items.Add(CLng(ds.Tables("Children").Rows(i).Item("ChildNo")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmKids_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadMyRec()
        ShowText()
        ShowColors()
        LoadList1()
        ' The preferred child is shown first; without one, the first child in the list.
        Try
            If List1.Items.Count > 0 Then
                List1.SelectedIndex = Math.Max(0, List1_1.Items.IndexOf(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))))
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmKids_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateChild()
        UpdateMyRec("frmKids")
    End Sub

    Private Sub ClearFields()
        Text1.Text = ""
        chkPreferred.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the calling name to the child whose ChildNo is selected in List1_1. An empty name
    ''' or no selection means the fields were cleared, so nothing is written. The preferred child's name in
    ''' MyRecord follows the new name, so the other forms still find it in their lists.
    ''' </summary>
    Private Sub UpdateChild()
        If Len(Trim(Text1.Text)) = 0 Or List1_1.SelectedIndex < 0 Then Exit Sub
        Try
            Dim command As New OleDbCommand("UPDATE Children SET [ChildCallingName] = ? WHERE [ChildNo] = ?", ConKids)
            command.Parameters.AddWithValue("@ChildCallingName", Trim(Text1.Text))
            command.Parameters.AddWithValue("@ChildNo", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()

            If CLng(List1_1.SelectedItem) = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")) Then
                command = New OleDbCommand("UPDATE MyRecord SET [ChildName] = ? WHERE [LineCounter] = ?", ConKids)
                command.Parameters.AddWithValue("@ChildName", Trim(Text1.Text))
                command.Parameters.AddWithValue("@LineCounter", 1)
                command.ExecuteNonQuery()
                LoadMyRec()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown child before List1_1 follows the new index, as frmCountry does.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Try
            UpdateChild()
            ClearFields()
            List1_1.SelectedIndex = List1.SelectedIndex
            If List1.SelectedIndex >= 0 Then
                Text1.Text = List1.SelectedItem.ToString
                chkPreferred.Checked = (CLng(List1_1.SelectedItem) = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking the box makes the shown child the preferred one. Showing the preferred child ticks
    ''' it too, and then nothing is written.
    ''' </summary>
    Private Sub chkPreferred_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPreferred.CheckedChanged
        Try
            If chkPreferred.Checked And List1_1.SelectedIndex >= 0 Then
                If CLng(List1_1.SelectedItem) <> CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")) Then
                    Dim command As New OleDbCommand("UPDATE MyRecord SET [ChildID] = ?,[ChildName] = ? WHERE [LineCounter] = ?", ConKids)
                    command.Parameters.AddWithValue("@ChildID", CLng(List1_1.SelectedItem))
                    command.Parameters.AddWithValue("@ChildName", Trim(Text1.Text))
                    command.Parameters.AddWithValue("@LineCounter", 1)
                    command.ExecuteNonQuery()
                    LoadMyRec()
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The shown child is saved and the selection dropped, so nothing is written over it while
    ''' the new name is typed. Leaving Text1 inserts the new child.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateChild()
        ClearFields()
        List1.SelectedIndex = -1
        m_NewRecord = True
        Text1.Focus()
    End Sub

    Private Sub Text1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.LostFocus
        If m_NewRecord Then
            Try
                If Len(Trim(Text1.Text)) = 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                Dim command As New OleDbCommand("INSERT INTO Children ([ChildCallingName]) VALUES (?)", ConKids)
                command.Parameters.AddWithValue("@ChildCallingName", Trim(Text1.Text))
                command.ExecuteNonQuery()
                m_NewRecord = False

                ' The new child has the highest ChildNo; the list is ordered by name, so the new
                ' child is found by its number.
                strSql = "SELECT * FROM Children ORDER BY ChildNo"
                Dim adp As New OleDbDataAdapter(strSql, ConKids)
                Dim ds As New DataSet
                adp.Fill(ds, "Children")
                Dim lngChildNo As Long = CLng(ds.Tables("Children").Rows(ds.Tables("Children").Rows.Count - 1).Item("ChildNo"))

                LoadList1()
                List1.SelectedIndex = List1_1.Items.IndexOf(lngChildNo)

            Catch ex As Exception
                Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only Yes deletes. Deleting the preferred child leaves no preferred child.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this child ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Answerd = vbYes Then
                Dim command As New OleDbCommand("DELETE * from Children WHERE CLng(ChildNo) = ?", ConKids)
                command.Parameters.AddWithValue("@ChildNo", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()

                If CLng(List1_1.SelectedItem) = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")) Then
                    command = New OleDbCommand("UPDATE MyRecord SET [ChildID] = ?,[ChildName] = ? WHERE [LineCounter] = ?", ConKids)
                    command.Parameters.AddWithValue("@ChildID", 0)
                    command.Parameters.AddWithValue("@ChildName", "")
                    command.Parameters.AddWithValue("@LineCounter", 1)
                    command.ExecuteNonQuery()
                    LoadMyRec()
                End If

                ClearFields()
                LoadList1()
                If List1.Items.Count > 0 Then List1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmKids"
            .Show()
        End With
    End Sub
End Class
