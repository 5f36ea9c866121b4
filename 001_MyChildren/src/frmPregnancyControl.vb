Option Strict Off
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Dated pregnancy check-ups, per child. ListBox1 shows the control dates and the hidden
''' ListBox1_1 holds each control's LineCounter at the same index. cboChild and the hidden lstChild
''' pair child names with ChildNo the same way. Neither pair may be sorted.
''' </summary>
Friend Class frmPregnancyControl
    Inherits System.Windows.Forms.Form
    Dim strSql As String
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the loading to the
    ''' first time.
    ''' </summary>
    Dim boolFirst As Boolean = True

    Private dsLanguage As DataSet
    Private dsPregnancyControl As DataSet
    Private dsMyRec As DataSet

    ''' <summary>
    ''' Replaces dsPregnancyControl with only the selected control, so ShowFields reads it as Rows(0).
    ''' </summary>
    Private Function SelectThisNote() As Boolean

        Try
            strSql = "SELECT * FROM PregnancyControl WHERE CLng(LineCounter) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))

            dsPregnancyControl = New DataSet
            adapter.Fill(dsPregnancyControl, "PregnancyControl")

            If dsPregnancyControl.Tables("PregnancyControl").Rows.Count > 0 Then
                SelectThisNote = True
            Else
                SelectThisNote = False
            End If

        Catch
            SelectThisNote = False
        End Try

    End Function

    ''' <summary>
    ''' Loads every control of the child in txtChild into dsPregnancyControl, oldest first.
    ''' </summary>
    Private Function SelectNotes() As Boolean
        Try
            strSql = "SELECT * FROM PregnancyControl WHERE CLng(ChildNo) = ? ORDER BY LineCounter"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

            dsPregnancyControl = New DataSet
            adapter.Fill(dsPregnancyControl, "PregnancyControl")

            If dsPregnancyControl.Tables("PregnancyControl").Rows.Count > 0 Then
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
                    Label5.ForeColor = SelectColors(FTxColor)
                    Label6.ForeColor = SelectColors(FTxColor)
                    Label7.ForeColor = SelectColors(FTxColor)
                    Label8.ForeColor = SelectColors(FTxColor)
                    Label9.ForeColor = SelectColors(FTxColor)
                    Label10.ForeColor = SelectColors(FTxColor)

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
            strSql = "SELECT * FROM frmPregnancyControl WHERE CStr(MyLanguage) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKidLang)
            adapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", CStr(m_FileExt))

            dsLanguage = New DataSet
            adapter.Fill(dsLanguage, "Language")
            ' When there is no text for the chosen language, the English row is used.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then

                strSql = "SELECT * FROM frmPregnancyControl WHERE CStr(MyLanguage) ="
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
                Label5.Text = .Item("Label5").ToString
                Label6.Text = .Item("Label6").ToString
                Label7.Text = .Item("Label7").ToString
                Label8.Text = .Item("Label8").ToString
                Label9.Text = .Item("Label9").ToString
                Label10.Text = .Item("Label10").ToString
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

            For i As Integer = 0 To dsPregnancyControl.Tables("PregnancyControl").Rows.Count - 1

                ListBox1.Items.Add(CDate(dsPregnancyControl.Tables("PregnancyControl").Rows(i).Item("ControlDate")).ToShortDateString)
                ListBox1_1.Items.Add(CLng(dsPregnancyControl.Tables("PregnancyControl").Rows(i).Item("LineCounter")))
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
    ''' The unit lists keep only the rows whose language column equals m_FileExt, as in frmBirth.
    ''' </summary>
    Private Sub LoadDimensions()
        Try
            cboWeightDim.Items.Clear()
            strSql = "SELECT * FROM DimWeight ORDER BY WeightDim"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dsDim As New DataSet
            adapter.Fill(dsDim, "DimWeight")
            For i As Integer = 0 To dsDim.Tables("DimWeight").Rows.Count - 1
                If dsDim.Tables("DimWeight").Rows(i).Item("WeightLanguage").ToString = m_FileExt Then
                    cboWeightDim.Items.Add(dsDim.Tables("DimWeight").Rows(i).Item("WeightDim").ToString)
                End If
            Next i
            cboTommyDim.Items.Clear()
            strSql = "SELECT * FROM DimLength ORDER BY LengthDim"
            adapter = New OleDbDataAdapter(strSql, ConKids)
            dsDim = New DataSet
            adapter.Fill(dsDim, "DimLength")
            For i As Integer = 0 To dsDim.Tables("DimLength").Rows.Count - 1
                If dsDim.Tables("DimLength").Rows(i).Item("LengthLanguage").ToString = m_FileExt Then
                    cboTommyDim.Items.Add(dsDim.Tables("DimLength").Rows(i).Item("LengthDim").ToString)
                End If
            Next i
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadMidwives()
        Try
            cboMidwife.Items.Clear()
            strSql = "SELECT * FROM Midwife ORDER BY FirstName, LastName"
            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dsMidwife As New DataSet
            adapter.Fill(dsMidwife, "Midwife")
            For i As Integer = 0 To dsMidwife.Tables("Midwife").Rows.Count - 1
                With dsMidwife.Tables("Midwife").Rows(i)
                    cboMidwife.Items.Add(Trim(.Item("FirstName").ToString & " " & .Item("LastName").ToString))
                End With
            Next i
        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmPregnancyControl_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        Try
            If Not boolFirst Then Exit Sub

            ' LoadMyRec must run before LoadKids, which reads the remembered child from dsMyRec.
            LoadMyRec()
            LoadDimensions()
            LoadMidwives()

            ShowText()
            ShowColors()

            LoadKids()

            ' LoadKids has set txtChild, so the remembered child's controls are listed. With no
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

    Private Sub frmPregnancyControl_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Memorize the controls in the database
        UpdateFields()

        UpdateMyRec("frmPregnancyControl")

    End Sub

    ''' <summary>
    ''' txtDate_MouseDown shows the picker over txtDate, and leaving the picker copies the date
    ''' back. For a new control this is where the row is inserted, with the date and no text.
    ''' </summary>
    Private Sub dpDate_LostFocus(sender As Object, e As System.EventArgs) Handles dpDate.LostFocus
        txtDate.Text = dpDate.Value.ToShortDateString
        txtDate.Visible = True
        dpDate.Visible = False

        Try
            If m_NewRecord Then
                Dim MyCommand As New OleDbCommand("Select * " & "from PregnancyControl")

                MyCommand.Connection = ConKids

                MyCommand.CommandText = "INSERT INTO PregnancyControl ([ChildNo],[ControlDate]) VALUES (?,?)"

                MyCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))

                MyCommand.Parameters.AddWithValue("@ControlDate", CDate(txtDate.Text).ToShortDateString)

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
    ''' Saves the shown control first. The new row is only inserted once a date is picked in dpDate.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As System.EventArgs) Handles cmdNew.Click

        UpdateFields()

        ClearFields()

        m_NewRecord = True

        txtDate.Focus()

    End Sub

    Private Sub ClearFields()
        txtDate.Text = ""
        cboMidwife.Text = ""
        txtResults.Text = ""
        txtComments.Text = ""
        txtWeight.Text = ""
        cboWeightDim.Text = ""
        txtTommy.Text = ""
        cboTommyDim.Text = ""
        txtQuestions.Text = ""
        txtOwnNotes.Text = ""
    End Sub

    Private Sub ShowFields()
        Try
            With dsPregnancyControl.Tables("PregnancyControl").Rows(0)
                If IsDate(.Item("ControlDate")) Then
                    txtDate.Text = CDate(.Item("ControlDate")).ToShortDateString()
                End If
                cboMidwife.Text = .Item("MidwifeName").ToString & ""
                txtResults.Text = .Item("Results").ToString & ""
                txtComments.Text = .Item("MidwifeComments").ToString & ""
                txtWeight.Text = .Item("MyWeight").ToString & ""
                cboWeightDim.Text = .Item("MyWeightDim").ToString & ""
                txtTommy.Text = .Item("MyTommy").ToString & ""
                cboTommyDim.Text = .Item("MyTommyDim").ToString & ""
                txtQuestions.Text = .Item("Questions").ToString & ""
                txtOwnNotes.Text = .Item("OwnNotes").ToString & ""

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the fields back to the control whose LineCounter is selected in ListBox1_1. An empty
    ''' txtDate means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateFields()

        If Len(txtDate.Text) = 0 Then
            Exit Sub
        End If

        Try

            Dim MyCommand As New OleDbCommand("Select * " & "from PregnancyControl")

            MyCommand.Connection = ConKids

            MyCommand.CommandText = "UPDATE PregnancyControl SET [ControlDate] = ?,[MidwifeName] = ?,[Results] = ?,[MidwifeComments] = ?" & _
                                    ",[MyWeight] = ?,[MyWeightDim] = ?,[MyTommy] = ?,[MyTommyDim] = ?,[Questions] = ?,[OwnNotes] = ?" & _
                                    " WHERE [LineCounter] = ?"
            MyCommand.Parameters.AddWithValue("@ControlDate", CDate(txtDate.Text).ToShortDateString)
            MyCommand.Parameters.AddWithValue("@MidwifeName", Trim(cboMidwife.Text))
            MyCommand.Parameters.AddWithValue("@Results", Trim(txtResults.Text))
            MyCommand.Parameters.AddWithValue("@MidwifeComments", Trim(txtComments.Text))
            ' An empty or unreadable measure is stored as Null instead of stopping the whole save.
            If IsNumeric(txtWeight.Text) Then
                MyCommand.Parameters.AddWithValue("@MyWeight", CDbl(txtWeight.Text))
            Else
                MyCommand.Parameters.AddWithValue("@MyWeight", DBNull.Value)
            End If
            MyCommand.Parameters.AddWithValue("@MyWeightDim", cboWeightDim.Text)
            If IsNumeric(txtTommy.Text) Then
                MyCommand.Parameters.AddWithValue("@MyTommy", CDbl(txtTommy.Text))
            Else
                MyCommand.Parameters.AddWithValue("@MyTommy", DBNull.Value)
            End If
            MyCommand.Parameters.AddWithValue("@MyTommyDim", cboTommyDim.Text)
            MyCommand.Parameters.AddWithValue("@Questions", Trim(txtQuestions.Text))
            MyCommand.Parameters.AddWithValue("@OwnNotes", Trim(txtOwnNotes.Text))
            MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))

            MyCommand.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Try

            ' Runs before ListBox1_1 follows the new index, so the edits go to the control that was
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
        Dim result As Integer = MessageBox.Show(("Do you really want to delete this Pregnancy Control ?"), Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If result = DialogResult.Yes Then
                strSql = "DELETE * from PregnancyControl WHERE CLng(LineCounter) = ?"

                Dim MyCommand As New OleDbCommand(strSql, ConKids)
                MyCommand.Parameters.AddWithValue("@LineCounter", CLng(ListBox1_1.SelectedItem))
                MyCommand.ExecuteNonQuery()
            End If

            ' Runs on Yes, No and Cancel alike. The list is reloaded and the first control is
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
            .Label1.Text = "frmPregnancyControl"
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
            ' Saves the previous child's shown control before the lists are cleared and txtChild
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
