' Keeps pregnancy notes for one child at a time in an OleDb database. A combo box picks the child,
' a list shows each note's date, and the date and text boxes edit the selected note. The first
' activation loads the saved record, the captions, the colors and the children, then the chosen
' child's notes. ListBox1 shows dates while ListBox1_1 holds the matching LineCounter at the same
' index, so lookups, updates and deletes read the key from ListBox1_1. Before the fields are
' cleared for another note or child, and on closing, UpdateFields writes the shown values back,
' and m_NewRecord decides between insert and update.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Friend Class frmPregnancyNotes
    Inherits System.Windows.Forms.Form
    Dim strSql As String
    ''' <summary>
    ''' Cleared at the end of the first activation, so the Activated handler loads data once even
    ''' though the event fires whenever the form regains focus; if loading throws before that point,
    ''' the next activation tries again.
    ''' </summary>
    Dim boolFirst As Boolean = True

    Private dsLanguage As DataSet
    ''' <summary>
    ''' Replaced by each query: SelectNotes fills it with all of the child's notes, SelectThisNote
    ''' with only the selected one, so LoadList1 must follow SelectNotes and ShowFields must follow
    ''' SelectThisNote.
    ''' </summary>
    Private dsPregnancyNotes As DataSet
    Private dsChildren As DataSet
    ''' <summary>
    ''' Row 0 of MyRecord supplies the child shown at start-up, so LoadMyRec has to run before
    ''' LoadKids reads it.
    ''' </summary>
    Private dsMyRec As DataSet

    ''' <summary>
    ''' Loads the note keyed by the LineCounter selected in ListBox1_1 and reports whether a row
    ''' came back; any exception is swallowed and gives False.
    ''' </summary>
    Private Function SelectThisNote() As Boolean

        Try
            strSql = "SELECT * FROM PregnancyNotes WHERE CLng(LineCounter) ="
            strSql = strSql & Chr(34) & CLng(ListBox1_1.SelectedItem) & Chr(34)

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)

            dsPregnancyNotes = New DataSet
            adapter.Fill(dsPregnancyNotes, "PregnancyNotes")

            If dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count > 0 Then
                SelectThisNote = True
            Else
                SelectThisNote = False
            End If

        Catch
            SelectThisNote = False
        End Try

    End Function

    ''' <summary>
    ''' Fills dsPregnancyNotes with every note of the child whose number is in txtChild and returns
    ''' True only when at least one exists; an empty or non-numeric txtChild makes CLng throw, which
    ''' is caught and returns False.
    ''' </summary>
    Private Function SelectNotes() As Boolean
        Try
            strSql = "SELECT * FROM PregnancyNotes WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(txtChild.Text) & Chr(34)
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)

            dsPregnancyNotes = New DataSet
            adapter.Fill(dsPregnancyNotes, "PregnancyNotes")

            If dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count > 0 Then

                SelectNotes = True
            Else
                SelectNotes = False
            End If

        Catch
            SelectNotes = False
        End Try

    End Function
    ''' <summary>
    ''' Reads only the first FormSetUp row; with no rows the form keeps its designer colors. Each
    ''' stored value is turned into a color by SelectColors.
    ''' </summary>
    Private Sub ShowColors()

        Try
            strSql = "SELECT * FROM FormSetUp"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)

            Dim dsMyFormSetup As New DataSet

            adapter.Fill(dsMyFormSetup, "FormSetUp")

            If dsMyFormSetup.Tables("FormSetUp").Rows.Count > 0 Then
                With dsMyFormSetup.Tables("FormSetUp").Rows(0)
                    Dim FBColor As String
                    Dim FTxColor As String

                    FBColor = .Item("FormBackColor").ToString
                    FTxColor = .Item("FormTextForeColor").ToString

                    Me.BackColor = SelectColors(CStr(FBColor))
                    Label1.ForeColor = SelectColors(CStr(FTxColor))

                    Label5.ForeColor = SelectColors(CStr(FTxColor))
                    Label6.ForeColor = SelectColors(CStr(FTxColor))
                    Label7.ForeColor = SelectColors(CStr(FTxColor))
                    Label8.ForeColor = SelectColors(CStr(FTxColor))

                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If

        Catch ex As Exception

            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up captions for the language in m_FileExt and falls back to the English row when none
    ''' match. If that also returns no rows, Rows(0) throws, the error is only printed, and the
    ''' designer captions stay.
    ''' </summary>
    Private Sub ShowText()

        Try
            strSql = "SELECT * FROM frmPregnancyNotes WHERE CStr(MyLanguage) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKidLang)
            adapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", CStr(m_FileExt))

            dsLanguage = New DataSet
            adapter.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then

                strSql = "SELECT * FROM frmPregnancyNotes WHERE CStr(MyLanguage) ="
                strSql = strSql & Chr(39) & "English" & Chr(39)

                adapter = New OleDbDataAdapter(strSql, ConKidLang)

                dsLanguage = New DataSet
                adapter.Fill(dsLanguage, "Language")
            End If

            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label5.Text = .Item("Label5").ToString
                Label6.Text = .Item("Label6").ToString
                Label7.Text = .Item("Label7").ToString
                Label8.Text = .Item("Label8").ToString

            End With

        Catch ex As Exception

            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try


    End Sub

    ''' <summary>
    ''' Fills both lists in step from dsPregnancyNotes, one entry per row, so index i in ListBox1
    ''' (short date) and ListBox1_1 (LineCounter) refer to the same note.
    ''' </summary>
    Public Sub LoadList1()
        Try
            ListBox1.Items.Clear()
            ListBox1_1.Items.Clear()

            For i As Integer = 0 To dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count - 1

                ListBox1.Items.Add(CDate(dsPregnancyNotes.Tables("PregnancyNotes").Rows(i).Item("NoteDate")).ToShortDateString)
                ListBox1_1.Items.Add(CLng(dsPregnancyNotes.Tables("PregnancyNotes").Rows(i).Item("LineCounter")))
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

    ''' <summary>
    ''' Order matters: LoadMyRec precedes LoadKids, which reads dsMyRec to set txtChild, and
    ''' SelectNotes needs txtChild.
    ''' </summary>
    Private Sub frmPregnancyNotes_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        Try
            If Not boolFirst Then Exit Sub

            LoadMyRec()

            ShowText()
            ShowColors()

            LoadKids()

            If SelectNotes() Then

                LoadList1()
                ' Selecting index 0 raises ListBox1_SelectedIndexChanged, which shows the first
                ' note in the fields.
                ListBox1.SelectedIndex = 0
            End If

            boolFirst = False

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Sorted by calling name; cboChild holds the names and lstChild the ChildNo at the same index,
    ''' which is how cboChild_SelectedIndexChanged maps a picked name to its number.
    ''' </summary>
    Private Sub LoadKids()

        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)

            dsChildren = New DataSet
            adapter.Fill(dsChildren, "Children")
            For i As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(i).Item("ChildNo")))
            Next i

            ' An empty saved ChildName leaves no child chosen, so txtChild stays empty and
            ' SelectNotes later returns False.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString = "" Then
            Else
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))

                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the shown note before the form goes away, then passes the form name to UpdateMyRec.
    ''' </summary>
    Private Sub frmPregnancyNotes_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Memorize the notes in the database
        UpdateFields()

        UpdateMyRec("frmPregnancyNotes")

    End Sub


    ''' <summary>
    ''' The date picker stands in for txtDate while a date is chosen; on leaving it the value is
    ''' copied back and the text box shown again.
    ''' </summary>
    Private Sub dpDate_LostFocus(sender As Object, e As System.EventArgs) Handles dpDate.LostFocus
        txtDate.Text = dpDate.Value.ToShortDateString
        txtDate.Visible = True
        dpDate.Visible = False

        Try

            If Len(txtDate.Text) = 0 Then
                MsgBox("No date is given")
                m_NewRecord = False
                Exit Sub
            End If


            ' For a new note the row is inserted here with only the child and date, and
            ' m_NewRecord is cleared so the later save updates instead of inserting a second row.
            If m_NewRecord Then
                Dim MyCommand As New OleDbCommand("Select * " & "from PregnancyNotes")

                MyCommand.Connection = ConKids

                MyCommand.CommandText = "INSERT INTO PregnancyNotes ([ChildNo],[NoteDate]) VALUES (?,?)"


                MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

                MyCommand.Parameters.AddWithValue("@NoteDate", CDate(txtDate.Text).ToShortDateString)

                MyCommand.ExecuteNonQuery()
                m_NewRecord = False

                strSql = "SELECT * FROM PregnancyNotes WHERE CLng(ChildNo) ="
                strSql = strSql & Chr(34) & CLng(txtChild.Text) & Chr(34)
                Dim adapter As New OleDbDataAdapter(strSql, ConKids)

                dsPregnancyNotes = New DataSet
                adapter.Fill(dsPregnancyNotes, "PregnancyNotes")
                LoadList1()
                ' Selecting the last entry runs ListBox1_SelectedIndexChanged, which loads that
                ' note into the fields.
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1

            End If


        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the shown note first. The new row is inserted once a date is picked in dpDate, or
    ''' when the fields are saved.
    ''' </summary>
    Private Sub cmdNewBaptism_Click(sender As Object, e As System.EventArgs) Handles cmdNewBaptism.Click
        'When you press newButton you want to see empty fields
        'This sub let you have empty fields

        UpdateFields()

        ClearFields()
        ' Deselecting raises ListBox1_SelectedIndexChanged; its UpdateFields call exits at once
        ' because txtDate is empty, and it moves ListBox1_1 to -1 as well.
        ListBox1.SelectedIndex = -1

        ' Set after the deselection, so the insert branches in dpDate_LostFocus and UpdateFields
        ' apply to the next save; UpdateFields also needs ListBox1_1 at -1, which the deselection
        ' left.
        m_NewRecord = True

        txtDate.Focus()

    End Sub

    Private Sub ClearFields()
        txtDate.Text = ""
        txtNote.Text = ""
    End Sub

    ''' <summary>
    ''' Reads row 0 because SelectThisNote has just narrowed dsPregnancyNotes to the selected note.
    ''' A NoteDate that is not a date leaves txtDate as cleared.
    ''' </summary>
    Private Sub ShowFields()
        Try
            With dsPregnancyNotes.Tables("PregnancyNotes").Rows(0)
                If IsDate(.Item("NoteDate")) Then
                    txtDate.Text = CDate(.Item("NoteDate")).ToShortDateString()
                End If
                txtNote.Text = .Item("PregnancyNote").ToString & ""

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the fields back to the note whose LineCounter is selected in ListBox1_1, or inserts
    ''' them as a new note after New. An empty
    ''' txtDate means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateFields()

        If Len(txtDate.Text) = 0 Then
            Exit Sub
        End If

        Try

            Dim MyCommand As New OleDbCommand("Select * " & "from PregnancyNotes")

            MyCommand.Connection = ConKids

            ' Inserts only for a new note that is not yet listed. After dpDate_LostFocus has
            ' inserted the row and reselected the list, ListBox1_1 has a selection and control
            ' falls through to the update.
            If m_NewRecord AndAlso ListBox1_1.SelectedIndex = -1 Then
                MyCommand.CommandText = "INSERT INTO PregnancyNotes ([ChildNo],[NoteDate],[PregnancyNote]) VALUES (?,?,?)"
                MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                MyCommand.Parameters.AddWithValue("@NoteDate", CDate(txtDate.Text).ToShortDateString)
                MyCommand.Parameters.AddWithValue("@PregnancyNote", Trim(txtNote.Text))
                MyCommand.ExecuteNonQuery()
                m_NewRecord = False
                Exit Sub
            End If

            ' OleDb binds parameters by position, so the AddWithValue calls must follow the order
            ' of the question marks: date, note, then key. The names are not used for matching.
            MyCommand.CommandText = "UPDATE PregnancyNotes SET [NoteDate] = ?,[PregnancyNote] = ? WHERE [LineCounter] = ?"
            MyCommand.Parameters.AddWithValue("@NoteDate", CDate(txtDate.Text).ToShortDateString)
            MyCommand.Parameters.AddWithValue("@PregnancyNote", Trim(txtNote.Text))
            MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))

            MyCommand.ExecuteNonQuery()


        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
            ' Unlike the other handlers, a failed save is also reported to the user.
            MsgBox("The note could not be saved." & ControlChars.NewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every selection change, including ones made in code. The previous note is saved
    ''' first while ListBox1_1 still points at it, and only then is ListBox1_1 moved to the new
    ''' index, so the update reaches the old row.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Try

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

    Private Sub cmdDeleteBaptism_Click(sender As Object, e As System.EventArgs) Handles cmdDeleteBaptism.Click
        'cmdDeleteBaptism is clicked
        Dim result As Integer = MessageBox.Show(("Do you really want to delete this Pregnancy Note ?"), Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Only Yes proceeds; No, Cancel or closing the box leaves the note untouched.
        If result <> DialogResult.Yes Then Exit Sub
        Try
            ' The key is the LineCounter selected in ListBox1_1, which the list handler keeps in
            ' step with ListBox1.
            strSql = "DELETE * from PregnancyNotes WHERE CLng(LineCounter) = '" & CLng(ListBox1_1.SelectedItem) & "'"

            Dim MyCommand As New OleDbCommand(strSql, ConKids)
            MyCommand.ExecuteNonQuery()

            ' Runs only after Yes. The list is reloaded and the first note is
            ' selected.
            ClearFields()
            ' Emptied here so that, when SelectNotes finds no remaining notes, both lists show
            ' nothing.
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

    ''' <summary>
    ''' Passes the form name to frmHelp through its Label1 before showing it.
    ''' </summary>
    Private Sub cmdHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdHelp.Click
        'Show the form with the instructions for this

        With frmHelp
            .Label1.Text = "frmPregnancyNotes"
            .Show()
        End With

    End Sub

    ''' <summary>
    ''' Swaps the text box for the date picker, starting it at the shown date when that parses;
    ''' otherwise the picker keeps its previous value. dpDate_LostFocus swaps them back.
    ''' </summary>
    Private Sub txtDate_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
        txtDate.Visible = False
        dpDate.Visible = True
        If IsDate(txtDate.Text) Then dpDate.Value = CDate(txtDate.Text)

    End Sub

    ''' <summary>
    ''' Saves the current note, then maps the chosen name to its ChildNo through the matching index
    ''' in lstChild and loads that child's notes. No note is selected afterwards, so the fields stay
    ''' empty until one is clicked.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Try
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
