Imports System.Data.OleDb
Imports System.Media

''' <summary>
''' Named internet addresses with a note (table Internet). List1 shows the names and the hidden
''' List1_1 holds each LineCounter at the same index. Open shows the address in the browser.
''' </summary>
Public Class frmInternet
    Dim strSql As String

    ''' <summary>
    ''' Captions come from the frmInternet table in the language database, matched on m_FileExt. If
    ''' neither the chosen language nor English has a row, Rows(0) throws, the catch logs it and the
    ''' designer captions stay.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmInternet WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the single ? always
            ' gets a value.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmInternet WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' Only the first matching row is read, so a second row for the same language is
            ' ignored.
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                cmdOpen.Text = .Item("cmdOpen").ToString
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
                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    cmdOpen.ForeColor = SelectColors(.Item("ButtonForeColor").ToString)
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
    ''' Both lists come from one query ordered by name, so index i in each is the same address.
    ''' </summary>
    Private Sub LoadList1()
        Try
            ' Both lists are emptied before refilling. Otherwise a reload after an insert or
            ' delete would append a second copy of every address after the first.
            List1.Items.Clear()
            List1_1.Items.Clear()
            strSql = "SELECT * FROM Internet ORDER BY InternetName"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "Internet")
            For i As Integer = 0 To ds.Tables("Internet").Rows.Count - 1
                List1.Items.Add(ds.Tables("Internet").Rows(i).Item("InternetName").ToString)
                ' LineCounter is stored as a boxed Long. IndexOf in Text1_LostFocus compares with
                ' Equals, and a boxed Long never equals a boxed Integer of the same value. Both
                ' sides must stay Long or the new address is not found.
                List1_1.Items.Add(CLng(ds.Tables("Internet").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmInternet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
        LoadList1()
        ' Setting index 0 raises List1_SelectedIndexChanged, which shows the first address. Its
        ' UpdateInternet writes nothing because List1_1 has no selection yet. With an empty table
        ' nothing is selected and the fields stay blank.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
    End Sub

    Private Sub frmInternet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shown address is written before the form closes, since edits are otherwise saved
        ' only when the selection changes.
        UpdateInternet()
        UpdateMyRec("frmInternet")
    End Sub

    Private Sub ClearFields()
        Text1.Text = ""
        Text2.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub ShowRecord()
        Try
            ' The record is fetched by the LineCounter paired with the selection, not by name, so
            ' two addresses with the same name stay apart. When no row matches, the fields stay as
            ' ClearFields left them.
            strSql = "SELECT * FROM Internet WHERE CLng(LineCounter) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            adp.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            Dim ds As New DataSet
            adp.Fill(ds, "Internet")
            If ds.Tables("Internet").Rows.Count > 0 Then
                With ds.Tables("Internet").Rows(0)
                    Text1.Text = .Item("InternetName").ToString
                    Text2.Text = .Item("InternetAddress").ToString
                    txtNote.Text = .Item("InternetNote").ToString
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields to the address whose LineCounter is selected in List1_1. An empty name or
    ''' no selection means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateInternet()
        ' This runs before the Try, so the guard itself cannot be caught. Both tests are
        ' evaluated, since Or does not short-circuit.
        If Len(Trim(Text1.Text)) = 0 Or List1_1.SelectedIndex < 0 Then Exit Sub
        Try
            ' OLE DB binds the four ? marks strictly in the order the parameters are added, so
            ' LineCounter has to be added last.
            Dim command As New OleDbCommand("UPDATE Internet SET [InternetName] = ?,[InternetAddress] = ?,[InternetNote] = ? WHERE [LineCounter] = ?", ConKids)
            command.Parameters.AddWithValue("@InternetName", Trim(Text1.Text))
            command.Parameters.AddWithValue("@InternetAddress", Trim(Text2.Text))
            command.Parameters.AddWithValue("@InternetNote", Trim(txtNote.Text))
            command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown address before List1_1 follows the new index.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Try
            ' UpdateInternet runs while List1_1 still points at the previous index, so the old
            ' fields are saved under the old LineCounter. Only then is List1_1 moved to the new
            ' index.
            UpdateInternet()
            ClearFields()
            List1_1.SelectedIndex = List1.SelectedIndex
            ShowRecord()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The shown address is saved and the selection dropped. Leaving the name inserts the new
    ''' address.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateInternet()
        ClearFields()
        ' Setting -1 raises List1_SelectedIndexChanged. Its UpdateInternet finds Text1 empty and
        ' writes nothing, and List1_1 drops to -1 with it.
        List1.SelectedIndex = -1
        m_NewRecord = True
        Text1.Focus()
    End Sub

    Private Sub Text1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.LostFocus
        ' When m_NewRecord is False, leaving Text1 does nothing. Edits to an existing address are
        ' written later by UpdateInternet.
        If m_NewRecord Then
            Try
                ' An empty name beeps and leaves m_NewRecord True. The insert happens the next
                ' time Text1 is left with a name.
                If Len(Trim(Text1.Text)) = 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                Dim command As New OleDbCommand("INSERT INTO Internet ([InternetName]) VALUES (?)", ConKids)
                command.Parameters.AddWithValue("@InternetName", Trim(Text1.Text))
                command.ExecuteNonQuery()
                ' The flag is cleared right after the insert, so leaving Text1 again cannot add
                ' the same address twice.
                m_NewRecord = False

                ' The new address has the highest LineCounter and is found by it in the sorted list.
                strSql = "SELECT * FROM Internet ORDER BY LineCounter"
                Dim adp As New OleDbDataAdapter(strSql, ConKids)
                Dim ds As New DataSet
                adp.Fill(ds, "Internet")
                ' The last row of the LineCounter order is taken. For counters 3, 7 and 12 the new
                ' address is 12.
                Dim lngLineCounter As Long = CLng(ds.Tables("Internet").Rows(ds.Tables("Internet").Rows.Count - 1).Item("LineCounter"))

                LoadList1()
                ' LoadList1 has left List1_1 with no selection, so the event's UpdateInternet
                ' writes nothing. ShowRecord then shows the new row with an empty address and
                ' note. If IndexOf gives -1, nothing is selected.
                List1.SelectedIndex = List1_1.Items.IndexOf(lngLineCounter)

            Catch ex As Exception
                Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' With nothing selected there is no LineCounter to delete, so the dialog is not shown.
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this internet address ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Only Yes deletes. No and Cancel leave the address and the fields as they are.
            If Answerd = vbYes Then
                Dim command As New OleDbCommand("DELETE * from Internet WHERE CLng(LineCounter) = ?", ConKids)
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()

                ClearFields()
                LoadList1()
                ' After the reload List1_1 has no selection and the fields are cleared. Selecting
                ' the first address therefore writes nothing back for the deleted row.
                If List1.Items.Count > 0 Then List1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The address opens with the browser the system associates with it. An error shows the
    ''' message, as the help file does.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Try
            ' An empty address returns without a message.
            If Len(Trim(Text2.Text)) = 0 Then Exit Sub
            Process.Start(Trim(Text2.Text))
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Beep()
            MsgBox(ex.Message, MsgBoxStyle.Information, Me.Text)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            ' The form's name is placed in frmHelp.Label1 before the help form is shown.
            .Label1.Text = "frmInternet"
            .Show()
        End With
    End Sub
End Class
