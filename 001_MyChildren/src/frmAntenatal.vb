Option Strict Off
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Dated notes from the antenatal classes, per child. ListBox1 shows the class dates and the
''' hidden ListBox1_1 holds each note's LineCounter at the same index. cboChild and the hidden
''' lstChild pair child names with ChildNo the same way. Neither pair may be sorted.
''' </summary>
Friend Class frmAntenatal
    Inherits System.Windows.Forms.Form
    Dim strSql As String
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the loading to the
    ''' first time.
    ''' </summary>
    Dim boolFirst As Boolean = True

    Private dsLanguage As DataSet
    Private dsAntenatalClasses As DataSet
    Private dsMyRec As DataSet

    ''' <summary>
    ''' Replaces dsAntenatalClasses with only the selected note, so ShowFields reads it as Rows(0).
    ''' </summary>
    Private Function SelectThisNote() As Boolean

        Try
            strSql = "SELECT * FROM AntenatalClasses WHERE CLng(LineCounter) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))

            dsAntenatalClasses = New DataSet
            adapter.Fill(dsAntenatalClasses, "AntenatalClasses")

            If dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count > 0 Then
                SelectThisNote = True
            Else
                SelectThisNote = False
            End If

        Catch
            SelectThisNote = False
        End Try

    End Function

    ''' <summary>
    ''' Loads every note of the child in txtChild into dsAntenatalClasses, oldest first.
    ''' </summary>
    Private Function SelectNotes() As Boolean
        Try
            strSql = "SELECT * FROM AntenatalClasses WHERE CLng(ChildNo) = ? ORDER BY LineCounter"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

            dsAntenatalClasses = New DataSet
            adapter.Fill(dsAntenatalClasses, "AntenatalClasses")

            If dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count > 0 Then
                SelectNotes = True
            Else
                SelectNotes = False
            End If

        Catch
            SelectNotes = False
        End Try

    End Function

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
                    Dim FTxColor As String = .Item("FormTextForeColor").ToString

                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(FTxColor)
                    Label2.ForeColor = SelectColors(FTxColor)
                    Label3.ForeColor = SelectColors(FTxColor)
                    Label4.ForeColor = SelectColors(FTxColor)

                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub ShowText()

        Try
            strSql = "SELECT * FROM frmAntenatal WHERE CStr(MyLanguage) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKidLang)
            adapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", CStr(m_FileExt))

            dsLanguage = New DataSet
            adapter.Fill(dsLanguage, "Language")
            ' When there is no text for the chosen language, the English row is used.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then

                strSql = "SELECT * FROM frmAntenatal WHERE CStr(MyLanguage) ="
                strSql = strSql & Chr(39) & "English" & Chr(39)

                adapter = New OleDbDataAdapter(strSql, ConKidLang)

                dsLanguage = New DataSet
                adapter.Fill(dsLanguage, "Language")
            End If

            ' If the English row is missing too, this throws and the designer texts stay.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Both lists are filled in one loop, so index i in each refers to the same row.
    ''' </summary>
    Private Sub LoadList1()
        Try
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()

            For i As Integer = 0 To dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count - 1

                ListBox1.Items.Add(CDate(dsAntenatalClasses.Tables("AntenatalClasses").Rows(i).Item("AntenatalDate")).ToShortDateString)
                ListBox1_1.Items.Add(CLng(dsAntenatalClasses.Tables("AntenatalClasses").Rows(i).Item("LineCounter")))
            Next

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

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

    Private Sub frmAntenatal_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        Try
            If Not boolFirst Then Exit Sub

            ' LoadMyRec must run before LoadKids, which reads the remembered child from dsMyRec.
            LoadMyRec()

            ShowText()
            ShowColors()

            LoadKids()

            ' LoadKids has set txtChild, so the remembered child's notes are listed. With no
            ' remembered child the select fails and the list stays empty.
            If SelectNotes() Then

                LoadList1()
                ListBox1.SelectedIndex = 0
            End If

            boolFirst = False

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

            ' An empty ChildName means no remembered child, so nothing is preselected.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))

                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub frmAntenatal_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Memorize the notes in the database
        UpdateFields()

        UpdateMyRec("frmAntenatal")

    End Sub

    ''' <summary>
    ''' txtDate_MouseDown shows the picker over txtDate, and leaving the picker copies the date
    ''' back. For a new note this is where the row is inserted, with the date and no text.
    ''' </summary>
    Private Sub dpDate_LostFocus(sender As Object, e As System.EventArgs) Handles dpDate.LostFocus
        txtDate.Text = dpDate.Value.ToShortDateString
        txtDate.Visible = True
        dpDate.Visible = False

        Try
            If m_NewRecord Then
                Dim MyCommand As New OleDbCommand("Select * " & "from AntenatalClasses")

                MyCommand.Connection = ConKids

                MyCommand.CommandText = "INSERT INTO AntenatalClasses ([ChildNo],[AntenatalDate]) VALUES (?,?)"

                MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

                MyCommand.Parameters.AddWithValue("@AntenatalDate", CDate(txtDate.Text).ToShortDateString)

                MyCommand.ExecuteNonQuery()

                If SelectNotes() Then
                    LoadList1()
                    ' Selecting the last entry, the new row, loads it into the fields.
                    ListBox1.SelectedIndex = ListBox1.Items.Count - 1
                End If

                m_NewRecord = False

            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown note first. The new row is only inserted once a date is picked in dpDate.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As System.EventArgs) Handles cmdNew.Click

        UpdateFields()

        ClearFields()

        m_NewRecord = True

        txtDate.Focus()

    End Sub

    Private Sub ClearFields()
        txtDate.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub ShowFields()
        Try
            With dsAntenatalClasses.Tables("AntenatalClasses").Rows(0)
                If IsDate(.Item("AntenatalDate")) Then
                    txtDate.Text = CDate(.Item("AntenatalDate")).ToShortDateString()
                End If
                txtNote.Text = .Item("AntenatalNotes").ToString & ""

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the fields back to the note whose LineCounter is selected in ListBox1_1. An empty
    ''' txtDate means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateFields()

        If Len(txtDate.Text) = 0 Then
            Exit Sub
        End If

        Try

            Dim MyCommand As New OleDbCommand("Select * " & "from AntenatalClasses")

            MyCommand.Connection = ConKids

            MyCommand.CommandText = "UPDATE AntenatalClasses SET [AntenatalDate] = ?,[AntenatalNotes] = ? WHERE [LineCounter] = ?"
            MyCommand.Parameters.AddWithValue("@AntenatalDate", CDate(txtDate.Text).ToShortDateString)
            MyCommand.Parameters.AddWithValue("@AntenatalNotes", Trim(txtNote.Text))
            MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))

            MyCommand.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Try

            ' Runs before ListBox1_1 follows the new index, so the edits go to the note that was
            ' shown before.
            UpdateFields()

            Call ClearFields()
            ListBox1_1.SelectedIndex = ListBox1.SelectedIndex

            If SelectThisNote() Then

                ShowFields()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As System.EventArgs) Handles cmdDelete.Click
        Dim result As Integer = MessageBox.Show(("Do you really want to delete this Antenatal Class note ?"), Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If result = DialogResult.Yes Then
                strSql = "DELETE * from AntenatalClasses WHERE CLng(LineCounter) = ?"

                Dim MyCommand As New OleDbCommand(strSql, ConKids)
                MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))
                MyCommand.ExecuteNonQuery()
            End If

            ' Runs on Yes, No and Cancel alike. The list is reloaded and the first note is
            ' selected.
            ClearFields()
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()

            If SelectNotes() Then
                LoadList1()
                ListBox1.SelectedIndex = 0
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub cmdHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdHelp.Click
        'Show the form with the instructions for this

        With frmHelp
            .Label1.Text = "frmAntenatal"
            .Show()
        End With

    End Sub

    Private Sub txtDate_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
        txtDate.Visible = False
        dpDate.Visible = True
        If IsDate(txtDate.Text) Then dpDate.Value = CDate(txtDate.Text)

    End Sub

    Private Sub cboChild_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Try
            ' Saves the previous child's shown note before the lists are cleared and txtChild
            ' changes.
            UpdateFields()

            ClearFields()
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()

            If SelectNotes() Then
                LoadList1()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

End Class
