' Runs the health form: it loads one child's health controls, vaccinations and illnesses, each
' split into an infant and a child section, shows them in six list boxes, and deletes or starts
' entries on request. Each section keeps a visible list of dates and a hidden partner list that
' holds each row's LineCounter at the same index. Copying the index across turns a selected date
' into a database key. Selecting a child or an entry first saves the open entry through the Update
' routines and clears the fields. It then queries the section's dataset field and reloads its
' list. The first activation loads doctors, captions and colors once, and closing the form saves
' all six sections.
Imports System.Data.OleDb

Partial Friend Class frmHealth
    Inherits System.Windows.Forms.Form

    Sub LoadList4()

        Dim I As Integer
        Try
            ' Both lists are emptied first, so a reload after a delete or a child change does not
            ' append to the old entries, and both lists start again at index 0 together.
            List4ChildCont.Items.Clear()
            List4_1.Items.Clear()

            For I = 0 To dsHealthControlChild.Tables("HealthControlChild").Rows.Count - 1

                List4ChildCont.Items.Add(CDate(dsHealthControlChild.Tables("HealthControlChild").Rows.Item(I)("ControlDate")).ToShortDateString)
                List4_1.Items.Add(CLng(dsHealthControlChild.Tables("HealthControlChild").Rows.Item(I)("LineCounter")))


            Next I

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Works like LoadList4 for child illnesses: each row of dsIllnessChild adds its IllnessDate as
    ''' short date text to List6ChildIll and its LineCounter to List6_1 at the same index. A row
    ''' that fails stops the loop, leaving both lists equally long.
    ''' </summary>
    Sub LoadList6()
        Dim I As Integer
        Try
            List6ChildIll.Items.Clear()
            List6_1.Items.Clear()

            For I = 0 To dsIllnessChild.Tables("IllnessChild").Rows.Count - 1

                List6ChildIll.Items.Add(CDate(dsIllnessChild.Tables("IllnessChild").Rows.Item(I)("IllnessDate")).ToShortDateString)
                List6_1.Items.Add(CLng(dsIllnessChild.Tables("IllnessChild").Rows.Item(I)("LineCounter")))


            Next I

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub


    ''' <summary>
    ''' Puts the same doctor names, from the Midwife rows ordered by name, into all four doctor combo
    ''' boxes. An item's index in any box is therefore its row index in dsMidwife.
    ''' </summary>
    Private Sub LoadDoctor()
        ' The boxes are cleared before the query, so a failed query leaves them empty rather than
        ' holding names from an earlier load.
        cboDoctorInfantVac.Items.Clear()
        cboDoctorChildVac.Items.Clear()

        cboDoctorInfantIll.Items.Clear()
        cboDoctorChildIll.Items.Clear()

        Dim I As Integer

        Try

            ' dsMidwife is filled as frmPrint.SortMidwifes fills it.
            strSql = "SELECT * FROM Midwife ORDER BY FirstName, LastName"
            Dim da As New OleDbDataAdapter(strSql, ConKids)
            ' A fresh DataSet is made so Fill does not add these rows to a table left from an
            ' earlier call; the shared field then holds exactly the rows whose order the combo
            ' boxes mirror.
            dsMidwife = New DataSet
            da.Fill(dsMidwife, "Midwife")

            For I = 0 To dsMidwife.Tables("Midwife").Rows.Count - 1

                ' First and last name are joined with two spaces, and the trailing empty string
                ' adds nothing, so every box gets identical text for row I.
                cboDoctorInfantVac.Items.Add(dsMidwife.Tables("Midwife").Rows.Item(I)("FirstName").ToString + "  " + dsMidwife.Tables("Midwife").Rows.Item(I)("LastName").ToString + "")
                cboDoctorChildVac.Items.Add(dsMidwife.Tables("Midwife").Rows.Item(I)("FirstName").ToString + "  " + dsMidwife.Tables("Midwife").Rows.Item(I)("LastName").ToString + "")

                cboDoctorInfantIll.Items.Add(dsMidwife.Tables("Midwife").Rows.Item(I)("FirstName").ToString + "  " + dsMidwife.Tables("Midwife").Rows.Item(I)("LastName").ToString + "")
                cboDoctorChildIll.Items.Add(dsMidwife.Tables("Midwife").Rows.Item(I)("FirstName").ToString + "  " + dsMidwife.Tables("Midwife").Rows.Item(I)("LastName").ToString + "")

            Next I

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Narrows dsVaccinationChild to the row whose LineCounter is the item in List5_1 at its
    ''' selected index. The dataset field is replaced, so afterwards it holds only the selected
    ''' entry instead of all the child's vaccinations. Returns True when a row came back, and False
    ''' when none matched or the conversion or query threw.
    ''' </summary>
    Private Function SelectThisVaccinationChild() As Boolean
        Try

            strSql = "SELECT * FROM VaccinationChild WHERE CLng(LineCounter) ="
            ' The selected key is converted with CLng and written into the SQL text.
            strSql = strSql + """" & CLng(List5_1.SelectedItem) & """"

            Dim da As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationChild = New DataSet
            da.Fill(dsVaccinationChild, "VaccinationChild")

            If dsVaccinationChild.Tables("VaccinationChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Loads every VaccinationChild row of the child whose number is in txtChild, which
    ''' cboChild_SelectedIndexChanged sets before calling this. It replaces the same
    ''' dsVaccinationChild field that SelectThisVaccinationChild narrows, so the list has to be
    ''' rebuilt right after this call. A non-numeric or empty txtChild makes CLng throw, and the
    ''' function then returns False.
    ''' </summary>
    Private Function SelectVaccinationChild() As Boolean
        Try

            strSql = "SELECT * FROM VaccinationChild WHERE CLng(ChildNo) ="
            strSql = strSql + """" & CLng(txtChild.Text) & """"


            Dim da As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationChild = New DataSet
            da.Fill(dsVaccinationChild, "VaccinationChild")

            If dsVaccinationChild.Tables("VaccinationChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Infant counterpart of SelectThisVaccinationChild: it takes the key from List2_1 at its
    ''' selected index and replaces dsVaccinationInfant with the matching rows. It returns True only
    ''' when at least one row came back.
    ''' </summary>
    Private Function SelectThisVaccinationInfant() As Boolean
        Try

            strSql = "SELECT * FROM VaccinationInfant WHERE CLng(LineCounter) ="
            strSql = strSql + """" & CLng(List2_1.SelectedItem) & """"

            Dim da As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationInfant = New DataSet
            da.Fill(dsVaccinationInfant, "VaccinationInfant")

            If dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Infant counterpart of SelectVaccinationChild: it fills dsVaccinationInfant with all
    ''' VaccinationInfant rows for the child number in txtChild. It returns False when there are no
    ''' rows or on any exception.
    ''' </summary>
    Private Function SelectVaccinationInfant() As Boolean
        Try

            strSql = "SELECT * FROM VaccinationInfant WHERE CLng(ChildNo) ="
            strSql = strSql + """" & CLng(txtChild.Text) & """"


            Dim da As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationInfant = New DataSet
            da.Fill(dsVaccinationInfant, "VaccinationInfant")

            If dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Applies the colors stored in the first FormSetUp row. FormBackColor goes to the form and its
    ''' tab pages, FormTextForeColor to the labels and the two check boxes, and the two Frame
    ''' columns to the six group boxes. Each stored text passes through SelectColors first. With no
    ''' FormSetUp row, nothing changes and the designer colors stay.
    ''' </summary>
    Private Sub ShowColors()

        Try

            strSql = "SELECT * FROM FormSetUp"

            Dim da As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            da.Fill(ds, "FormSetUp")

            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                ' Only row 0 is read; any further FormSetUp rows are ignored.
                With ds.Tables("FormSetUp").Rows(0)

                    ' select User Colors selected
                    Dim Col1, Col2 As String

                    Col1 = .Item("FormBackColor").ToString
                    Col2 = .Item("FormTextForeColor").ToString

                    Me.BackColor = SelectColors(Col1)


                    Label1.ForeColor = SelectColors(Col2)
                    Label2.ForeColor = SelectColors(Col2)
                    Label3.ForeColor = SelectColors(Col2)
                    Label4.ForeColor = SelectColors(Col2)
                    Label5.ForeColor = SelectColors(Col2)
                    Label6.ForeColor = SelectColors(Col2)
                    Label7.ForeColor = SelectColors(Col2)
                    Label8.ForeColor = SelectColors(Col2)
                    Label9.ForeColor = SelectColors(Col2)
                    Label10.ForeColor = SelectColors(Col2)
                    Label11.ForeColor = SelectColors(Col2)
                    Label12.ForeColor = SelectColors(Col2)
                    Label13.ForeColor = SelectColors(Col2)
                    Label14.ForeColor = SelectColors(Col2)
                    Label15.ForeColor = SelectColors(Col2)
                    Label16.ForeColor = SelectColors(Col2)
                    Label17.ForeColor = SelectColors(Col2)
                    Label18.ForeColor = SelectColors(Col2)
                    Label19.ForeColor = SelectColors(Col2)
                    Label20.ForeColor = SelectColors(Col2)
                    Label21.ForeColor = SelectColors(Col2)


                    TabPage1.BackColor = SelectColors(Col1)
                    TabPage2.BackColor = SelectColors(Col1)
                    TabPage3.BackColor = SelectColors(Col1)
                    TabPage4.BackColor = SelectColors(Col1)
                    TabPage7.BackColor = SelectColors(Col1)
                    TabPage8.BackColor = SelectColors(Col1)
                    TabPage9.BackColor = SelectColors(Col1)
                    TabPage10.BackColor = SelectColors(Col1)

                    chkInfantCalledIll.ForeColor = SelectColors(Col2)
                    chkChildCalledIll.ForeColor = SelectColors(Col2)

                    ' Group boxes take their own frame colors from separate columns rather than
                    ' the form's background and text colors.
                    GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    GroupBox2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    GroupBox3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    GroupBox4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    GroupBox5.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox5.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    GroupBox6.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    GroupBox6.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                End With

            End If

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Sets the form caption, labels, tab page titles and check box texts from the frmHealth row of
    ''' the language database that matches m_FileExt. If no row matches, it uses the English row
    ''' instead.
    ''' </summary>
    Private Sub ShowText()
        Try

            strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
            strSql = strSql + "?"


            Dim da As New OleDbDataAdapter(strSql, ConKidLang)
            ' OleDb binds ? placeholders by position, so the parameter name is only a label.
            ' Prefixing an empty string turns a Nothing m_FileExt into an empty string rather than
            ' a null value.
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", "" & m_FileExt)
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")

            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                ' No row exists for the current language, so the query is rerun for English with a
                ' new adapter and dataset.
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql + "'English'"


                da = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")

            End If
            ' Rows(0) throws when even the English row is missing. Since that happens before any
            ' assignment, the catch leaves every caption as the designer set it.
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
                Label11.Text = .Item("Label11").ToString
                Label12.Text = .Item("Label12").ToString
                Label13.Text = .Item("Label13").ToString
                Label14.Text = .Item("Label14").ToString
                Label15.Text = .Item("Label15").ToString
                Label16.Text = .Item("Label16").ToString
                Label17.Text = .Item("Label17").ToString
                Label18.Text = .Item("Label18").ToString
                Label19.Text = .Item("Label19").ToString
                Label20.Text = .Item("Label20").ToString
                Label21.Text = .Item("Label21").ToString

                TabPage1.Text = .Item("TabPage1").ToString
                TabPage2.Text = .Item("TabPage2").ToString
                TabPage3.Text = .Item("TabPage3").ToString
                TabPage4.Text = .Item("TabPage4").ToString
                TabPage7.Text = .Item("TabPage7").ToString
                TabPage8.Text = .Item("TabPage8").ToString
                TabPage9.Text = .Item("TabPage9").ToString
                TabPage10.Text = .Item("TabPage10").ToString

                chkInfantCalledIll.Text = .Item("chkInfantCalledIll").ToString
                chkChildCalledIll.Text = .Item("chkChildCalledIll").ToString

            End With

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the boolFirst check limits the loading
    ''' below to the first activation that gets through.
    ''' </summary>
    Private Sub frmHealth_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Try

            If Not boolFirst Then
                Exit Sub
            End If

            LoadMyRec()

            'frmChild
            ' HealthInfant
            ' HealthChild
            ' VaccinationInfant
            ' VaccinationChild
            ' IllnessInfant
            ' IllnessChild
            LoadDoctor()

            ShowText()
            ShowColors()

            LoadKids()

            ' boolFirst is cleared only after every step has run. If a step throws out of this
            ' method, the catch skips this line and the whole sequence runs again on the next
            ' activation.
            boolFirst = False

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub


    ''' <summary>
    ''' Writes the open entry of each of the six sections back before the form closes: health,
    ''' vaccination and illness, for both infant and child. It then calls UpdateMyRec with the form
    ''' name. There is no catch here, so an exception thrown by one of these calls leaves the
    ''' closing event.
    ''' </summary>
    Private Sub frmHealth_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        UpdateHealthInfant()
        UpdateHealthChild()
        UpdateVacInfant()
        UpdateVacChild()
        UpdateIllInfant()
        UpdateIllChild()

        UpdateMyRec("frmHealth")

    End Sub

    ''' <summary>
    ''' Deletes the selected infant health control after confirmation. The key is the LineCounter in
    ''' List1_1 at the selected index, so List1_1 must stay in step with List1InfantCont.
    ''' </summary>
    Private Sub cmdDeleteInfantCont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteInfantCont.Click

        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this infant health control ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from HealthControlInfant WHERE CLng(LineCounter) = '" & CLng(List1_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                ' The command runs on ConKids without opening it, so the connection must already
                ' be open when a delete is confirmed.
                MyCmd.ExecuteNonQuery()

            End If


            ' The requery and reload run whatever the answer, so after a delete the removed date
            ' disappears from both lists together.
            SelectHealthInfant()
            LoadList1()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    Private Sub cboChild_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Dim Recs As Boolean

        ' The entries shown are saved under the child they belong to, and the fields emptied,
        ' before txtChild changes. Each list is then loaded even when it stays empty, so no
        ' entry of the previous child remains.
        UpdateHealthInfant()
        UpdateVacInfant()
        UpdateIllInfant()
        UpdateHealthChild()
        UpdateVacChild()
        UpdateIllChild()
        ClearHealthInfant()
        ClearVacInfant()
        ClearIllInfant()
        ClearHealthChild()
        ClearVacChild()
        ClearIllChild()

        ' lstChild runs parallel to cboChild. Copying the index gives the number placed in
        ' txtChild, which every Select routine below reads, so this must happen after the saves
        ' above and before any query.
        lstChild.SelectedIndex = cboChild.SelectedIndex
        txtChild.Text = CLng(lstChild.SelectedItem)


        Try

            'HealthInfant
            ' HealthChild
            ' VaccinationInfant
            ' VaccinationChild
            ' IllnessInfant
            ' IllnessChild

            Recs = SelectHealthInfant()
            ' Each section follows the same three steps: query the child's rows, rebuild the list,
            ' then select the first date.
            LoadList1()
            ' The first entry is selected only when the query found rows. Setting SelectedIndex
            ' raises that list's SelectedIndexChanged, and for lists 1 to 3 the handlers below
            ' load the entry into the fields.
            If Recs Then
                List1InfantCont.SelectedIndex = 0
            End If
            Recs = SelectVaccinationInfant()
            LoadList2()
            If Recs Then
                List2InfantVac.SelectedIndex = 0
            End If
            Recs = SelectIllnessInfant()
            LoadList3()
            If Recs Then
                List3InfantIll.SelectedIndex = 0
            End If


            Recs = SelectHealthChild()
            LoadList4()
            If Recs Then
                List4ChildCont.SelectedIndex = 0
            End If

            Recs = SelectVaccinationChild()
            LoadList5()
            If Recs Then
                List5ChildVac.SelectedIndex = 0
            End If

            Recs = SelectIllnessChild()
            LoadList6()
            If Recs Then
                List6ChildIll.SelectedIndex = 0
            End If

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub


    ''' <summary>
    ''' Same confirm, delete and reload sequence as cmdDeleteInfantCont_Click, here for infant
    ''' vaccinations keyed by the item in List2_1.
    ''' </summary>
    Private Sub cmdDeleteInfantVac_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteInfantVac.Click
        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this infant vaccination control ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from VaccinationInfant WHERE CLng(LineCounter) = '" & CLng(List2_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                MyCmd.ExecuteNonQuery()

            End If


            SelectVaccinationInfant()
            LoadList2()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Same sequence for infant illnesses; the key comes from List3_1 at the index selected in
    ''' List3InfantIll.
    ''' </summary>
    Private Sub cmdDeleteInfantIll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteInfantIll.Click
        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this infant illness ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from IllnessInfant WHERE CLng(LineCounter) = '" & CLng(List3_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                MyCmd.ExecuteNonQuery()

            End If


            SelectIllnessInfant()
            LoadList3()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Same sequence for child health controls, keyed by List4_1 and reloaded through
    ''' SelectHealthChild and LoadList4.
    ''' </summary>
    Private Sub cmdDeleteChildCont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteChildCont.Click
        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this child health control ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from HealthControlChild WHERE CLng(LineCounter) = '" & CLng(List4_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                MyCmd.ExecuteNonQuery()

            End If


            SelectHealthChild()
            LoadList4()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for child vaccinations, keyed by List5_1; the requery refills
    ''' dsVaccinationChild with all of the child's rows before LoadList5.
    ''' </summary>
    Private Sub cmdDeleteChildVac_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteChildVac.Click
        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this child vaccination ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from VaccinationChild WHERE CLng(LineCounter) = '" & CLng(List5_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                MyCmd.ExecuteNonQuery()

            End If


            SelectVaccinationChild()
            LoadList5()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Same sequence for child illnesses, keyed by List6_1 and reloaded through SelectIllnessChild
    ''' and LoadList6.
    ''' </summary>
    Private Sub cmdDeleteChildIll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteChildIll.Click
        Dim Msg As Integer

        Msg = MessageBox.Show("Do you really want to delete this child illness ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try

            ' answer Yes
            If Msg = vbYes Then

                strSql = "DELETE * from IllnessChild WHERE CLng(LineCounter) = '" & CLng(List6_1.SelectedItem) & "'"


                Dim MyCmd = New OleDbCommand(strSql, ConKids)
                MyCmd.ExecuteNonQuery()

            End If


            SelectIllnessChild()
            LoadList6()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Prepares an empty infant health control. The shown entry is saved first, because clearing
    ''' the fields would otherwise drop its edits. The list selection is then removed so that no
    ''' existing date stays highlighted.
    ''' </summary>
    Private Sub cmdNewInfantCont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewInfantCont.Click
        Try


            UpdateHealthInfant()

            ClearHealthInfant()
            ' Deselecting raises List1InfantCont_SelectedIndexChanged when an entry was selected.
            ' That handler runs while m_NewRecord still holds its previous value, because the flag
            ' is set only afterwards.
            List1InfantCont.SelectedIndex = -1

            ' One m_NewRecord field is shared by all six New buttons rather than kept per section.
            m_NewRecord = True

            txtInfantControlDate.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Same save, clear, deselect and flag sequence as cmdNewInfantCont_Click for infant
    ''' vaccinations, ending with focus on the vaccination date.
    ''' </summary>
    Private Sub cmdNewInfantVac_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewInfantVac.Click
        Try


            UpdateVacInfant()

            ClearVacInfant()
            List2InfantVac.SelectedIndex = -1

            m_NewRecord = True

            txtInfantVacDate.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for infant illnesses, ending on the illness date field.
    ''' </summary>
    Private Sub cmdNewInfantIll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewInfantIll.Click
        Try


            UpdateIllInfant()

            ClearIllInfant()
            List3InfantIll.SelectedIndex = -1

            m_NewRecord = True

            txtInfantIllDate.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for child health controls, with the child control date focused for typing.
    ''' </summary>
    Private Sub cmdNewChildCont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewChildCont.Click
        Try


            UpdateHealthChild()

            ClearHealthChild()
            List4ChildCont.SelectedIndex = -1

            m_NewRecord = True

            txtChildControlDate.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for child vaccinations, ending with focus on txtChildVacDate.
    ''' </summary>
    Private Sub cmdNewChildVac_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewChildVac.Click
        Try


            UpdateVacChild()

            ClearVacChild()
            List5ChildVac.SelectedIndex = -1

            m_NewRecord = True

            txtChildVacDate.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub


    ''' <summary>
    ''' Same sequence for child illnesses, ending with focus on txtDateChildIll.
    ''' </summary>
    Private Sub cmdNewChildIll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewChildIll.Click
        Try


            UpdateIllChild()

            ClearIllChild()
            List6ChildIll.SelectedIndex = -1

            m_NewRecord = True

            txtDateChildIll.Focus()


        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub
    ''' <summary>
    ''' Saves and clears the fields, then copies the visible index to List1_1.
    ''' SelectThisHealthInfant reads the chosen date's key from there, and ShowHealthInfant fills
    ''' the fields from the row it finds.
    ''' </summary>
    Private Sub List1InfantCont_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1InfantCont.SelectedIndexChanged
        Try

            ' When UpdateHealthInfant returns False, the handler stops at once: the fields are not
            ' cleared and List1_1 stays on its old index.
            If Not UpdateHealthInfant() Then Exit Sub
            ClearHealthInfant()


            List1_1.SelectedIndex = List1InfantCont.SelectedIndex
            If SelectThisHealthInfant() Then
                ShowHealthInfant()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Vaccination version of the same steps. Here the clear and load run whatever UpdateVacInfant
    ''' returns.
    ''' </summary>
    Private Sub List2InfantVac_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2InfantVac.SelectedIndexChanged

        Try


            UpdateVacInfant()

            ClearVacInfant()


            ' SelectThisVaccinationInfant reads List2_1.SelectedItem, so this index copy has to
            ' come before that call.
            List2_1.SelectedIndex = List2InfantVac.SelectedIndex
            If SelectThisVaccinationInfant() Then
                ShowVacInfant()
            End If


        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Illness version. It copies the index to List3_1 before SelectThisIllnessInfant reads the
    ''' key, and shows the entry only when a row came back.
    ''' </summary>
    Private Sub List3InfantIll_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List3InfantIll.SelectedIndexChanged
        Try

            UpdateIllInfant()
            ClearIllInfant()


            List3_1.SelectedIndex = List3InfantIll.SelectedIndex
            If SelectThisIllnessInfant() Then
                ShowIllInfant()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)

        End Try

    End Sub

End Class
