Imports System.Data.OleDb
Imports System.Media

''' <summary>
''' The unit lists that frmBirth, frmWeightLength and frmWhenIWasBorn offer, per language: tables
''' DimTime, DimLength, DimWeight and DimVolume, each with a unit column (TimeDim, ...) and a
''' language column (TimeLanguage, ...). The option buttons choose the table, cboLanguage the
''' language. List1 shows the units and the hidden List1_1 holds each LineCounter.
''' </summary>
Public Class frmDimensions
    Dim strSql As String
    ''' <summary>
    ''' The kind whose units List1 shows ("Time", "Length", "Weight" or "Volume"), so a save after
    ''' the option has changed still goes to the table the unit came from.
    ''' </summary>
    Dim strDim As String = ""

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmDimensions WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmDimensions WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                GroupBox1.Text = .Item("GroupBox1").ToString
                optTime.Text = .Item("optTime").ToString
                optLength.Text = .Item("optLength").ToString
                optWeight.Text = .Item("optWeight").ToString
                optVolume.Text = .Item("optVolume").ToString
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
    ''' The languages are those with screen texts for this form; frmCountry adds a row here for
    ''' every language it creates.
    ''' </summary>
    Private Sub LoadLanguages()
        Try
            strSql = "SELECT * FROM frmDimensions ORDER BY MyLanguage"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            For i As Integer = 0 To ds.Tables("Language").Rows.Count - 1
                cboLanguage.Items.Add(ds.Tables("Language").Rows(i).Item("MyLanguage").ToString)
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills List1 and List1_1 with the chosen kind's units in the chosen language.
    ''' </summary>
    Private Sub LoadList1()
        Try
            List1.Items.Clear()
            List1_1.Items.Clear()
            If optLength.Checked Then
                strDim = "Length"
            ElseIf optWeight.Checked Then
                strDim = "Weight"
            ElseIf optVolume.Checked Then
                strDim = "Volume"
            Else
                strDim = "Time"
            End If
            strSql = "SELECT * FROM Dim" & strDim & " WHERE CStr(" & strDim & "Language) = ? ORDER BY " & strDim & "Dim"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            adp.SelectCommand.Parameters.AddWithValue("@Language", cboLanguage.Text)
            Dim ds As New DataSet
            adp.Fill(ds, "Dim")
            For i As Integer = 0 To ds.Tables("Dim").Rows.Count - 1
                List1.Items.Add(ds.Tables("Dim").Rows(i).Item(strDim & "Dim").ToString)
                List1_1.Items.Add(CLng(ds.Tables("Dim").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmDimensions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
        LoadLanguages()
        cboLanguage.Text = m_FileExt
        ' Checking the first kind loads its list through optDim_CheckedChanged.
        optTime.Checked = True
    End Sub

    Private Sub frmDimensions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateDim()
        UpdateMyRec("frmDimensions")
    End Sub

    ''' <summary>
    ''' Writes Text1 to the unit whose LineCounter is selected in List1_1. An empty unit or no
    ''' selection means the field was cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateDim()
        If Len(Trim(Text1.Text)) = 0 Or List1_1.SelectedIndex < 0 Then Exit Sub
        Try
            Dim command As New OleDbCommand("UPDATE Dim" & strDim & " SET [" & strDim & "Dim] = ? WHERE [LineCounter] = ?", ConKids)
            command.Parameters.AddWithValue("@Dim", Trim(Text1.Text))
            command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown unit before List1_1 follows the new index.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Try
            UpdateDim()
            Text1.Text = ""
            List1_1.SelectedIndex = List1.SelectedIndex
            If List1.SelectedIndex >= 0 Then Text1.Text = List1.SelectedItem.ToString
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Another kind or language: the shown unit is saved to its own table and the list reloaded.
    ''' Of a pair of option buttons only the one being checked reloads.
    ''' </summary>
    Private Sub optDim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTime.CheckedChanged, optLength.CheckedChanged, optWeight.CheckedChanged, optVolume.CheckedChanged, cboLanguage.SelectedIndexChanged
        If TypeOf sender Is RadioButton Then
            If Not CType(sender, RadioButton).Checked Then Exit Sub
        End If
        UpdateDim()
        Text1.Text = ""
        LoadList1()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateDim()
        Text1.Text = ""
        List1.SelectedIndex = -1
        m_NewRecord = True
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' For a new unit, leaving Text1 inserts it for the chosen kind and language.
    ''' </summary>
    Private Sub Text1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.LostFocus
        If m_NewRecord Then
            Try
                If Len(Trim(Text1.Text)) = 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                Dim command As New OleDbCommand("INSERT INTO Dim" & strDim & " ([" & strDim & "Dim],[" & strDim & "Language]) VALUES (?,?)", ConKids)
                command.Parameters.AddWithValue("@Dim", Trim(Text1.Text))
                command.Parameters.AddWithValue("@Language", cboLanguage.Text)
                command.ExecuteNonQuery()
                m_NewRecord = False

                LoadList1()
                List1.SelectedIndex = List1.Items.IndexOf(Trim(Text1.Text))

            Catch ex As Exception
                Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this unit ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Answerd = vbYes Then
                Dim command As New OleDbCommand("DELETE * from Dim" & strDim & " WHERE CLng(LineCounter) = ?", ConKids)
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()

                Text1.Text = ""
                LoadList1()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmDimensions"
            .Show()
        End With
    End Sub
End Class
