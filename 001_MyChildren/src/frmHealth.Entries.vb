' Handles the entry panels of the health form for check-ups, vaccinations and illnesses, for both
' infants and children, each kept in its own table on the shared connection ConKids. Each date
' text box opens a DateTimePicker: a mouse click swaps in the picker, and when the picker loses
' focus its date is written back. While m_NewRecord is set, that moment also inserts a new row
' holding only ChildNo, ChildName and the date, reloads the table and selects the last list entry.
' For the child lists, a selection change first saves the shown fields to the row keyed by the
' hidden companion list (List4_1, List5_1, List6_1), then clears them, moves the companion list
' and shows the chosen record.
Imports System.Data.OleDb

Partial Friend Class frmHealth
    Inherits System.Windows.Forms.Form

    '=========================Child
    Private Sub List4ChildCont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List4ChildCont.SelectedIndexChanged
        Try
            ' The save runs before List4_1 moves, so UpdateHealthChild reads the LineCounter of
            ' the entry being left and writes the still-shown fields to it. If that save fails,
            ' the handler stops here, and the fields and List4_1 stay on the previous entry.
            If Not UpdateHealthChild() Then Exit Sub
            ClearHealthChild()
            ' List4_1 is kept in step with the visible list by index; UpdateHealthChild converts
            ' its selected item to the LineCounter key.
            List4_1.SelectedIndex = List4ChildCont.SelectedIndex
            ' ShowHealthChild reads only row 0 of dsHealthControlChild, so it runs only when
            ' SelectThisHealthChild reports success; otherwise the fields stay cleared.
            If SelectThisHealthChild() Then
                ShowHealthChild()
            End If
        Catch excep As Exception
            ' Debug.Print only runs in builds with DEBUG defined. In a release build any failure
            ' here passes silently; a failed save is reported by UpdateHealthChild.
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub List5ChildVac_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List5ChildVac.SelectedIndexChanged
        Try
            ' UpdateVacChild returns nothing and swallows its own errors, so the selection moves
            ' on whether or not the save worked. It still runs before List5_1 moves, so the key is
            ' that of the entry being left.
            UpdateVacChild()
            ClearVacChild()
            List5_1.SelectedIndex = List5ChildVac.SelectedIndex
            If SelectThisVaccinationChild() Then
                ShowVacChild()
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub List6InfantIll_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List6ChildIll.SelectedIndexChanged
        Try
            ' Same order as the other lists: save against List6_1's old item, clear, move List6_1,
            ' then show only if the record was selected.
            UpdateIllChild()
            ClearIllChild()
            List6_1.SelectedIndex = List6ChildIll.SelectedIndex
            If SelectThisIllnessChild() Then
                ShowIllChild()
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub txtInfantControlDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInfantControlDate.MouseDown
        ' The text box and its picker are toggled in opposite directions, so only one is visible
        ' at a time. When the text is blank or not a date, the picker keeps whatever value it had.
        txtInfantControlDate.Visible = False
        dpInfantControlDate.Visible = True
        If IsDate(txtInfantControlDate.Text) Then dpInfantControlDate.Value = CDate(txtInfantControlDate.Text)
    End Sub

    Private Sub txtInfantVacDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInfantVacDate.MouseDown
        txtInfantVacDate.Visible = False
        dpInfantVacDate.Visible = True
        If IsDate(txtInfantVacDate.Text) Then dpInfantVacDate.Value = CDate(txtInfantVacDate.Text)
    End Sub

    Private Sub dpInfantVacDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpInfantVacDate.LostFocus
        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        ' Written before the Try, so the text and visibility swap back even if the insert below
        ' fails. ToShortDateString uses the current culture's short date pattern, which CDate
        ' later parses with the same culture.
        txtInfantVacDate.Text = dpInfantVacDate.Value.ToShortDateString
        dpInfantVacDate.Visible = False
        txtInfantVacDate.Visible = True
        Try
            ' Only a record started as new is inserted here; for an existing row the changed date
            ' is written when UpdateVacInfant runs.
            If m_NewRecord Then
                'start to add record, create save 
                If Not IsDate(txtInfantVacDate.Text) Then
                    Beep()
                    txtInfantVacDate.Focus()
                Else
                    cmd = New OleDbCommand("Select * from VaccinationInfant")
                    cmd.Connection = ConKids
                    ' OleDb binds parameters by position and ignores their names, so the
                    ' AddWithValue calls must follow the order of the ? marks: ChildNo, ChildName,
                    ' VaccinationDate.
                    cmd.CommandText = "INSERT INTO VaccinationInfant ([ChildNo],[ChildName],[VaccinationDate]) VALUES (?,?,?)"
                    ' CLng throws on a non-numeric child number; the Catch then drops the insert,
                    ' and m_NewRecord stays True.
                    cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                    cmd.Parameters.AddWithValue("@ChildName", cboChild.Text)
                    cmd.Parameters.AddWithValue("@VaccinationDate", CDate(txtInfantVacDate.Text).ToShortDateString)
                    cmd.ExecuteNonQuery()

                    ' The whole table is reloaded into a fresh DataSet, sorted by LineCounter,
                    ' replacing the one the form held before.
                    strSql = "SELECT * FROM VaccinationInfant ORDER BY LineCounter"
                    adp = New OleDbDataAdapter(strSql, ConKids)
                    dsVaccinationInfant = New DataSet
                    adp.Fill(dsVaccinationInfant, "VaccinationInfant")
                    If SelectVaccinationInfant() Then
                        LoadList2()
                    End If
                    ' Selects the last list entry; for an empty list Count - 1 is -1, which clears
                    ' the selection. m_NewRecord is cleared only after this point, so any failure
                    ' above leaves the form in new-record mode.
                    List2InfantVac.SelectedIndex = List2InfantVac.Items.Count - 1
                    m_NewRecord = False
                End If
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    '=========================Infant -> Health
    Private Sub ClearHealthInfant()
        txtInfantControlDate.Text = ""
        txtInfantControlNote.Text = ""
    End Sub

    Private Sub ShowHealthInfant()
        Try
            ' Only row 0 is shown, so the table must already hold the chosen check-up. The value
            ' goes through ToString before CDate; a null or unparseable ControlDate throws, and
            ' the Catch leaves both boxes as they were.
            With dsHealthControlInfant.Tables("HealthControlInfant").Rows(0)
                txtInfantControlDate.Text = CDate(.Item("ControlDate").ToString).ToShortDateString
                txtInfantControlNote.Text = .Item("ControlNote").ToString & ""
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    ''' <summary>Saves the shown infant check-up; False when the save failed.</summary>
    Private Function UpdateHealthInfant() As Boolean
        Dim cmd As OleDbCommand
        Try
            ' A blank date means there is nothing to save, and this counts as success so callers
            ' carry on. For example, right after ClearHealthInfant the function returns True
            ' without touching the table.
            If Len(txtInfantControlDate.Text) = 0 Then Return True

            cmd = New OleDbCommand("Select * from HealthControlInfant")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE HealthControlInfant SET [ControlDate] = ?,[ControlNote] = ?" & " WHERE LineCounter = ?"

            ' The date is sent as a short-date string in the current culture, the same form CDate
            ' read it from in the box.
            cmd.Parameters.AddWithValue("@ControlDate", CDate(txtInfantControlDate.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@ControlNote", txtInfantControlNote.Text)
            ' The key is the selected item of List1_1, so this must run while List1_1 still points
            ' at the row whose fields are on screen.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            ' Unlike the vaccination and illness updates, a failed check-up save is shown to the
            ' user and returns False, so the caller can stay on the entry.
            MsgBox(excep.Message, MsgBoxStyle.Exclamation)
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
            Return False
        End Try
        Return True
    End Function

    Private Sub ClearVacInfant()
        txtInfantVacDate.Text = ""
        cboDoctorInfantVac.Text = ""
        txtInfantVacWhere.Text = ""
        txtInfantVacNote.Text = ""
    End Sub

    Private Sub ShowVacInfant()
        Try
            ' Only row 0 is read; a null VaccinationDate makes CDate throw on the first
            ' assignment, and the Catch leaves all four boxes as they were.
            With dsVaccinationInfant.Tables("VaccinationInfant").Rows(0)
                txtInfantVacDate.Text = CDate(.Item("VaccinationDate")).ToShortDateString
                cboDoctorInfantVac.Text = .Item("VaccinationByDoctor").ToString & ""
                txtInfantVacWhere.Text = .Item("VaccinationWhere").ToString & ""
                txtInfantVacNote.Text = .Item("VaccinationNote").ToString & ""
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub UpdateVacInfant()
        Dim cmd As OleDbCommand
        Try
            ' Returns silently when the date box is blank, and any error in the write is only
            ' printed, so the caller cannot tell whether the row was saved.
            If Len(txtInfantVacDate.Text) = 0 Then Exit Sub
            cmd = New OleDbCommand("Select * from VaccinationInfant")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE VaccinationInfant SET [VaccinationDate] = ?,[VaccinationByDoctor] = ?," & "[VaccinationWhere] = ?,[VaccinationNote] = ? WHERE LineCounter = ?"
            cmd.Parameters.AddWithValue("@VaccinationDate", CDate(txtInfantVacDate.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@VaccinationByDoctor", cboDoctorInfantVac.Text)
            cmd.Parameters.AddWithValue("@VaccinationWhere", txtInfantVacWhere.Text)
            ' Only the note is trimmed; the doctor and place are stored as typed.
            cmd.Parameters.AddWithValue("@VaccinationNote", Trim(txtInfantVacNote.Text))
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub ClearIllInfant()
        txtInfantIllDate.Text = ""
        txtInfantSympton.Text = ""
        txtInfantIlNote.Text = ""
        cboDoctorInfantIll.Text = ""
        ' Resetting the check box matters because ShowIllInfant can stop before reaching it when
        ' IllnessDoctor is null.
        chkInfantCalledIll.Checked = False
    End Sub

    Private Sub ShowIllInfant()
        Try
            With dsIllnessInfant.Tables("IllnessInfant").Rows(0)
                txtInfantIllDate.Text = CDate(.Item("IllnessDate")).ToShortDateString
                txtInfantSympton.Text = .Item("IllnessSymptom").ToString & ""
                txtInfantIlNote.Text = .Item("IllnessNote").ToString & ""
                cboDoctorInfantIll.Text = .Item("IllnessDoctorName").ToString & ""
                ' The field is converted to Boolean implicitly. A null IllnessDoctor throws after
                ' the four text fields are filled, leaving the check box as it was before.
                If .Item("IllnessDoctor") Then
                    chkInfantCalledIll.Checked = True
                Else
                    chkInfantCalledIll.Checked = False
                End If
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub UpdateIllInfant()
        Dim cmd As OleDbCommand
        Try
            If Len(txtInfantIllDate.Text) = 0 Then
                Exit Sub
            End If
            cmd = New OleDbCommand("Select * from IllnessInfantt")
            cmd.Connection = ConKids
            ' Six ? marks, bound in order: date, symptom, note, doctor name, called flag, then the
            ' LineCounter key taken from List3_1.
            cmd.CommandText = "UPDATE IllnessInfant SET [IllnessDate] = ?,[IllnessSymptom] = ?,[IllnessNote] = ?," & "[IllnessDoctorName] = ?,[IllnessDoctor] = ? WHERE [LineCounter] = ?"
            cmd.Parameters.AddWithValue("@IllnessDate", CDate(txtInfantIllDate.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@IllnessSymptom", Trim(txtInfantSympton.Text))
            cmd.Parameters.AddWithValue("@IllnessNote", txtInfantIlNote.Text)
            cmd.Parameters.AddWithValue("@IllnessDoctorName", cboDoctorInfantIll.Text)
            ' The check state is sent as a Boolean True or False to the IllnessDoctor field.
            If chkInfantCalledIll.Checked Then
                cmd.Parameters.AddWithValue("@IllnessDoctor", True)
            Else
                cmd.Parameters.AddWithValue("@IllnessDoctor", False)
            End If
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List3_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    '*********************************** Health control Child *********************************************
    Private Sub ClearHealthChild()
        ' Blanking the date is what makes UpdateHealthChild skip the next save, since it treats an
        ' empty date box as nothing to write.
        txtChildControlDate.Text = ""
        txtChildContNote.Text = ""
    End Sub

    Private Sub ShowHealthChild()
        Try
            ' Reads only row 0; the list handler calls this only after SelectThisHealthChild
            ' returns True.
            With dsHealthControlChild.Tables("HealthControlChild").Rows(0)
                txtChildControlDate.Text = CDate(.Item("ControlDate")).ToShortDateString
                txtChildContNote.Text = .Item("ControlNote").ToString & ""
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    ''' <summary>Saves the shown child check-up; False when the save failed.</summary>
    Private Function UpdateHealthChild() As Boolean
        Dim cmd As OleDbCommand
        Try
            ' Returning True on a blank date lets List4ChildCont_SelectedIndexChanged go on to the
            ' next entry without writing anything.
            If Len(txtChildControlDate.Text) = 0 Then Return True

            cmd = New OleDbCommand("Select * from HealthControlChild")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE HealthControlChild SET [ControlDate] = ?,[ControlNote] = ? WHERE LineCounter = ?"

            cmd.Parameters.AddWithValue("@ControlDate", CDate(txtChildControlDate.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@ControlNote", txtChildContNote.Text)
            ' List4_1 still holds the old index when the list handler calls this, so the row
            ' written is the one whose fields are shown.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List4_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            ' The message box plus False is what stops List4ChildCont_SelectedIndexChanged from
            ' clearing the unsaved fields.
            MsgBox(excep.Message, MsgBoxStyle.Exclamation)
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' An empty txtChildVacDate makes the next UpdateVacChild exit without writing, so cleared
    ''' fields are never saved over a row.
    ''' </summary>
    Private Sub ClearVacChild()
        txtChildVacDate.Text = ""
        cboDoctorChildVac.Text = ""
        txtWhereChildVac.Text = ""
        txtChildVacNote.Text = ""
    End Sub

    Private Sub ShowVacChild()
        Try
            ' Row 0 must be the selected vaccination; a null VaccinationDate throws at once and
            ' the four boxes stay cleared.
            With dsVaccinationChild.Tables("VaccinationChild").Rows(0)
                txtChildVacDate.Text = CDate(.Item("VaccinationDate")).ToShortDateString
                cboDoctorChildVac.Text = .Item("VaccinationByDoctor").ToString & ""
                txtWhereChildVac.Text = .Item("VaccinationWhere").ToString & ""
                txtChildVacNote.Text = .Item("VaccinationNote").ToString & ""
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub UpdateVacChild()
        Dim cmd As OleDbCommand
        Try
            ' Blank date: nothing is written and no error is raised; write errors are only
            ' printed.
            If Len(txtChildVacDate.Text) = 0 Then Exit Sub
            cmd = New OleDbCommand("Select * from VaccinationChild")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE VaccinationChild SET [VaccinationDate] = ?,[VaccinationByDoctor] = ?," & "[VaccinationWhere] = ?,[VaccinationNote] = ? WHERE LineCounter = ?"
            cmd.Parameters.AddWithValue("@VaccinationDate", CDate(txtChildVacDate.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@VaccinationByDoctor", cboDoctorChildVac.Text)
            cmd.Parameters.AddWithValue("@VaccinationWhere", txtWhereChildVac.Text)
            cmd.Parameters.AddWithValue("@VaccinationNote", Trim(txtChildVacNote.Text))
            ' The key comes from List5_1, which List5ChildVac_SelectedIndexChanged moves only
            ' after this call.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List5_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the date here is what makes UpdateIllChild skip its write until a record is shown
    ''' again.
    ''' </summary>
    Private Sub ClearIllChild()
        txtDateChildIll.Text = ""
        txtChildSymton.Text = ""
        txtChildIlNote.Text = ""
        cboDoctorChildIll.Text = ""
        chkChildCalledIll.Checked = False
    End Sub

    Private Sub ShowIllChild()
        Try
            With dsIllnessChild.Tables("IllnessChild").Rows(0)
                txtDateChildIll.Text = CDate(.Item("IllnessDate")).ToShortDateString
                txtChildSymton.Text = .Item("IllnessSymptom").ToString & ""
                txtChildIlNote.Text = .Item("IllnessNote").ToString & ""
                cboDoctorChildIll.Text = .Item("IllnessDoctorName").ToString & ""
                ' Implicit Boolean conversion; if IllnessDoctor is null it throws, and since
                ' ClearIllChild ran first the box stays unchecked.
                If .Item("IllnessDoctor") Then
                    chkChildCalledIll.Checked = True
                Else
                    chkChildCalledIll.Checked = False
                End If
            End With
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub UpdateIllChild()
        Dim cmd As OleDbCommand
        Try
            If Len(txtDateChildIll.Text) = 0 Then
                Exit Sub
            End If
            cmd = New OleDbCommand("Select * from IllnessChild")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE IllnessChild SET [IllnessDate] = ?,[IllnessSymptom] = ?,[IllnessNote] = ?," & "[IllnessDoctorName] = ?,[IllnessDoctor] = ? WHERE [LineCounter] = ?"
            cmd.Parameters.AddWithValue("@IllnessDate", CDate(txtDateChildIll.Text).ToShortDateString)
            cmd.Parameters.AddWithValue("@IllnessSymptom", Trim(txtChildSymton.Text))
            ' Both symptom and note are trimmed here, whereas the infant version trims only the
            ' symptom.
            cmd.Parameters.AddWithValue("@IllnessNote", Trim(txtChildIlNote.Text))
            cmd.Parameters.AddWithValue("@IllnessDoctorName", cboDoctorChildIll.Text)
            If chkChildCalledIll.Checked Then
                cmd.Parameters.AddWithValue("@IllnessDoctor", True)
            Else
                cmd.Parameters.AddWithValue("@IllnessDoctor", False)
            End If
            ' List6_1 still holds the entry being left when List6ChildIll_SelectedIndexChanged
            ' calls this.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List6_1.SelectedItem))
            cmd.ExecuteNonQuery()
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub txtInfantIllDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInfantIllDate.MouseDown
        txtInfantIllDate.Visible = False
        dpInfantIllDate.Visible = True
        ' Keeps the picker's previous value when the text box is blank or holds no date.
        If IsDate(txtInfantIllDate.Text) Then dpInfantIllDate.Value = CDate(txtInfantIllDate.Text)
    End Sub

    Private Sub dpInfantIllDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpInfantIllDate.LostFocus
        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Try
            ' Here the write-back sits inside the Try, so an error in the swap also skips the
            ' insert.
            txtInfantIllDate.Text = dpInfantIllDate.Value.ToShortDateString
            dpInfantIllDate.Visible = False
            txtInfantIllDate.Visible = True
            If m_NewRecord Then
                'start to add record, create save 
                If Not IsDate(txtInfantIllDate.Text) Then
                    Beep()
                    txtInfantIllDate.Focus()
                    ' Exit Sub leaves m_NewRecord set, so the insert is tried again the next time
                    ' the picker loses focus.
                    Exit Sub
                End If

                cmd = New OleDbCommand("Select * from IllnessInfant")
                cmd.Connection = ConKids
                ' Positional binding: ChildNo, ChildName, IllnessDate, in this order.
                cmd.CommandText = "INSERT INTO IllnessInfant ([ChildNo],[ChildName],[IllnessDate]) VALUES (?,?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ChildName", cboChild.Text)
                cmd.Parameters.AddWithValue("@IllnessDate", CDate(txtInfantIllDate.Text).ToShortDateString)
                cmd.ExecuteNonQuery()

                strSql = "SELECT * FROM IllnessInfant ORDER BY LineCounter"
                adp = New OleDbDataAdapter(strSql, ConKids)
                dsIllnessInfant = New DataSet
                adp.Fill(dsIllnessInfant, "IllnessInfant")

                ' LoadList3 runs only if SelectIllnessInfant reports success; either way the last
                ' entry of List3InfantIll is selected next.
                If SelectIllnessInfant() Then
                    LoadList3()
                End If
                ' For an empty list this sets -1 and clears the selection; m_NewRecord is cleared
                ' only after it.
                List3InfantIll.SelectedIndex = List3InfantIll.Items.Count - 1
                m_NewRecord = False
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub txtChildControlDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildControlDate.MouseDown
        txtChildControlDate.Visible = False
        dpChildControlDate.Visible = True
        ' Keeps the picker's previous value when the text box is blank or holds no date.
        If IsDate(txtChildControlDate.Text) Then dpChildControlDate.Value = CDate(txtChildControlDate.Text)
    End Sub

    Private Sub dpChildControlDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpChildControlDate.LostFocus
        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Try
            txtChildControlDate.Text = dpChildControlDate.Value.ToShortDateString
            dpChildControlDate.Visible = False
            txtChildControlDate.Visible = True
            ' No IsDate check runs on this path; the text was just written from the picker's
            ' value, and CDate parses it under the same culture.
            If m_NewRecord Then
                'start to add record, create save 
                cmd = New OleDbCommand("Select * from HealthControlChild")
                cmd.Connection = ConKids
                ' Positional binding: ChildNo, ChildName, ControlDate, in this order.
                cmd.CommandText = "INSERT INTO HealthControlChild ([ChildNo],[ChildName],[ControlDate]) VALUES (?,?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ChildName", cboChild.Text)
                cmd.Parameters.AddWithValue("@ControlDate", CDate(txtChildControlDate.Text).ToShortDateString)
                cmd.ExecuteNonQuery()

                strSql = "SELECT * FROM HealthControlChild ORDER BY LineCounter"
                adp = New OleDbDataAdapter(strSql, ConKids)
                dsHealthControlChild = New DataSet
                adp.Fill(dsHealthControlChild, "HealthControlChild")

                If SelectHealthChild() Then
                    ' LoadList4 is skipped when SelectHealthChild fails, but the last entry is
                    ' still selected below.
                    LoadList4()
                End If
                ' When the index changes, this raises List4ChildCont_SelectedIndexChanged, which
                ' saves the shown fields against List4_1's current item, clears them and shows the
                ' selected entry. m_NewRecord is still True while that handler runs.
                List4ChildCont.SelectedIndex = List4ChildCont.Items.Count - 1
                m_NewRecord = False
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub txtChildVacDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildVacDate.MouseDown
        txtChildVacDate.Visible = False
        dpChildVacDate.Visible = True
        If IsDate(txtChildVacDate.Text) Then dpChildVacDate.Value = CDate(txtChildVacDate.Text)
    End Sub

    Private Sub dpChildVacDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpChildVacDate.LostFocus
        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Try
            ' The picker value is formatted as a culture short date before being stored back in
            ' the text box.
            txtChildVacDate.Text = dpChildVacDate.Value.ToShortDateString
            dpChildVacDate.Visible = False
            txtChildVacDate.Visible = True
            If m_NewRecord Then
                'start to add record, create save 
                If Not IsDate(txtChildVacDate.Text) Then
                    Beep()
                    txtChildVacDate.Focus()
                    Exit Sub
                End If

                cmd = New OleDbCommand("Select * from VaccinationChild")
                cmd.Connection = ConKids
                ' Positional binding: ChildNo, ChildName, VaccinationDate, in this order.
                cmd.CommandText = "INSERT INTO VaccinationChild ([ChildNo],[ChildName],[VaccinationDate]) VALUES (?,?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ChildName", cboChild.Text)
                cmd.Parameters.AddWithValue("@VaccinationDate", CDate(txtChildVacDate.Text).ToShortDateString)
                cmd.ExecuteNonQuery()

                strSql = "SELECT * FROM VaccinationChild ORDER BY LineCounter"
                adp = New OleDbDataAdapter(strSql, ConKids)
                dsVaccinationChild = New DataSet
                adp.Fill(dsVaccinationChild, "VaccinationChild")

                If SelectVaccinationChild() Then
                    LoadList5()
                End If
                ' When the index changes, this raises List5ChildVac_SelectedIndexChanged, which
                ' saves, clears and shows as for a user selection; m_NewRecord is cleared only
                ' afterwards.
                List5ChildVac.SelectedIndex = List5ChildVac.Items.Count - 1
                m_NewRecord = False
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

    Private Sub txtDateChildIll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDateChildIll.MouseDown
        txtDateChildIll.Visible = False
        dpDateChildIll.Visible = True
        If IsDate(txtDateChildIll.Text) Then dpDateChildIll.Value = CDate(txtDateChildIll.Text)
    End Sub

    Private Sub dpDateChildIll_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDateChildIll.LostFocus
        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Try
            ' The short-date text written here is what IsDate checks and CDate converts below.
            txtDateChildIll.Text = dpDateChildIll.Value.ToShortDateString
            dpDateChildIll.Visible = False
            txtDateChildIll.Visible = True
            If m_NewRecord Then
                'start to add record, create save 
                If Not IsDate(txtDateChildIll.Text) Then
                    Beep()
                    txtDateChildIll.Focus()
                    Exit Sub
                End If
                cmd = New OleDbCommand("Select * from IllnessChild")
                cmd.Connection = ConKids
                ' Positional binding: ChildNo, ChildName, IllnessDate, in this order.
                cmd.CommandText = "INSERT INTO IllnessChild ([ChildNo],[ChildName],[IllnessDate]) VALUES (?,?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ChildName", cboChild.Text)
                cmd.Parameters.AddWithValue("@IllnessDate", CDate(txtDateChildIll.Text).ToShortDateString)
                cmd.ExecuteNonQuery()

                strSql = "SELECT * FROM IllnessChild ORDER BY LineCounter"
                adp = New OleDbDataAdapter(strSql, ConKids)
                dsIllnessChild = New DataSet
                ' A fresh DataSet replaces the old one, so dsIllnessChild holds the whole
                ' IllnessChild table sorted by LineCounter.
                adp.Fill(dsIllnessChild, "IllnessChild")

                If SelectIllnessChild() Then
                    LoadList6()
                End If
                ' When the index changes, this raises List6ChildIll_SelectedIndexChanged, which
                ' runs UpdateIllChild against List6_1's current item before moving it; for an
                ' empty list the index becomes -1.
                List6ChildIll.SelectedIndex = List6ChildIll.Items.Count - 1
                m_NewRecord = False
            End If
        Catch excep As Exception
            Debug.Print(excep.Message & vbCrLf & excep.StackTrace)
        End Try
    End Sub

End Class
