Imports System.Data.OleDb

Partial Public Class frmUser
    Inherits System.Windows.Forms.Form

    Private Sub ShowFields()
        Try
            ' Only the first row of MyRecord is shown. If the table is empty, Rows(0) throws, and
            ' all fields keep whatever they held before.
            With dsMyRec.Tables("MyRecord").Rows(0)

                ' ToString turns a DBNull into an empty string, so a missing value shows as a
                ' blank field.
                txtMotherFirstName.Text = .Item("MotherFirstName").ToString & ""
                txtMotherLastName.Text = .Item("MotherLastName").ToString & ""
                txtFatherFirstName.Text = .Item("FatherFirstName").ToString & ""
                txtFatherLastName.Text = .Item("FatherLastName").ToString & ""

                txtAddress1.Text = .Item("Address1").ToString & ""
                txtAddress2.Text = .Item("Address2").ToString & ""
                txtZip.Text = .Item("Zip").ToString & ""
                txtTown.Text = .Item("Town").ToString & ""
                txtCounty.Text = .Item("County").ToString & ""
                txtCountry.Text = .Item("Country").ToString & ""

                txtPhone.Text = .Item("Telefon").ToString & ""
                txtFax.Text = .Item("Fax").ToString & ""
                cboLanguageScreen.Text = .Item("LanguageScreen").ToString & ""
                cboLanguagePrint.Text = .Item("LanguagePrint").ToString & ""

                cboCurrency.Text = .Item("Currency").ToString & ""
                ' CBool throws on a null UseWord or UseWordView. The catch then skips the rest of
                ' this block, so EMail and SMTP server keep their previous contents.
                If CBool(.Item("UseWord")) Then
                    Check1.Checked = True
                Else
                    Check1.Checked = False
                End If

                If CBool(.Item("UseWordView")) Then
                    Check5.Checked = True
                Else
                    Check5.Checked = False
                End If

                txtEmail.Text = .Item("EMail").ToString & ""

                txtSMTPServer.Text = .Item("SMPTServerName").ToString & ""
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try
    End Sub
    Private Sub UpdateFields()
        Dim cmdUpdate As OleDbCommand

        Try
            cmdUpdate = New OleDbCommand("Select * from MyRecord")
            With cmdUpdate
                .Connection = ConKids
                ' OleDb binds the question marks by position, not by name, so the AddWithValue
                ' calls below must stay in exactly the same order as the placeholders here. A new
                ' column has to be added at the same place in both lists.
                .CommandText = "UPDATE MyRecord SET MotherFirstName = ?, MotherLastName = ?, FatherFirstName = ?, FatherLastName = ?, Address1 = ?, Address2 = ?, Zip = ?, Town = ?, County = ?, Country = ?, Telefon = ?, Fax = ?, LanguageScreen = ?, LanguagePrint = ?, [Currency] = ?, UseWord = ?, UseWordView = ?, [EMail] = ?, SMPTServerName = ? WHERE LineCounter = ?"
                .Parameters.AddWithValue("@MotherFirstName", txtMotherFirstName.Text)
                .Parameters.AddWithValue("@MotherLastName", txtMotherLastName.Text)
                .Parameters.AddWithValue("@FatherFirstName", txtFatherFirstName.Text)
                .Parameters.AddWithValue("@FatherLastName", txtFatherLastName.Text)
                .Parameters.AddWithValue("@Address1", txtAddress1.Text)
                .Parameters.AddWithValue("@Address2", txtAddress2.Text)
                .Parameters.AddWithValue("@Zip", txtZip.Text)
                .Parameters.AddWithValue("@Town", txtTown.Text)
                .Parameters.AddWithValue("@County", txtCounty.Text)
                .Parameters.AddWithValue("@Country", txtCountry.Text)
                .Parameters.AddWithValue("@Telefon", txtPhone.Text)
                .Parameters.AddWithValue("@Fax", txtFax.Text)
                .Parameters.AddWithValue("@LanguageScreen", cboLanguageScreen.Text)
                .Parameters.AddWithValue("@LanguagePrint", cboLanguagePrint.Text)
                .Parameters.AddWithValue("@[Currency]", cboCurrency.Text)
                ' CBool of a CheckState gives False only for Unchecked. Checked and Indeterminate
                ' both store True.
                .Parameters.AddWithValue("@UseWord", CBool(Check1.CheckState))
                .Parameters.AddWithValue("@UseWordView", CBool(Check5.CheckState))
                .Parameters.AddWithValue("@[EMail]", txtEmail.Text)
                ' The column name SMPTServerName is spelled differently from the control name and
                ' must match the table as it stands.
                .Parameters.AddWithValue("@SMPTServerName", txtSMTPServer.Text)
                ' Only the row with LineCounter 1 is updated. If no such row exists,
                ' ExecuteNonQuery affects nothing and no error is raised.
                .Parameters.AddWithValue("@LineCounter", 1)

                ' The command does not open ConKids, so it must already be open when this runs.
                ' Any failure is only written to the debug output, and the caller cannot tell that
                ' nothing was saved.
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try
    End Sub
    Private Sub ShowColors()
        Dim strFormBackColor As String
        Dim strFormForeColor As String
        Dim daColor As OleDbDataAdapter
        Dim dsColor As DataSet
        Try
            ' strSql is not declared in this method, so this assignment overwrites whatever value
            ' it held before.
            strSql = "SELECT * FROM FormSetUp"
            daColor = New OleDbDataAdapter(strSql, ConKids)
            dsColor = New DataSet
            daColor.Fill(dsColor, "FormSetUp")

            ' Only the first row of FormSetUp is used. An empty table leaves the form in its
            ' default colours.
            If dsColor.Tables("FormSetUp").Rows.Count > 0 Then
                With dsColor.Tables("FormSetUp").Rows(0)

                    strFormBackColor = .Item("FormBackColor").ToString
                    strFormForeColor = .Item("FormTextForeColor").ToString

                    ' SelectColors turns the stored colour name into a Color. The form background
                    ' is also reused for the tab pages below.
                    Me.BackColor = SelectColors(strFormBackColor)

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
                    ' These labels read FormTextForeColor again from the row. It is the same value
                    ' as strFormForeColor.
                    Label21.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label22.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label23.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label24.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label25.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label26.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label27.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label28.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label29.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label59.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label60.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label61.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label62.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label63.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label64.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label65.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label66.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label67.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label68.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label69.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label70.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label71.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label72.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label73.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)

                    lblWarning.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)

                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame6.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame6.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)

                    TabPage1.BackColor = SelectColors(strFormBackColor)
                    TabPage3.BackColor = SelectColors(strFormBackColor)
                    TabPage4.BackColor = SelectColors(strFormBackColor)
                    TabPage5.BackColor = SelectColors(strFormBackColor)

                    cmdDefault.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ' Button and toolbar images are taken from frmMyChildren through its My.Forms
                    ' default instance, which creates that form if it does not exist yet.
                    cmdDefault.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
                    cmdButtonSetUp.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    cmdButtonSetUp.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image

                    ToolStripStatusLabel1.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ToolStripStatusLabel1.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
                    ToolStripStatusLabel2.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ToolStripStatusLabel2.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image

                    ToolStrip1.BackgroundImage = My.Forms.frmMyChildren.picToolstripBackPicture.Image
                    ' The toolbar text uses the form text colour, not ButtonForeColor.
                    ToolStrip1.ForeColor = SelectColors(strFormForeColor)

                End With
            End If
        Catch ex As Exception
            ' An exception part way through leaves some controls recoloured and the rest
            ' unchanged.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try
    End Sub
    Private Sub ReadText()
        Dim strTmp As String
        Dim daLanguage As OleDbDataAdapter
        Dim dsLanguage As DataSet
        Try
            'Hier werden alle Texte der Form mit Hilfe der Sprachdatenbank 
            'im eingestellten Kode gelesen
            strSql = "SELECT * FROM frmUser WHERE CStr(MyLanguage) = ?"
            ' m_FileExt is the language key. The column is compared through CStr, so the key must
            ' match the stored value as text.
            strTmp = m_FileExt & ""

            daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", strTmp)
            dsLanguage = New DataSet

            daLanguage.Fill(dsLanguage, "Language")

            'Falls es keinen Eintrag in der Sprachdatenbank gibt wird die
            'Englische aus gelesen
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                ' The first adapter and data set are disposed before new ones are built for the
                ' English query.
                dsLanguage.Dispose()
                dsLanguage = Nothing
                daLanguage.Dispose()
                daLanguage = Nothing

                ' This query runs only when the chosen language has no row. English is a fixed
                ' literal here, so it needs no parameter.
                strSql = "SELECT * FROM frmUser WHERE CStr(MyLanguage) ="
                strTmp = "'English'"
                strSql = strSql & strTmp

                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet

                daLanguage.Fill(dsLanguage, "Language")
            End If

            'Es wird der Text in die Lable bzw. Menüs geschrieben
            With dsLanguage.Tables("Language").Rows(0)
                ' Each control name must match a column of the same name in the frmUser language
                ' table. A missing column throws, and every text after it stays unset.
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

                Label21.Text = .Item("Label21").ToString
                Label22.Text = .Item("Label22").ToString
                Label23.Text = .Item("Label23").ToString
                Label24.Text = .Item("Label24").ToString
                Label25.Text = .Item("Label25").ToString
                Label26.Text = .Item("Label26").ToString
                Label27.Text = .Item("Label27").ToString
                Label28.Text = .Item("Label28").ToString
                Label29.Text = .Item("Label29").ToString
                Label59.Text = .Item("Label59").ToString
                Label60.Text = .Item("Label60").ToString
                Label61.Text = .Item("Label61").ToString
                Label62.Text = .Item("Label62").ToString
                Label63.Text = .Item("Label63").ToString
                Label65.Text = .Item("Label65").ToString
                Label66.Text = .Item("Label66").ToString
                Label67.Text = .Item("Label67").ToString
                Label68.Text = .Item("Label68").ToString
                Label69.Text = .Item("Label69").ToString
                Label70.Text = .Item("Label70").ToString
                Label71.Text = .Item("Label71").ToString
                Label72.Text = .Item("Label72").ToString
                Label73.Text = .Item("Label73").ToString
                lblWarning.Text = .Item("lblWarning").ToString

                TabPage1.Text = .Item("TabPage1").ToString
                TabPage3.Text = .Item("TabPage3").ToString
                TabPage4.Text = .Item("TabPage4").ToString
                TabPage5.Text = .Item("TabPage5").ToString

                Frame4.Text = .Item("Frame4").ToString

                cmdDefault.Text = .Item("cmdDefault").ToString
                cmdButtonSetUp.Text = .Item("cmdButtonSetUp").ToString

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try
    End Sub


End Class
