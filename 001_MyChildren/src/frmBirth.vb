' Edits one child's birth details at a time, stored in the Birth table and, for a few fields, in
' the Children table, with captions read from ConKidLang. Loading runs Me_Activate, which fills
' the unit lists, captions, colors and the two child lists; cboChild and lstChild are filled side
' by side, so one index gives a calling name and its ChildNo. The current child is the number in
' txtChild, and dsBirth holds that child's Birth row. SelectChild and the two insert paths reload
' it, ShowFields copies it into the controls, and UpdateRecords and UpdateFields write the
' controls back when the child changes or the form closes. Each date and time box swaps with a
' picker while it is being edited.
Partial Class frmBirth

    Private boolFirst As Boolean = True
    ''' <summary>
    ''' Scratch SQL text reused by the SELECT and DELETE builders; each one overwrites it before
    ''' use, so it carries nothing from one call to the next.
    ''' </summary>
    Private strSql As String
    Private lngBirthID As Long

    Private dsTime As System.Data.DataSet
    Private dsLength As System.Data.DataSet
    Private dsWeight As System.Data.DataSet
    ''' <summary>
    ''' Filled by LoadMyRec. LoadKids reads its first row to preselect a child, so LoadMyRec has to
    ''' run first.
    ''' </summary>
    Private dsMyRec As System.Data.DataSet
    Private dsWeightLength As System.Data.DataSet
    ''' <summary>
    ''' The current child's Birth rows, and Nothing until a child is selected or a row is inserted.
    ''' Only row 0 is ever read. The save guards in UpdateRecords and UpdateFields look at its row
    ''' count.
    ''' </summary>
    Private dsBirth As System.Data.DataSet
    Private dsChildren As System.Data.DataSet
    ''' <summary>
    ''' Caption row loaded by ShowText, kept after the form text and labels are set from it.
    ''' </summary>
    Private dsLanguage As System.Data.DataSet

    ''' <summary>
    ''' Returns True when at least one Birth row exists for the ChildNo in txtChild, and leaves
    ''' those rows in dsBirth. With no match, dsBirth becomes a DataSet whose Birth table is empty.
    ''' A non-numeric txtChild makes CLng throw while the SQL is being built, before dsBirth is
    ''' replaced, so the previous DataSet stays and the result is False.
    ''' </summary>
    Public Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim adpBirth As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBirth = New System.Data.DataSet

            adpBirth.Fill(dsBirth, "Birth")
            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                SelectChild = True
            Else
                SelectChild = False
            End If

        Catch ex As Exception
            ' Any failure is only printed to the debug output, and the caller sees False, the same
            ' result as for a child with no record.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            SelectChild = False
        End Try
    End Function

    ''' <summary>
    ''' Applies the first FormSetUp row. SelectColors turns each stored color text into the Color
    ''' assigned to a control. With an empty table nothing changes and the designer colors stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adpMyForm As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim dsMyForm As New System.Data.DataSet

            adpMyForm.Fill(dsMyForm, "FormSetUp")
            If dsMyForm.Tables("FormSetUp").Rows.Count > 0 Then
                Dim dataRowMyForm As DataRow = dsMyForm.Tables("FormSetUp").Rows(0)

                Dim strBackColor As String = dataRowMyForm.Item("FormBackColor").ToString
                Dim strFormForeColor As String = dataRowMyForm.Item("FormTextForeColor").ToString

                Me.BackColor = SelectColors(strBackColor)
                Label1.ForeColor = SelectColors(strFormForeColor)
                Label2.ForeColor = SelectColors(strFormForeColor)
                Label3.ForeColor = SelectColors(strFormForeColor)
                Label4.ForeColor = SelectColors(strFormForeColor)
                Label5.ForeColor = SelectColors(strFormForeColor)
                Label6.ForeColor = SelectColors(strFormForeColor)
                Label7.ForeColor = SelectColors(strFormForeColor)
                Label8.ForeColor = SelectColors(strFormForeColor)
                Label9.ForeColor = SelectColors(strFormForeColor)
                Label10.ForeColor = SelectColors(strFormForeColor)
                Label11.ForeColor = SelectColors(strFormForeColor)
                Label12.ForeColor = SelectColors(strFormForeColor)
                Label13.ForeColor = SelectColors(strFormForeColor)
                Label14.ForeColor = SelectColors(strFormForeColor)
                Label15.ForeColor = SelectColors(strFormForeColor)
                Label16.ForeColor = SelectColors(strFormForeColor)
                Label17.ForeColor = SelectColors(strFormForeColor)
                TabPage1.BackColor = SelectColors(strBackColor)
                TabPage2.BackColor = SelectColors(strBackColor)
                TabPage3.BackColor = SelectColors(strBackColor)
                chkBoy.ForeColor = SelectColors(strFormForeColor)
                chkGirl.ForeColor = SelectColors(strFormForeColor)

                ' The frame colors are read from the row again for each control, so every frame
                ' and GroupBox1 gets the same foreground and background pair.
                Frame1.ForeColor = SelectColors(dataRowMyForm.Item("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(dataRowMyForm.Item("FrameBackgroundColor").ToString)
                Frame5.ForeColor = SelectColors(dataRowMyForm.Item("FrameForegroundColor").ToString)
                Frame5.BackColor = SelectColors(dataRowMyForm.Item("FrameBackgroundColor").ToString)
                Frame6.ForeColor = SelectColors(dataRowMyForm.Item("FrameForegroundColor").ToString)
                Frame6.BackColor = SelectColors(dataRowMyForm.Item("FrameBackgroundColor").ToString)
                Frame7.ForeColor = SelectColors(dataRowMyForm.Item("FrameForegroundColor").ToString)
                Frame7.BackColor = SelectColors(dataRowMyForm.Item("FrameBackgroundColor").ToString)
                GroupBox1.ForeColor = SelectColors(dataRowMyForm.Item("FrameForegroundColor").ToString)
                GroupBox1.BackColor = SelectColors(dataRowMyForm.Item("FrameBackgroundColor").ToString)
                dataRowMyForm = Nothing
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the frmBirth caption row for the language in m_FileExt and falls back to the 'English'
    ''' rows when there are none. If the fallback is empty too, Rows(0) throws, the catch logs it,
    ''' and the form keeps its designer text.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmBirth WHERE CStr(MyLanguage) ="
            strSql = strSql & "'" & m_FileExt & "'"
            Dim adpMyLanguage As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
            dsLanguage = New System.Data.DataSet

            adpMyLanguage.Fill(dsLanguage, "Language")
            ' The empty Then branch means a match keeps the first DataSet; only a miss reaches the
            ' English query.
            If dsLanguage.Tables("Language").Rows.Count > 0 Then
            Else
                strSql = "SELECT * FROM frmBirth WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                adpMyLanguage = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New System.Data.DataSet

                adpMyLanguage.Fill(dsLanguage, "Language")
            End If

            ' Only the first matching row is used, so any further rows for the same language are
            ' ignored.
            Dim NewRow As DataRow = dsLanguage.Tables("Language").Rows(0)

            Me.Text = NewRow.Item("Form").ToString
            Label1.Text = NewRow.Item("Label1").ToString
            Label2.Text = NewRow.Item("Label2").ToString
            Label3.Text = NewRow.Item("Label3").ToString
            Label4.Text = NewRow.Item("Label4").ToString
            Label5.Text = NewRow.Item("Label5").ToString
            Label6.Text = NewRow.Item("Label6").ToString
            Label7.Text = NewRow.Item("Label7").ToString
            Label8.Text = NewRow.Item("Label8").ToString
            Label9.Text = NewRow.Item("Label9").ToString
            Label10.Text = NewRow.Item("Label10").ToString
            Label11.Text = NewRow.Item("Label11").ToString
            Label12.Text = NewRow.Item("Label12").ToString
            Label13.Text = NewRow.Item("Label13").ToString
            Label14.Text = NewRow.Item("Label14").ToString
            Label15.Text = NewRow.Item("Label15").ToString
            Label16.Text = NewRow.Item("Label16").ToString
            Label17.Text = NewRow.Item("Label17").ToString
            TabPage1.Text = NewRow.Item("TabPage1").ToString
            TabPage2.Text = NewRow.Item("TabPage2").ToString
            TabPage3.Text = NewRow.Item("TabPage3").ToString
            Frame6.Text = NewRow.Item("Frame6").ToString
            Frame7.Text = NewRow.Item("Frame7").ToString
            chkBoy.Text = NewRow.Item("chkBoy").ToString
            chkGirl.Text = NewRow.Item("chkGirl").ToString
            NewRow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole MyRecord table. Only row 0 is used later, by LoadKids.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adpMyRec As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New System.Data.DataSet
            adpMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboChild with calling names and lstChild with ChildNo values from the same rows in the
    ''' same order, so index i in one list matches index i in the other.
    ''' cboChild_SelectedIndexChanged depends on that pairing. Items are appended without clearing,
    ''' so each call adds another copy.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adpMyChild As New System.Data.OleDb.OleDbDataAdapter(Me.strSql, ConKids)
            Dim dsMyChildren As New System.Data.DataSet

            adpMyChild.Fill(dsMyChildren, "Children")
            With dsMyChildren
                For x As Integer = 0 To .Tables("Children").Rows.Count - 1
                    cboChild.Items.Add(.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                    ' A row with an empty ChildNo makes CLng throw here after its name was already
                    ' added to cboChild. That leaves the two lists out of step and the remaining
                    ' children unloaded.
                    lstChild.Items.Add(CLng(.Tables("Children").Rows(x).Item("ChildNo")))
                Next
                ' Runs after both lists are full. If MyRecord has no rows, Rows(0) throws here, so
                ' the lists stay filled but no child is preselected. A non-empty saved ChildName
                ' puts the saved ChildID into txtChild and the name into the combo text.
                If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                    Me.txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                    cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the labour-time, length and weight unit lists. Each table is read whole, sorted by its
    ''' unit text, and filtered in code to the rows whose language column equals m_FileExt. Unlike
    ''' ShowText there is no English fallback, so an unmatched language leaves a list empty. A
    ''' failure in one table stops the lists after it from loading.
    ''' </summary>
    Private Sub LoadDimensions()
        Dim x As Integer
        Try
            cboLabourDur.Items.Clear()
            strSql = "SELECT * FROM DimTime ORDER BY TimeDim"
            Dim adpDimTime As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim dsDimTime As New System.Data.DataSet
            adpDimTime.Fill(dsDimTime, "DimTime")
            With dsDimTime
                For x = 0 To .Tables("DimTime").Rows.Count - 1
                    If .Tables("DimTime").Rows(x).Item("TimeLanguage").ToString = m_FileExt Then
                        cboLabourDur.Items.Add(.Tables("DimTime").Rows(x).Item("TimeDim").ToString)
                    End If
                Next
            End With
            cboHeightDim.Items.Clear()
            strSql = "SELECT * FROM DimLength ORDER BY LengthDim"
            adpDimTime = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsDimTime = New System.Data.DataSet
            adpDimTime.Fill(dsDimTime, "DimLength")
            With dsDimTime
                For x = 0 To .Tables("DimLength").Rows.Count - 1
                    If .Tables("DimLength").Rows(x).Item("LengthLanguage").ToString = m_FileExt Then
                        cboHeightDim.Items.Add(.Tables("DimLength").Rows(x).Item("LengthDim").ToString)
                    End If
                Next
            End With
            cboWeightDim.Items.Clear()
            strSql = "SELECT * FROM DimWeight ORDER BY WeightDim"
            adpDimTime = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsDimTime = New System.Data.DataSet
            adpDimTime.Fill(dsDimTime, "DimWeight")
            With dsDimTime
                For x = 0 To .Tables("DimWeight").Rows.Count - 1
                    If .Tables("DimWeight").Rows(x).Item("WeightLanguage").ToString = m_FileExt Then
                        cboWeightDim.Items.Add(.Tables("DimWeight").Rows(x).Item("WeightDim").ToString)
                    End If
                Next
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' LoadMyRec must come before LoadKids, which reads dsMyRec. Each callee has its own catch, so
    ''' one failing step does not stop the ones after it; this outer catch sees only what escapes
    ''' them.
    ''' </summary>
    Private Sub Me_Activate()
        Try
            LoadMyRec()
            LoadDimensions()
            ShowText()
            ShowColors()
            LoadKids()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the sex, birth date and time, labour duration and the baby's measurements into the
    ''' Children row for the ChildNo in txtChild. UpdateFields writes the same values into Birth.
    ''' </summary>
    Private Sub UpdateRecords()
        Try
            ' Only a shown Birth row is saved, so the empty boxes of the form just opened or of a
            ' child without a Birth row never overwrite stored values.
            If dsBirth Is Nothing OrElse dsBirth.Tables("Birth").Rows.Count = 0 Then Exit Sub
            Dim cmd As New OleDb.OleDbCommand("Select * from Children")

            cmd.Connection = ConKids
            ' OleDb binds the ? placeholders by position, not by the @names given below. The
            ' AddWithValue calls must therefore stay in the same order as the columns here, with
            ' ChildNo last for the WHERE.
            cmd.CommandText = "UPDATE Children SET [ChildFemale] = ?" & _
                                                  ",[BirthDate] = ?" & _
                                                  ",[BirthTime] = ?" & _
                                                  ",[LaburDuration] = ?" & _
                                                  ",[LaburDurationDim] = ?" & _
                                                  ",[BabyWeight] = ?" & _
                                                  ",[BabyWeightDim] = ?" & _
                                                  ",[BabyLength] = ?" & _
                                                  ",[BabyLengthDim] = ?" & _
                                              " WHERE [ChildNo] = ?"
            ' CheckState gives 0 for unchecked and 1 for checked, so a ticked Girl box stores 1
            ' and an unticked one stores 0, whether or not Boy is ticked.
            cmd.Parameters.AddWithValue("@ChildFemale", chkGirl.CheckState)
            ' An empty or unreadable date, time or duration is stored as an empty value. An
            ' unreadable weight or height makes a conversion throw before ExecuteNonQuery, and
            ' then nothing in this UPDATE is saved.
            cmd.Parameters.AddWithValue("@BirthDate", DateText(txtBirthDate.Text))
            cmd.Parameters.AddWithValue("@BirthTime", TimeText(txtBirthTime.Text))
            ' Numeric text is rounded to an Integer, so "7.6" becomes 8; any other text, including
            ' an empty box, is passed as an empty string.
            cmd.Parameters.AddWithValue("@LaburDuration", If(IsNumeric(txtLabourDur.Text), CInt(txtLabourDur.Text), ""))
            cmd.Parameters.AddWithValue("@LaburDurationDim", cboLabourDur.Text)
            cmd.Parameters.AddWithValue("@BabyWeight", CDbl(txtWeight.Text))
            cmd.Parameters.AddWithValue("@BabyWeightDim", cboWeightDim.Text)
            ' Height is rounded to a whole number, so "51.6" is stored as 52, while weight keeps
            ' its fraction through CDbl.
            cmd.Parameters.AddWithValue("@BabyLength", CLng(txtHeight.Text))
            cmd.Parameters.AddWithValue("@BabyLengthDim", cboHeightDim.Text)
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes Children first, then Birth, then calls UpdateMyRec with the form name. The close is
    ''' not cancelled here; a failed save is only logged by the update methods.
    ''' </summary>
    Private Sub frmBirth_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateRecords()
        UpdateFields()
        UpdateMyRec("frmBirth")
    End Sub

    ''' <summary>
    ''' The text box is hidden and the picker is shown in its place. Text that is not a date leaves
    ''' the picker at its previous value, and LostFocus copies that value back.
    ''' </summary>
    Private Sub txtDateLabour_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDateLabour.MouseDown
        txtDateLabour.Visible = False
        dpDateLabour.Visible = True
        If IsDate(txtDateLabour.Text) Then dpDateLabour.Value = CDate(txtDateLabour.Text)
    End Sub

    Private Sub dpDateLabour_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDateLabour.LostFocus
        ' The picker's value is written back even when the user changed nothing, so clicking into
        ' an empty box and leaving it fills in the picker's current date.
        txtDateLabour.Text = dpDateLabour.Value.ToShortDateString
        dpDateLabour.Visible = False
        txtDateLabour.Visible = True
        Try
            ' For a child without a Birth row, the first labour date creates the row, so the
            ' INSERT runs only once.
            If Not SelectChild() Then
                Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

                cmd.Connection = ConKids
                ' The labour date is stored as short date text in the current culture's format.
                cmd.CommandText = "INSERT INTO Birth ([ChildNo],[LabourDate]) VALUES (?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@LabourDate", CDate(txtDateLabour.Text).ToShortDateString)
                cmd.ExecuteNonQuery()

                ' Same query as in SelectChild, so the new row can be shown through ShowFields.
                ' When SelectChild found a row instead, dsBirth has just been reloaded, but the
                ' controls are left as they are.
                strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
                strSql = strSql & """" & CLng(txtChild.Text) & """"
                Dim adpBirth As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
                dsBirth = New System.Data.DataSet

                adpBirth.Fill(dsBirth, "Birth")
                If dsBirth.Tables("Birth").Rows.Count > 0 Then
                    ShowFields()
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub txtTimeLabour_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTimeLabour.MouseDown
        txtTimeLabour.Visible = False
        dpTimeLabour.Visible = True
        ' Only the time of day is kept. The text is parsed, its date part is dropped and the time
        ' is put on today's date, so "14:30" opens the picker at 14:30 today.
        If IsDate(txtTimeLabour.Text) Then dpTimeLabour.Value = Today.Add(CDate(txtTimeLabour.Text).TimeOfDay)
    End Sub

    Private Sub dpTimeLabour_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpTimeLabour.LostFocus
        ' Written back as short time text; the update methods later store it through TimeText.
        txtTimeLabour.Text = dpTimeLabour.Value.ToShortTimeString
        dpTimeLabour.Visible = False
        txtTimeLabour.Visible = True
    End Sub

    Private Sub txtHospitalDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHospitalDate.MouseDown
        txtHospitalDate.Visible = False
        dpHospitalDate.Visible = True
        ' Same swap as for the labour date, for the hospital date.
        If IsDate(txtHospitalDate.Text) Then dpHospitalDate.Value = CDate(txtHospitalDate.Text)
    End Sub

    Private Sub dpHospitalDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHospitalDate.LostFocus
        txtHospitalDate.Text = dpHospitalDate.Value.ToShortDateString
        dpHospitalDate.Visible = False
        txtHospitalDate.Visible = True
    End Sub

    Private Sub txtHospitalTime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHospitalTime.MouseDown
        txtHospitalTime.Visible = False
        dpHospitalTime.Visible = True
        ' Same time-of-day handling as for the labour time.
        If IsDate(txtHospitalTime.Text) Then dpHospitalTime.Value = Today.Add(CDate(txtHospitalTime.Text).TimeOfDay)
    End Sub

    Private Sub dpHospitalTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHospitalTime.LostFocus
        txtHospitalTime.Text = dpHospitalTime.Value.ToShortTimeString
        dpHospitalTime.Visible = False
        txtHospitalTime.Visible = True
    End Sub

    Private Sub txtBirthDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBirthDate.MouseDown
        txtBirthDate.Visible = False
        dpBirthDate.Visible = True
        ' Same swap for the birth date. Both UpdateRecords and UpdateFields save this box.
        If IsDate(txtBirthDate.Text) Then dpBirthDate.Value = CDate(txtBirthDate.Text)
    End Sub

    Private Sub dpBirthDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBirthDate.LostFocus
        txtBirthDate.Text = dpBirthDate.Value.ToShortDateString
        dpBirthDate.Visible = False
        txtBirthDate.Visible = True
    End Sub

    Private Sub txtBirthTime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBirthTime.MouseDown
        txtBirthTime.Visible = False
        dpBirthTime.Visible = True
        If IsDate(txtBirthTime.Text) Then dpBirthTime.Value = Today.Add(CDate(txtBirthTime.Text).TimeOfDay)
    End Sub

    Private Sub dpBirthTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBirthTime.LostFocus
        txtBirthTime.Text = dpBirthTime.Value.ToShortTimeString
        dpBirthTime.Visible = False
        txtBirthTime.Visible = True
    End Sub

    ''' <summary>
    ''' Adds a Birth row that holds only ChildNo, reloads dsBirth and shows it, then puts the focus
    ''' on the labour date box. No SelectChild check runs before the INSERT, and ShowFields shows
    ''' whichever row the reload returns first.
    ''' </summary>
    Private Sub cmdNewCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewCategory.Click
        Try
            Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

            cmd.Connection = ConKids

            cmd.CommandText = "INSERT INTO Birth (ChildNo) Values(?)"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()

            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim adpChildren As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBirth = New System.Data.DataSet

            adpChildren.Fill(dsBirth, "Birth")
            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                ShowFields()
            End If
            txtDateLabour.Focus()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Resets only the controls. dsBirth and txtChild are left as they are, so a later save still
    ''' targets the same ChildNo.
    ''' </summary>
    Private Sub ClearFields()
        txtDateLabour.Text = ""
        txtTimeLabour.Text = ""
        txtLabourStart.Text = ""
        txtLabourSymp.Text = ""
        txtHospitalDate.Text = ""
        txtHospitalTime.Text = ""
        txtHospitalName.Text = ""
        txtDoctor.Text = ""
        txtNurse.Text = ""

        txtMetBy.Text = ""
        txtLabourDur.Text = ""
        cboLabourDur.Text = ""
        txtBirthDate.Text = ""
        txtBirthTime.Text = ""
        chkBoy.Checked = False
        chkGirl.Checked = False
        txtEyeColor.Text = ""
        txtHairColor.Text = ""

        ' Weight and height reset to "0" rather than to empty text, because the update methods
        ' convert them with CDbl and CLng, which throw on empty text and would stop the whole
        ' save.
        txtWeight.Text = "0"
        cboWeightDim.Text = ""
        txtHeight.Text = "0"
        cboHeightDim.Text = ""
        txtNotes.Text = ""

        picHospital.Image = Nothing
    End Sub

    ''' <summary>
    ''' Copies row 0 of dsBirth into the controls. Date and time boxes are set only when the stored
    ''' value parses as a date, so otherwise they keep their current text. The child-switch path
    ''' calls ClearFields first, so no earlier child's values remain there.
    ''' </summary>
    Private Sub ShowFields()
        Try
            Dim dataRowBirth As DataRow = dsBirth.Tables("Birth").Rows(0)

            If IsDate(dataRowBirth.Item("LabourDate").ToString) Then txtDateLabour.Text = CDate(dataRowBirth.Item("LabourDate")).ToShortDateString
            If IsDate(dataRowBirth.Item("LabourStartAt")) Then txtTimeLabour.Text = CDate(dataRowBirth.Item("LabourStartAt")).ToShortTimeString
            txtLabourStart.Text = dataRowBirth.Item("LabourWhere").ToString & ""
            txtLabourSymp.Text = dataRowBirth.Item("Symptoms").ToString & ""
            If IsDate(dataRowBirth.Item("WentToHospitalDate")) Then txtHospitalDate.Text = CDate(dataRowBirth.Item("WentToHospitalDate")).ToShortDateString
            If IsDate(dataRowBirth.Item("WentToHospitalTime")) Then txtHospitalTime.Text = CDate(dataRowBirth.Item("WentToHospitalTime")).ToShortTimeString
            txtHospitalName.Text = dataRowBirth.Item("HospitalName").ToString & ""
            txtDoctor.Text = dataRowBirth.Item("MidwifeName").ToString & ""
            txtNurse.Text = dataRowBirth.Item("NurseNames").ToString & ""

            txtMetBy.Text = dataRowBirth.Item("WasMetBy").ToString & ""
            txtLabourDur.Text = dataRowBirth.Item("LaburDuration").ToString & ""
            cboLabourDur.Text = dataRowBirth.Item("LaburDurationDim").ToString & ""
            If IsDate(dataRowBirth.Item("BirthDate").ToString) Then txtBirthDate.Text = CDate(dataRowBirth.Item("BirthDate")).ToShortDateString
            If IsDate(dataRowBirth.Item("BirthTime")) Then txtBirthTime.Text = CDate(dataRowBirth.Item("BirthTime")).ToShortTimeString
            ' The Girl value is read through its text. "True" or 1 gives a girl and "False" or 0 a
            ' boy, so after a read exactly one of the two boxes is ticked. An empty value makes
            ' CBool throw, which stops the rest of this method.
            If CBool(dataRowBirth.Item("Girl").ToString) Then
                chkBoy.Checked = False
                chkGirl.Checked = True
            Else
                chkBoy.Checked = True
                chkGirl.Checked = False
            End If
            txtEyeColor.Text = dataRowBirth.Item("EyeColor").ToString & ""
            txtHairColor.Text = dataRowBirth.Item("HairColor").ToString & ""

            ' An empty weight or height makes CDbl or CLng throw, which skips the remaining fields
            ' and the picture; the catch only logs it.
            txtWeight.Text = CDbl(dataRowBirth.Item("BabyWeight"))
            cboWeightDim.Text = dataRowBirth.Item("BabyWeightDim").ToString & ""
            txtHeight.Text = CLng(dataRowBirth.Item("BabyLength"))
            cboHeightDim.Text = dataRowBirth.Item("BabyLengthDim").ToString & ""
            txtNotes.Text = dataRowBirth.Item("BirthNotes").ToString & ""

            ' Pictures
            If Not (dataRowBirth.Item("HospitalPicture").ToString = "") Then
                '' get the byte data first and convert it to an image
                Dim imageData As Byte() = DirectCast(dataRowBirth.Item("HospitalPicture"), Byte())

                ' Image.FromStream needs its stream for the whole life of the image. The image is
                ' therefore copied into a Bitmap before the stream is closed, and only the copy
                ' stays on the picture box.
                Dim ms As New IO.MemoryStream(imageData)

                '' get the Image from the Memory Stream
                Dim imgNewICON As Image

                imgNewICON = Image.FromStream(ms)
                picHospital.Image = imgNewICON
                Dim res As New Bitmap(imgNewICON) '' convert it to a bitmap.
                ms.Close()
                picHospital.Image = res

                ' Redraw the Images
                picHospital.Refresh()
                StretchSourcePictureFromPicture(res, Me.picHospital)
            Else
                ' A null HospitalPicture turns into "" through ToString and clears the box.
                picHospital.Image = Nothing
            End If
            dataRowBirth = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every birth field on the form back to the Birth row for txtChild, under the same
    ''' guard as UpdateRecords. The parameters are bound by position, so their order must follow the
    ''' SET list, with ChildNo last.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            If dsBirth Is Nothing OrElse dsBirth.Tables("Birth").Rows.Count = 0 Then Exit Sub
            Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE Birth SET [LabourDate] = ?" & _
                                               ",[LabourStartAt] = ?" & _
                                               ",[LabourWhere] = ?" & _
                                               ",[Symptoms] = ?" & _
                                               ",[WentToHospitalDate] = ?" & _
                                               ",[WentToHospitalTime] = ?" & _
                                               ",[HospitalName] = ?" & _
                                               ",[MidwifeName] = ?" & _
                                               ",[NurseNames] = ?" & _
                                               ",[WasMetBy] = ?" & _
                                               ",[LaburDuration] = ?" & _
                                               ",[LaburDurationDim] = ?" & _
                                               ",[BirthDate] = ?" & _
                                               ",[BirthTime] = ?" & _
                                               ",[Girl] = ?" & _
                                               ",[EyeColor] = ?" & _
                                               ",[HairColor] = ?" & _
                                               ",[BabyWeight] = ?" & _
                                               ",[BabyWeightDim] = ?" & _
                                               ",[BabyLength] = ?" & _
                                               ",[BabyLengthDim] = ?" & _
                                               ",[BirthNotes] = ?" & _
                                         " WHERE [ChildNo] = ?"
            ' Date and time boxes go through DateText and TimeText as in UpdateRecords. Text boxes
            ' are trimmed, except LabourWhere, EyeColor and HairColor.
            cmd.Parameters.AddWithValue("@LabourDate", DateText(txtDateLabour.Text))
            cmd.Parameters.AddWithValue("@LabourStartAt", TimeText(txtTimeLabour.Text))
            cmd.Parameters.AddWithValue("@LabourWhere", txtLabourStart.Text)
            cmd.Parameters.AddWithValue("@Symptoms", Trim(txtLabourSymp.Text))
            cmd.Parameters.AddWithValue("@WentToHospitalDate", DateText(txtHospitalDate.Text))
            cmd.Parameters.AddWithValue("@WentToHospitalTime", TimeText(txtHospitalTime.Text))
            cmd.Parameters.AddWithValue("@HospitalName", Trim(txtHospitalName.Text))
            cmd.Parameters.AddWithValue("@MidwifeName", Trim(txtDoctor.Text))
            cmd.Parameters.AddWithValue("@NurseNames", Trim(txtNurse.Text))
            cmd.Parameters.AddWithValue("@WasMetBy", Trim(txtMetBy.Text))
            cmd.Parameters.AddWithValue("@LaburDuration", If(IsNumeric(txtLabourDur.Text), CInt(txtLabourDur.Text), ""))
            cmd.Parameters.AddWithValue("@LaburDurationDim", cboLabourDur.Text)
            cmd.Parameters.AddWithValue("@BirthDate", DateText(txtBirthDate.Text))
            cmd.Parameters.AddWithValue("@BirthTime", TimeText(txtBirthTime.Text))
            ' Stores 0 or 1 from CheckState. ShowFields reads 1 back through CBool as a girl and 0
            ' as a boy, so a record saved with neither box ticked comes back as a boy.
            cmd.Parameters.AddWithValue("@Girl", chkGirl.CheckState)
            cmd.Parameters.AddWithValue("@EyeColor", txtEyeColor.Text)
            cmd.Parameters.AddWithValue("@HairColor", txtHairColor.Text)
            ' The conversions match those in UpdateRecords, which runs first, so a weight or
            ' height that cannot be read makes both saves fail together.
            cmd.Parameters.AddWithValue("@BabyWeight", CDbl(txtWeight.Text))
            cmd.Parameters.AddWithValue("@BabyWeightDim", cboWeightDim.Text)
            cmd.Parameters.AddWithValue("@BabyLength", CLng(txtHeight.Text))
            cmd.Parameters.AddWithValue("@BabyLengthDim", cboHeightDim.Text)
            cmd.Parameters.AddWithValue("@BirthNotes", Trim(txtNotes.Text))
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. UpdateRecords and UpdateFields save the previous child under the old
    ''' txtChild value. Only then are the fields cleared and txtChild switched to the newly chosen
    ''' ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateRecords()
            UpdateFields()
            ClearFields()
            ' lstChild is moved to the same index, so its SelectedItem is the ChildNo that
            ' LoadKids paired with the chosen name. With no selection both indexes are -1,
            ' SelectedItem is Nothing, and CLng turns it into 0.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ' ShowFields runs only when a row exists, so a child without a birth record is shown
            ' with the cleared values.
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click
        Try
            With Cmd1
                ' FileName is emptied before the dialog opens, so a cancelled dialog leaves it
                ' empty and the handler exits.
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                picHospital.Image = Image.FromFile(.FileName)
                ' Read bytes from a file
                Dim fsInRead As New System.IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' The array is sized to the file length and filled by one Read call. These raw
                ' file bytes, not a re-encoded image, are what get stored.
                Dim bytes As Byte() = New Byte(fsInRead.Length - 1) {}

                fsInRead.Read(bytes, 0, bytes.Length)
                ' Write bytes to database
                Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

                cmd.Connection = ConKids
                ' With no Birth row for the child, this UPDATE matches nothing and the picture
                ' exists only on screen.
                cmd.CommandText = "UPDATE Birth SET HospitalPicture = ? WHERE ChildNo = ?"
                cmd.Parameters.AddWithValue("@HospitalPicture", bytes)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this Hospital Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' MessageBox.Show returns a DialogResult, and DialogResult.Yes and MsgBoxResult.Yes
            ' share the value 6, so this integer comparison works. No and Cancel both do nothing.
            If intMyMsg = MsgBoxResult.Yes Then
                ' Write bytes to database
                Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE Birth SET HospitalPicture = ? WHERE ChildNo = ?"
                cmd.Parameters.AddWithValue("@HospitalPicture", "")
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()

                ' With no picture shown, Dispose throws after the UPDATE has already run, and the
                ' catch only logs it.
                picHospital.Image.Dispose()
                picHospital.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        ' Cleared first, so with no picture on screen the clipboard ends up empty rather than
        ' keeping its earlier content.
        My.Computer.Clipboard.Clear()
        If picHospital.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(picHospital.Image)
        End If
    End Sub

    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Try
            If My.Computer.Clipboard.ContainsImage Then
                picHospital.Image = My.Computer.Clipboard.GetImage()
                ' A clipboard image has no file behind it. It is written as JPEG to
                ' TempPicture.jpeg in m_Path so its bytes can be read back, which overwrites any
                ' earlier temp picture. Path.Combine, because Image.Save writes through the native
                ' picture library, which would take a backslash on Linux as part of the file name.
                picHospital.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), Imaging.ImageFormat.Jpeg)

                ' The stored bytes are the JPEG re-encoding of the clipboard image, read back from
                ' the temp file, not the clipboard's own data.
                Dim fsInRead As New System.IO.FileStream(IO.Path.Combine(m_Path, "TempPicture.jpeg"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim srRead As New System.IO.StreamReader(fsInRead)

                Dim bytes As Byte()
                bytes = New Byte(fsInRead.Length - 1) {}
                fsInRead.Read(bytes, 0, CInt(fsInRead.Length))
                fsInRead.Close()

                ' Write bytes to database
                Dim cmd As New OleDb.OleDbCommand("Select * from Birth")

                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE Birth SET HospitalPicture = ? WHERE ChildNo = ?"
                cmd.Parameters.AddWithValue("@HospitalPicture", bytes)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' Runs in both branches, so a pasted image can be pasted only once, and a non-image
            ' clipboard is emptied as well.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Uses dsBirth only to check that the loaded row had a picture. The file written and opened is
    ''' whatever picHospital shows at this moment. With no Birth row loaded, Rows(0) throws and the
    ''' catch shows the error text.
    ''' </summary>
    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click
        Try
            If Not IsDBNull(dsBirth.Tables("Birth").Rows(0).Item("HospitalPicture")) Then
                ' save the image to disk as a JPEG
                picHospital.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                ' The process is started with the picture file itself as its FileName.
                Dim tPath As String = m_Path & "\TempPicture.jpeg"
                Dim oPS As New System.Diagnostics.Process
                oPS.StartInfo.FileName = tPath
                oPS.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdDeleteBirth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBirth.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this Birth Record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intMyMsg = MsgBoxResult.Yes Then
                ' Deletes every Birth row for the ChildNo, with the number placed in the SQL
                ' between single quotes. ClearFields then empties the boxes, while dsBirth and
                ' txtChild still point at the deleted child.
                strSql = "DELETE * from Birth WHERE CLng(ChildNo) = '" & CLng(txtChild.Text) & "'"
                Dim cmd As New OleDb.OleDbCommand(strSql, ConKids)
                cmd.ExecuteNonQuery()
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' frmHelp is used through its default instance, so repeated clicks show the same help form.
    ''' The form name is placed in its Label1 before it is shown.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmBirth"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Keeps the two boxes exclusive. Ticking one unticks the other, but unticking one does not
    ''' tick the other, so both can be empty. Setting Checked in ShowFields and ClearFields fires
    ''' these handlers too.
    ''' </summary>
    Private Sub chkBoy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBoy.CheckedChanged
        If chkBoy.Checked Then
            chkGirl.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkBoy_CheckedChanged for the Girl box.
    ''' </summary>
    Private Sub chkGirl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGirl.CheckedChanged
        If chkGirl.Checked Then
            chkBoy.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' All loading goes through Me_Activate, in the order that method sets.
    ''' </summary>
    Private Sub frmBirth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me_Activate()
    End Sub

End Class
