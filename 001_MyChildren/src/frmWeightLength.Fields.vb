' Keeps the weight and length of each child at birth and at twelve monthly check-ups, reading and
' writing the tables of the OleDb connection ConKids, with captions from ConKidLang. On first
' activation the form loads MyRecord, the unit lists, captions and colours, then fills the child
' list, which selects the remembered child. Choosing a child saves the shown row, clears the
' boxes, turns the combo index into a ChildNo through lstChild and reloads the row. txtChild holds
' the current ChildNo, the key every query and update uses; strSql and the datasets are shared
' across methods. Closing the form saves the row again.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmWeightLength
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dsBirth with the Birth rows whose ChildNo matches txtChild and reports whether any
    ''' came back. A txtChild that CLng cannot convert, or any database error, ends in the Catch and
    ''' gives False, so callers treat failure like a missing record.
    ''' </summary>
    Function SelectBirth() As Boolean
        Try
            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            ' The number is put between double quotes, so txtChild "7" gives: SELECT * FROM Birth
            ' WHERE CLng(ChildNo) ="7".
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim daBirth As New OleDbDataAdapter(strSql, ConKids)
            dsBirth = New DataSet
            daBirth.Fill(dsBirth, "Birth")
            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function    'End of function SelectBirth
    ''' <summary>
    ''' Same pattern as SelectBirth for WeightLength. Row 0 of the new dsWeightLength is what
    ''' ShowFields shows and what the guard in UpdateFields checks.
    ''' </summary>
    Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM WeightLength WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim daWeight As New OleDbDataAdapter(strSql, ConKids)
            dsWeightLength = New DataSet
            daWeight.Fill(dsWeightLength, "WeightLength")
            If dsWeightLength.Tables("WeightLength").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function    'End of function SelectChild()
    ''' <summary>
    ''' Only row 0 of FormSetUp is used. With no rows, the form keeps the colours set in the
    ''' designer. Each colour is stored as a string and turned into a Color by SelectColors.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daColors As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColors As New DataSet
            daColors.Fill(dsColors, "FormSetUp")
            Dim strFormBackColor As String
            Dim strFormTextForeColor As String
            If dsColors.Tables("FormSetUp").Rows.Count > 0 Then
                Dim drColors As DataRow = dsColors.Tables("FormSetUp").Rows(0)
                strFormBackColor = drColors.Item("FormBackColor").ToString
                strFormTextForeColor = drColors.Item("FormTextForeColor").ToString
                Me.BackColor = SelectColors(strFormBackColor)
                Label1.ForeColor = SelectColors(strFormTextForeColor)
                Label2.ForeColor = SelectColors(strFormTextForeColor)
                Label3.ForeColor = SelectColors(strFormTextForeColor)
                Label4.ForeColor = SelectColors(strFormTextForeColor)
                Label5.ForeColor = SelectColors(strFormTextForeColor)
                Label6.ForeColor = SelectColors(strFormTextForeColor)
                Label7.ForeColor = SelectColors(strFormTextForeColor)
                Label8.ForeColor = SelectColors(strFormTextForeColor)
                Label9.ForeColor = SelectColors(strFormTextForeColor)
                Label10.ForeColor = SelectColors(strFormTextForeColor)
                Label11.ForeColor = SelectColors(strFormTextForeColor)
                Label12.ForeColor = SelectColors(strFormTextForeColor)
                Label13.ForeColor = SelectColors(strFormTextForeColor)
                Label14.ForeColor = SelectColors(strFormTextForeColor)
                Label15.ForeColor = SelectColors(strFormTextForeColor)
                Label16.ForeColor = SelectColors(strFormTextForeColor)
                Label17.ForeColor = SelectColors(strFormTextForeColor)
                Label18.ForeColor = SelectColors(strFormTextForeColor)
                Label19.ForeColor = SelectColors(strFormTextForeColor)
                Label20.ForeColor = SelectColors(strFormTextForeColor)
                Label21.ForeColor = SelectColors(strFormTextForeColor)
                Label22.ForeColor = SelectColors(strFormTextForeColor)
                Label23.ForeColor = SelectColors(strFormTextForeColor)
                Label24.ForeColor = SelectColors(strFormTextForeColor)
                Label25.ForeColor = SelectColors(strFormTextForeColor)
                Label26.ForeColor = SelectColors(strFormTextForeColor)
                Label27.ForeColor = SelectColors(strFormTextForeColor)
                Label28.ForeColor = SelectColors(strFormTextForeColor)
                Label29.ForeColor = SelectColors(strFormTextForeColor)
                Label30.ForeColor = SelectColors(strFormTextForeColor)
                Label31.ForeColor = SelectColors(strFormTextForeColor)
                Label32.ForeColor = SelectColors(strFormTextForeColor)
                Label33.ForeColor = SelectColors(strFormTextForeColor)
                Label34.ForeColor = SelectColors(strFormTextForeColor)
                Label35.ForeColor = SelectColors(strFormTextForeColor)
                Label36.ForeColor = SelectColors(strFormTextForeColor)
                Label37.ForeColor = SelectColors(strFormTextForeColor)
                Label38.ForeColor = SelectColors(strFormTextForeColor)
                Label39.ForeColor = SelectColors(strFormTextForeColor)

                lblChild.ForeColor = SelectColors(strFormTextForeColor)     'Child No
                ' Frames take their own foreground and background columns, while the tab pages
                ' below follow the form's back colour.
                Frame1.ForeColor = SelectColors(drColors.Item("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(drColors.Item("FrameBackgroundColor").ToString)
                Frame2.ForeColor = SelectColors(drColors.Item("FrameForegroundColor").ToString)
                Frame2.BackColor = SelectColors(drColors.Item("FrameBackgroundColor").ToString)
                TabPage1.BackColor = SelectColors(strFormBackColor)
                TabPage2.BackColor = SelectColors(strFormBackColor)
                TabPage3.BackColor = SelectColors(strFormBackColor)
                TabPage4.BackColor = SelectColors(strFormBackColor)
                TabPage5.BackColor = SelectColors(strFormBackColor)
                TabPage6.BackColor = SelectColors(strFormBackColor)
                TabPage7.BackColor = SelectColors(strFormBackColor)
                TabPage8.BackColor = SelectColors(strFormBackColor)
                TabPage9.BackColor = SelectColors(strFormBackColor)
                TabPage10.BackColor = SelectColors(strFormBackColor)
                TabPage11.BackColor = SelectColors(strFormBackColor)
                TabPage12.BackColor = SelectColors(strFormBackColor)
                TabPage13.BackColor = SelectColors(strFormBackColor)
                drColors = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' dsMyRec is read at row 0 by LoadKids, so this must run first; the Activated handler keeps
    ''' that order.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim daMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            daMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Captions from the frmWeightLength row for m_FileExt, else the English row. Each column is
    ''' named after its control: Label1 to Label39 and TabPage1 to TabPage13.
    ''' </summary>
    Private Sub ShowText()
        Try
            ' OleDb matches ? placeholders by position, so the parameter name is only a label.
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the parameter always
            ' has a value.
            strSql = "SELECT * FROM frmWeightLength WHERE CStr(MyLanguage) = ?"
            Dim daLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            daLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmWeightLength WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                daLanguage.Fill(dsLanguage, "Language")
            End If

            ' If even the English row is missing, Rows(0) throws, and the Catch leaves the
            ' designer captions in place.
            Dim drLanguage As DataRow = dsLanguage.Tables("Language").Rows(0)
            Me.Text = drLanguage.Item("Form").ToString
            Frame1.Text = drLanguage.Item("Frame1").ToString
            Frame2.Text = drLanguage.Item("Frame2").ToString
            lblChild.Text = drLanguage.Item("lblChild").ToString
            Dim i As Integer
            ' Find searches nested containers (True) because the labels sit on tab pages. Taking
            ' (0) needs each control and each column to exist; one missing name throws and leaves
            ' the remaining captions unchanged.
            For i = 1 To 39
                Me.Controls.Find("Label" & i, True)(0).Text = drLanguage.Item("Label" & i).ToString
            Next i
            For i = 1 To 13
                Me.Controls.Find("TabPage" & i, True)(0).Text = drLanguage.Item("TabPage" & i).ToString
            Next i
            drLanguage = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The unit lists keep only the DimWeight and DimLength rows of the screen language, as in
    ''' frmBirth.LoadDimensions. A saved unit outside the list still shows as text.
    ''' </summary>
    Private Sub LoadDimensions()
        Dim x As Integer
        Try
            ' Each list is cleared before it is refilled, so it holds only the rows of this load.
            ' The ORDER BY of the query gives the order of the items.
            cboWeight.Items.Clear()
            strSql = "SELECT * FROM DimWeight ORDER BY WeightDim"
            Dim daDim As New OleDbDataAdapter(strSql, ConKids)
            dsDimWeight = New DataSet
            daDim.Fill(dsDimWeight, "DimWeight")
            For x = 0 To dsDimWeight.Tables("DimWeight").Rows.Count - 1
                ' A row is kept only when its language column equals m_FileExt exactly, as a
                ' string.
                If dsDimWeight.Tables("DimWeight").Rows(x).Item("WeightLanguage").ToString = m_FileExt Then
                    cboWeight.Items.Add(dsDimWeight.Tables("DimWeight").Rows(x).Item("WeightDim").ToString)
                End If
            Next
            cboHeight.Items.Clear()
            strSql = "SELECT * FROM DimLength ORDER BY LengthDim"
            daDim = New OleDbDataAdapter(strSql, ConKids)
            dsDimLength = New DataSet
            daDim.Fill(dsDimLength, "DimLength")
            For x = 0 To dsDimLength.Tables("DimLength").Rows.Count - 1
                If dsDimLength.Tables("DimLength").Rows(x).Item("LengthLanguage").ToString = m_FileExt Then
                    cboHeight.Items.Add(dsDimLength.Tables("DimLength").Rows(x).Item("LengthDim").ToString)
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one is index i in the
    ''' other. MyRecord's child is then chosen, which shows its row.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim daChildren As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            daChildren.Fill(dsChildren, "Children")
            For x As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                ' lstChild stores each ChildNo as a Long. The selection handler copies it into
                ' txtChild.
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(x).Item("ChildNo")))
            Next
            ' Setting cboChild.Text to a name in the list selects that item and raises
            ' SelectedIndexChanged. At this point no WeightLength row is loaded, so the
            ' UpdateFields call at the start of that handler exits without writing.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The text boxes of check-up N (0 = birth, 1 to 12 = months) are txtNDate, txtNWeight and
    ''' txtNHeight (txt2height in lower case; Find ignores case).
    ''' </summary>
    Private Function Box(ByVal N As Integer, ByVal strWhat As String) As Control
        ' For example, Box(3, "Weight") returns txt3Weight. Taking (0) on an empty result throws
        ' when no box has that name.
        Return Me.Controls.Find("txt" & N & strWhat, True)(0)
    End Function

    ''' <summary>
    ''' Weight and height are reset to "0", not empty. IsNumeric accepts "0", so UpdateFields writes
    ''' 0 for these boxes rather than ''.
    ''' </summary>
    Private Sub ClearFields()
        For i As Integer = 0 To 12
            Box(i, "Date").Text = ""
            Box(i, "Weight").Text = "0"
            Box(i, "Height").Text = "0"
        Next i
        cboWeight.Text = ""
        cboHeight.Text = ""
    End Sub

    ''' <summary>
    ''' Shows row 0 of dsWeightLength (SelectChild). The height boxes show the Length columns.
    ''' </summary>
    Private Sub ShowFields()
        Try
            ' Column names are built from the check-up number, so i = 5 reads 5Date, 5Weight and
            ' 5Length.
            With dsWeightLength.Tables("WeightLength").Rows(0)
                For i As Integer = 0 To 12
                    ' A value that is not a date, such as a null, leaves the box unchanged.
                    ' Callers run ClearFields first, so the box stays blank.
                    If IsDate(.Item(i & "Date")) Then Box(i, "Date").Text = CDate(.Item(i & "Date")).ToShortDateString
                    ' A null weight or length shows as empty text, because ToString of DBNull is
                    ' empty.
                    Box(i, "Weight").Text = .Item(i & "Weight").ToString
                    Box(i, "Height").Text = .Item(i & "Length").ToString
                Next i
                cboWeight.Text = .Item("WeightDim").ToString
                cboHeight.Text = .Item("LengthDim").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The birth tab from the child's Birth record (SelectBirth): date, weight, length and units.
    ''' </summary>
    Private Sub ShowBirth()
        Try
            ' ShowBirth runs after ShowFields in cmdBirthNew_Click. It overwrites check-up 0 and
            ' both unit combos, so the Birth record's units win over those in WeightLength.
            With dsBirth.Tables("Birth").Rows(0)
                If IsDate(.Item("BirthDate")) Then txt0Date.Text = CDate(.Item("BirthDate")).ToShortDateString
                txt0Weight.Text = .Item("BabyWeight").ToString
                txt0Height.Text = .Item("BabyLength").ToString
                cboWeight.Text = .Item("BabyWeightDim").ToString
                cboHeight.Text = .Item("BabyLengthDim").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the shown values to the child's WeightLength row. A box that holds no date or no
    ''' number is written as '' (empty), so one empty box does not stop the others being saved.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            ' Only a row that is shown is written back: before the first child is shown, or for a
            ' child without a row, there is nothing to save and the boxes are empty.
            If dsWeightLength Is Nothing OrElse dsWeightLength.Tables("WeightLength").Rows.Count = 0 Then Exit Sub
            ' This command text is replaced before the command runs. The command only borrows
            ' ConKids, which must already be open.
            Dim cmd As New OleDbCommand("Select * from WeightLength")
            cmd.Connection = ConKids
            strSql = "UPDATE WeightLength SET "
            For i As Integer = 0 To 12
                ' Column names start with a digit, so they need brackets. For i = 0 this adds
                ' "[0Date] = ?,[0Weight] = ?,[0Length] = ?,". Parameters are added in that same
                ' order, because OleDb binds them by position: 13 × 3 + 3 = 42 in all.
                strSql = strSql & "[" & i & "Date] = ?,[" & i & "Weight] = ?,[" & i & "Length] = ?,"
                If IsDate(Box(i, "Date").Text) Then
                    ' The date is written as a short-date string in the current culture's format.
                    cmd.Parameters.AddWithValue("@" & i & "Date", CDate(Box(i, "Date").Text).ToShortDateString)
                Else
                    cmd.Parameters.AddWithValue("@" & i & "Date", "")
                End If
                If IsNumeric(Box(i, "Weight").Text) Then
                    cmd.Parameters.AddWithValue("@" & i & "Weight", CDbl(Box(i, "Weight").Text))
                Else
                    cmd.Parameters.AddWithValue("@" & i & "Weight", "")
                End If
                If IsNumeric(Box(i, "Height").Text) Then
                    cmd.Parameters.AddWithValue("@" & i & "Length", CDbl(Box(i, "Height").Text))
                Else
                    cmd.Parameters.AddWithValue("@" & i & "Length", "")
                End If
            Next i
            ' The trailing comma left by the loop is closed by the WeightDim clause. The WHERE
            ' clause matches every WeightLength row with the number in txtChild, so txtChild must
            ' still hold the shown child's number.
            cmd.CommandText = strSql & "[WeightDim] = ?,[LengthDim] = ? WHERE [ChildNo] = ?"
            cmd.Parameters.AddWithValue("@WeightDim", cboWeight.Text)
            cmd.Parameters.AddWithValue("@LengthDim", cboHeight.Text)
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The setup runs on the first activation only.
    ''' </summary>
    Private Sub frmWeightLength_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Activated fires each time the form regains focus, so boolFirst limits the setup to
            ' the first activation.
            If Not boolFirst Then Exit Sub
            ' LoadMyRec must come before LoadKids, because LoadKids reads dsMyRec. Each loader
            ' catches its own errors, so one failing step does not stop the later ones or the flag
            ' being cleared.
            LoadMyRec()
            LoadDimensions()
            ShowText()
            ShowColors()
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmWeightLength_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shown row is saved before UpdateMyRec is told the form's name.
        UpdateFields()
        UpdateMyRec("frmWeightLength")
    End Sub

    ''' <summary>
    ''' The shown row is saved under the old txtChild before txtChild takes the new ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            ' The combo and the hidden list are parallel, so the same index gives the chosen
            ' child's ChildNo.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ' A child with no WeightLength row keeps the cleared boxes until cmdBirthNew creates
            ' one.
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the child's WeightLength row, as frmBirth's New does for Birth (without checking for
    ''' one already there), and fills the birth tab from the Birth record when there is one.
    ''' </summary>
    Private Sub cmdBirthNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBirthNew.Click
        Try
            ' The current child's row is saved first, so switching to a new record loses no edits.
            UpdateFields()
            ClearFields()
            Dim cmd As New OleDbCommand("Select * from WeightLength")
            cmd.Connection = ConKids
            ' Only ChildNo is inserted; every other column takes the table's default.
            cmd.CommandText = "INSERT INTO WeightLength (ChildNo) Values(?)"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
            If SelectChild() Then ShowFields()
            ' SelectBirth uses the same txtChild, so the birth tab is filled only when that child
            ' has a Birth record.
            If SelectBirth() Then ShowBirth()
            ' The view returns to the first tab, where the birth values are shown.
            TabControl1.SelectedTab = TabPage1
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdBirthDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBirthDelete.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this Weight / Height record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' MsgBoxResult.Yes and DialogResult.Yes share the value 6, so the comparison matches
            ' the Yes button. No and Cancel do nothing.
            If intMyMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from WeightLength WHERE CLng(ChildNo) = ?"
                Dim cmd As New OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                ' dsWeightLength still holds the deleted row, so a later UpdateFields passes its
                ' guard and runs an UPDATE that matches no row.
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            ' frmHelp's Label1 receives this form's name before the help form is shown.
            .Label1.Text = "frmWeightLength"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Each date box txtNDate shares its place with the hidden picker dpNDate on the same tab.
    ''' </summary>
    Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt0Date.MouseDown, txt1Date.MouseDown, txt2Date.MouseDown, txt3Date.MouseDown, txt4Date.MouseDown, txt5Date.MouseDown, txt6Date.MouseDown, txt7Date.MouseDown, txt8Date.MouseDown, txt9Date.MouseDown, txt10Date.MouseDown, txt11Date.MouseDown, txt12Date.MouseDown
        Dim txtDate As Control = sender
        txtDate.Visible = False
        ' Mid(name, 4) drops "txt", so txt10Date becomes "10Date" and the picker dp10Date is
        ' looked up among the same parent's controls only.
        txtDate.Parent.Controls("dp" & Mid(txtDate.Name, 4)).Visible = True
        ' Text that is not a date leaves the picker at its current value.
        If IsDate(txtDate.Text) Then CType(txtDate.Parent.Controls("dp" & Mid(txtDate.Name, 4)), DateTimePicker).Value = CDate(txtDate.Text)
    End Sub

    Private Sub dpDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dp0Date.LostFocus, dp1Date.LostFocus, dp2Date.LostFocus, dp3Date.LostFocus, dp4Date.LostFocus, dp5Date.LostFocus, dp6Date.LostFocus, dp7Date.LostFocus, dp8Date.LostFocus, dp9Date.LostFocus, dp10Date.LostFocus, dp11Date.LostFocus, dp12Date.LostFocus
        Dim dpDate As DateTimePicker = sender
        ' Mid(name, 3) drops "dp", so dp10Date finds txt10Date on the same tab.
        Dim txtDate As Control = dpDate.Parent.Controls("txt" & Mid(dpDate.Name, 3))
        ' The picker's value always overwrites the box, so opening a picker on an empty box and
        ' leaving it fills in the picker's date.
        txtDate.Text = dpDate.Value.ToShortDateString
        dpDate.Visible = False
        txtDate.Visible = True
    End Sub

End Class
