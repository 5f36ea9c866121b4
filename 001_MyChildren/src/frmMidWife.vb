Imports System.Data.OleDb
Imports System.Media

''' <summary>
''' Midwives and doctors with their details (table Midwife), as frmCountry keeps its countries.
''' List1 shows the names and the hidden List1_1 holds each LineCounter at the same index.
''' frmHealth and frmPregnancyControl offer these names.
''' </summary>
Public Class frmMidWife
    ''' <summary>
    ''' Each method sets this shared query text before it uses it, so no method relies on a value
    ''' left by another.
    ''' </summary>
    Dim strSql As String

    Private Sub ShowText()
        Try
            ' The language table has one row per language, and each column is named after the
            ' control whose caption it holds.
            strSql = "SELECT * FROM frmMidWife WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the parameter always
            ' has a string value.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmMidWife WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' If neither the chosen language nor English has a row, Rows(0) throws, the Catch
            ' prints it, and the designer captions stay.
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                Label5.Text = .Item("Label5").ToString
                Label6.Text = .Item("Label6").ToString
                Label8.Text = .Item("Label8").ToString
                Label9.Text = .Item("Label9").ToString
                Label10.Text = .Item("Label10").ToString
                Label11.Text = .Item("Label11").ToString
                Label12.Text = .Item("Label12").ToString
                Label13.Text = .Item("Label13").ToString
                cmdNew.Text = .Item("cmdNew").ToString
                cmdDelete.Text = .Item("cmdDelete").ToString
                cmdHelp.Text = .Item("cmdHelp").ToString
            End With
        Catch ex As Exception
            ' Errors are only printed to the debug output, and the form carries on with whatever
            ' captions were already set.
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
                    ' The form text colour is read once, and only Label13 takes it.
                    Dim Form_ForeColor As Color = SelectColors(.Item("FormTextForeColor").ToString)
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label13.ForeColor = Form_ForeColor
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
    ''' Both lists come from one query in the order frmPrint lists the midwives, so index i in each
    ''' is the same person.
    ''' </summary>
    Private Sub LoadList1()
        Try
            List1.Items.Clear()
            List1_1.Items.Clear()
            strSql = "SELECT * FROM Midwife ORDER BY FirstName, LastName"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "Midwife")
            For i As Integer = 0 To ds.Tables("Midwife").Rows.Count - 1
                ' Trim removes the joining space when one part is missing, so an empty LastName
                ' shows just the first name with no trailing blank.
                List1.Items.Add(Trim(ds.Tables("Midwife").Rows(i).Item("FirstName").ToString & " " & ds.Tables("Midwife").Rows(i).Item("LastName").ToString))
                ' The key is stored as a Long, so later IndexOf and CLng calls compare values of
                ' the same type.
                List1_1.Items.Add(CLng(ds.Tables("Midwife").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmMidWife_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
        LoadList1()
        ' Setting the index raises List1_SelectedIndexChanged, which shows the first person; its
        ' UpdateMidwife writes nothing because List1_1 has no selection yet.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
    End Sub

    Private Sub frmMidWife_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shown person is written before the form goes, so edits made since the last selection
        ' change are kept.
        UpdateMidwife()
        UpdateMyRec("frmMidWife")
    End Sub

    ''' <summary>
    ''' Emptying txtFirstName here also makes any later UpdateMidwife skip its write until a person
    ''' is shown again.
    ''' </summary>
    Private Sub ClearFields()
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtProffesion.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtZipCode.Text = ""
        txtTown.Text = ""
        txtCountry.Text = ""
        txtTelephoneNo.Text = ""
        txtFaxNo.Text = ""
        txtMidwifeEmail.Text = ""
        txtMidwifeNote.Text = ""
    End Sub

    Private Sub ShowRecord()
        Try
            ' LineCounter is converted on the database side so that it compares with the Long
            ' parameter.
            strSql = "SELECT * FROM Midwife WHERE CLng(LineCounter) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            adp.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            Dim ds As New DataSet
            adp.Fill(ds, "Midwife")
            ' With no matching row, the fields stay as ClearFields left them.
            If ds.Tables("Midwife").Rows.Count > 0 Then
                With ds.Tables("Midwife").Rows(0)
                    txtFirstName.Text = .Item("FirstName").ToString
                    txtLastName.Text = .Item("LastName").ToString
                    txtProffesion.Text = .Item("Proffesion").ToString
                    txtAddress1.Text = .Item("Address1").ToString
                    txtAddress2.Text = .Item("Address2").ToString
                    txtZipCode.Text = .Item("ZipCode").ToString
                    txtTown.Text = .Item("Town").ToString
                    txtCountry.Text = .Item("Country").ToString
                    txtTelephoneNo.Text = .Item("TelephoneNo").ToString
                    txtFaxNo.Text = .Item("FaxNo").ToString
                    txtMidwifeEmail.Text = .Item("MidwifeEmail").ToString
                    txtMidwifeNote.Text = .Item("MidwifeNote").ToString
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields to the person whose LineCounter is selected in List1_1. An empty first
    ''' name or no selection means the fields were cleared, so nothing is written.
    ''' </summary>
    Private Sub UpdateMidwife()
        ' A name of only spaces counts as empty, because it is trimmed before its length is taken.
        If Len(Trim(txtFirstName.Text)) = 0 Or List1_1.SelectedIndex < 0 Then Exit Sub
        Try
            Dim command As New OleDbCommand("Select * from Midwife")
            command.Connection = ConKids
            ' The parameters bind by position, in the order of the ? marks.
            command.CommandText = "UPDATE Midwife SET [FirstName] = ?,[LastName] = ?,[Proffesion] = ?," &
                                  "[Address1] = ?,[Address2] = ?,[ZipCode] = ?,[Town] = ?,[Country] = ?," &
                                  "[TelephoneNo] = ?,[FaxNo] = ?,[MidwifeEmail] = ?,[MidwifeNote] = ?" &
                                  " WHERE [LineCounter] = ?"
            command.Parameters.AddWithValue("@FirstName", Trim(txtFirstName.Text))
            command.Parameters.AddWithValue("@LastName", Trim(txtLastName.Text))
            command.Parameters.AddWithValue("@Proffesion", Trim(txtProffesion.Text))
            command.Parameters.AddWithValue("@Address1", Trim(txtAddress1.Text))
            command.Parameters.AddWithValue("@Address2", Trim(txtAddress2.Text))
            command.Parameters.AddWithValue("@ZipCode", Trim(txtZipCode.Text))
            command.Parameters.AddWithValue("@Town", Trim(txtTown.Text))
            command.Parameters.AddWithValue("@Country", Trim(txtCountry.Text))
            command.Parameters.AddWithValue("@TelephoneNo", Trim(txtTelephoneNo.Text))
            command.Parameters.AddWithValue("@FaxNo", Trim(txtFaxNo.Text))
            command.Parameters.AddWithValue("@MidwifeEmail", Trim(txtMidwifeEmail.Text))
            command.Parameters.AddWithValue("@MidwifeNote", Trim(txtMidwifeNote.Text))
            ' The key still names the person shown until now, because List1_SelectedIndexChanged
            ' calls this before it moves List1_1.
            command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown person before List1_1 follows the new index.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Try
            UpdateMidwife()
            ClearFields()
            ' The two lists hold the same order, so copying the index picks the matching
            ' LineCounter; an index of -1 leaves List1_1 with no selection.
            List1_1.SelectedIndex = List1.SelectedIndex
            ShowRecord()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The shown person is saved and the selection dropped. Leaving the first name inserts the
    ''' new person.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateMidwife()
        ClearFields()
        ' This raises List1_SelectedIndexChanged; its UpdateMidwife finds the fields empty and
        ' writes nothing, and List1_1 loses its selection.
        List1.SelectedIndex = -1
        ' The flag makes txtFirstName_LostFocus insert a row instead of leaving the save to
        ' UpdateMidwife.
        m_NewRecord = True
        txtFirstName.Focus()
    End Sub

    ''' <summary>
    ''' Each time the first-name box loses focus during a new entry, a row is inserted once a name
    ''' is present.
    ''' </summary>
    Private Sub txtFirstName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstName.LostFocus
        If m_NewRecord Then
            Try
                ' An empty name beeps and leaves m_NewRecord set, so the next time the box loses
                ' focus the insert is tried again.
                If Len(Trim(txtFirstName.Text)) = 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                ' Only the first name is inserted; the other fields reach the row through
                ' UpdateMidwife once the new person is selected.
                Dim command As New OleDbCommand("INSERT INTO Midwife ([FirstName]) VALUES (?)", ConKids)
                command.Parameters.AddWithValue("@FirstName", Trim(txtFirstName.Text))
                command.ExecuteNonQuery()
                ' The flag is cleared straight after the insert, so a later loss of focus does not
                ' add the same person twice.
                m_NewRecord = False

                ' The new person has the highest LineCounter and is found by it in the sorted list.
                strSql = "SELECT * FROM Midwife ORDER BY LineCounter"
                Dim adp As New OleDbDataAdapter(strSql, ConKids)
                Dim ds As New DataSet
                adp.Fill(ds, "Midwife")
                ' The last row of a list sorted by LineCounter has the highest key, which is taken
                ' as the row just inserted.
                Dim lngLineCounter As Long = CLng(ds.Tables("Midwife").Rows(ds.Tables("Midwife").Rows.Count - 1).Item("LineCounter"))

                LoadList1()
                ' List1 is sorted by name, so the key is looked up in List1_1 to find the index.
                ' Setting it runs the change handler: the reloaded List1_1 has no selection, so
                ' nothing is written, and the new row is shown holding only its first name.
                List1.SelectedIndex = List1_1.Items.IndexOf(lngLineCounter)

            Catch ex As Exception
                Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' With no person selected there is no key to delete, so the button does nothing.
            If List1_1.SelectedIndex < 0 Then Exit Sub
            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this midwife ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' The dialog offers Yes, No and Cancel; only Yes deletes, and DialogResult.Yes has the
            ' same value as vbYes.
            If Answerd = vbYes Then
                Dim command As New OleDbCommand("DELETE * from Midwife WHERE CLng(LineCounter) = ?", ConKids)
                command.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                command.ExecuteNonQuery()

                ' The fields are emptied before the reload, so an UpdateMidwife run by a selection
                ' change finds no first name and does not write the deleted person back.
                ClearFields()
                LoadList1()
                ' After the reload, the first person, if any, is shown through the change handler.
                If List1.Items.Count > 0 Then List1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ' The default instance of frmHelp is used, so an open help window is reused and takes this
        ' form's name.
        With frmHelp
            .Label1.Text = "frmMidWife"
            .Show()
        End With
    End Sub
End Class
