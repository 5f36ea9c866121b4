' Edits the program's single user record, the form colour set-up and the stored background
' pictures, and shows this form's texts in the chosen screen language. frmUser_Load reads MyRecord
' into the shared dsMyRec, reads the language texts and colours, and fills the language, child,
' picture and colour lists. Only after that does it clear boolFirst, so the screen-language
' handler stops ignoring changes. The edits stay in the controls until FormClosing writes MyRecord
' and FormSetUp back through ConKids, both times to the row whose LineCounter is 1. Background
' pictures differ: renames, new records, deletions and picture bytes are written to ButtonPictures
' as they happen, keyed by the ID that List3_1 holds at the same index as List3. Of the catch
' blocks, only UpdateFields' also tells the user about a failure.
Imports System.Data.OleDb
Imports System.Media

Partial Public Class frmUser
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first row of dsMyRec's MyRecord table into the controls, so LoadMyRec must have
    ''' run first. A null text column shows as empty because DBNull.ToString gives an empty string.
    ''' The exception is caught if the table or row is missing, or if UseWord or UseWordView is null
    ''' and CBool cannot convert it. Every control after the failing line then keeps its previous
    ''' text.
    ''' </summary>
    Private Sub ShowFields()
        Try
            With dsMyRec.Tables("MyRecord").Rows(0)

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
                If CBool(.Item("UseWord")) Then
                    Check1.Checked = True
                Else
                    Check1.Checked = False
                End If

                ' Setting Check5 also raises Check5_CheckedChanged, which shows or hides Label29
                ' to match the stored value.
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
    ''' <summary>
    ''' Writes the values in the controls back to MyRecord and is called from FormClosing. OleDb
    ''' parameters are positional, so the names given to AddWithValue are only labels. Their order
    ''' must match the ? marks in the UPDATE statement.
    ''' </summary>
    Private Sub UpdateFields()
        Dim cmdUpdate As OleDbCommand

        Try
            ' The SELECT text given to the constructor is replaced by the UPDATE assigned to
            ' CommandText before anything runs.
            cmdUpdate = New OleDbCommand("Select * from MyRecord")
            With cmdUpdate
                .Connection = ConKids
                .CommandText = "UPDATE MyRecord SET MotherFirstName = ?, MotherLastName = ?, FatherFirstName = ?, FatherLastName = ?, Address1 = ?, Address2 = ?, Zip = ?, Town = ?, County = ?, Country = ?, Telefon = ?, Fax = ?, LanguageScreen = ?, LanguagePrint = ?, [Currency] = ?, UseWord = ?, UseWordView = ?, [EMail] = ?, SMPTServerName = ?, ChildID = ?, ChildName = ? WHERE LineCounter = ?"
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
                ' CBool of the CheckState enum is True for any non-zero state: Unchecked (0)
                ' stores False, while Checked (1) and Indeterminate (2) both store True.
                .Parameters.AddWithValue("@UseWord", CBool(Check1.CheckState))
                .Parameters.AddWithValue("@UseWordView", CBool(Check5.CheckState))
                .Parameters.AddWithValue("@[EMail]", txtEmail.Text)
                .Parameters.AddWithValue("@SMPTServerName", txtSMTPServer.Text)
                ' The preferred child: lstChild holds the ChildNo at the index of the name in cboChild.
                .Parameters.AddWithValue("@ChildID", CLng(lstChild.SelectedItem))
                ' If no child is selected, lstChild.SelectedItem is Nothing and CLng turns it into
                ' 0. ChildID is then saved as 0, while ChildName keeps whatever text cboChild
                ' shows.
                .Parameters.AddWithValue("@ChildName", cboChild.Text)
                ' Only the row whose LineCounter is 1 is updated; if no such row exists, the
                ' statement changes nothing and raises no error.
                .Parameters.AddWithValue("@LineCounter", 1)

                ' The command does not open ConKids, so it must already be open when this runs.
                ' Any failure is written to the debug output and shown to the user, so the user
                ' knows that nothing was saved.
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first FormSetUp row and passes its colour names through SelectColors to colour the
    ''' form, labels, frames, tab pages, buttons and status labels. With no FormSetUp row nothing
    ''' changes. Any failure, such as a missing column, is caught and stops the colouring at that
    ''' line, so the remaining controls stay as they were.
    ''' </summary>
    Private Sub ShowColors()
        Dim strFormBackColor As String
        Dim strFormForeColor As String
        Dim daColor As OleDbDataAdapter
        Dim dsColor As DataSet
        Try
            strSql = "SELECT * FROM FormSetUp"
            daColor = New OleDbDataAdapter(strSql, ConKids)
            dsColor = New DataSet
            ' Fill creates the FormSetUp table even when the query returns no rows, so the
            ' Rows.Count check can run on an empty table.
            daColor.Fill(dsColor, "FormSetUp")

            If dsColor.Tables("FormSetUp").Rows.Count > 0 Then
                With dsColor.Tables("FormSetUp").Rows(0)

                    ' The form background and text colour names are read once and reused for the
                    ' first labels, the tab pages and the tool strip.
                    strFormBackColor = .Item("FormBackColor").ToString
                    strFormForeColor = .Item("FormTextForeColor").ToString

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

                    ' Frames take their own pair of colours, so they can differ from the form
                    ' behind them.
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
                    ' The button and status label backgrounds use the pictures held by
                    ' frmMyChildren's picture boxes, not rows read from ButtonPictures here.
                    cmdDefault.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
                    cmdButtonSetUp.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    cmdButtonSetUp.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image

                    ToolStripStatusLabel1.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ToolStripStatusLabel1.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
                    ToolStripStatusLabel2.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ToolStripStatusLabel2.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image

                    ToolStrip1.BackgroundImage = My.Forms.frmMyChildren.picToolstripBackPicture.Image
                    ToolStrip1.ForeColor = SelectColors(strFormForeColor)

                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads this form's texts for the language in m_FileExt from the frmUser table of the language
    ''' database (ConKidLang), whose columns are named after the controls they fill. If no row
    ''' matches, the English row is used. If that is missing too, Rows(0) throws, the catch ends the
    ''' routine and the controls keep their current texts.
    ''' </summary>
    Private Sub ReadText()
        Dim strTmp As String
        Dim daLanguage As OleDbDataAdapter
        Dim dsLanguage As DataSet
        Try
            'Hier werden alle Texte der Form mit Hilfe der Sprachdatenbank 
            'im eingestellten Kode gelesen
            strSql = "SELECT * FROM frmUser WHERE CStr(MyLanguage) = ?"
            ' Appending an empty string gives an empty key instead of Nothing when m_FileExt has
            ' not been set.
            strTmp = m_FileExt & ""

            daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", strTmp)
            dsLanguage = New DataSet

            daLanguage.Fill(dsLanguage, "Language")

            'Falls es keinen Eintrag in der Sprachdatenbank gibt wird die
            'Englische aus gelesen
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                ' The first adapter and data set are released before the English lookup replaces
                ' them.
                dsLanguage.Dispose()
                dsLanguage = Nothing
                daLanguage.Dispose()
                daLanguage = Nothing

                strSql = "SELECT * FROM frmUser WHERE CStr(MyLanguage) ="
                strTmp = "'English'"
                strSql = strSql & strTmp

                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet

                daLanguage.Fill(dsLanguage, "Language")
            End If

            'Es wird der Text in die Lable bzw. Menüs geschrieben
            With dsLanguage.Tables("Language").Rows(0)
                ' Only the first row is used when several rows share the language.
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


    ''' <summary>
    ''' Replaces dsMyRec with a fresh copy of MyRecord, whose first row ShowFields and LoadKids
    ''' read. dsMyRec is assigned before Fill, so if the query fails it holds an empty data set
    ''' without a MyRecord table. Those two routines then fail inside their own catch blocks.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adpMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            adpMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Both language lists offer each CountryLanguage once, as frmCountry's language list does.
    ''' </summary>
    Private Sub LoadLanguages()
        ' Example: CountryLanguage values Deutsch, Deutsch, English, N/A and an empty one add only
        ' Deutsch and English to each list, in that order. Both lists receive the same items, so
        ' checking cboLanguageScreen alone keeps both free of repeats.
        Try
            strSql = "SELECT * FROM Country ORDER BY CountryLanguage"
            Dim adpCountry As New OleDbDataAdapter(strSql, ConKids)
            Dim dsCountry As New DataSet
            adpCountry.Fill(dsCountry, "Country")
            For i As Integer = 0 To dsCountry.Tables("Country").Rows.Count - 1
                sLanguage = dsCountry.Tables("Country").Rows(i).Item("CountryLanguage").ToString
                If sLanguage <> "" And sLanguage <> "N/A" And Not cboLanguageScreen.Items.Contains(sLanguage) Then
                    cboLanguageScreen.Items.Add(sLanguage)
                    cboLanguagePrint.Items.Add(sLanguage)
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one matches index i in the
    ''' other. The stored preferred child is selected by its name.
    ''' </summary>
    Private Sub LoadKids()
        ' Children are listed in ChildCallingName order. A null ChildNo makes CLng fail, which
        ' ends the loop and skips selecting the stored child. Setting cboChild.Text to the stored
        ' ChildName selects the matching entry when there is one, and
        ' cboChild_SelectedIndexChanged then moves lstChild to the same index. This step needs
        ' dsMyRec loaded by LoadMyRec.
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim adpMyChild As New OleDbDataAdapter(strSql, ConKids)
            Dim dsMyChildren As New DataSet
            adpMyChild.Fill(dsMyChildren, "Children")
            With dsMyChildren
                For x As Integer = 0 To .Tables("Children").Rows.Count - 1
                    cboChild.Items.Add(.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                    lstChild.Items.Add(CLng(.Tables("Children").Rows(x).Item("ChildNo")))
                Next
            End With
            cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Every colour list offers the .NET known colour names that SelectColors understands, and
    ''' shows the value stored in the first FormSetUp row. The three background pictures are shown
    ''' by name, with their ButtonPictureID in the hidden text boxes; LoadList3 must run first.
    ''' </summary>
    Private Sub LoadColors()
        ' The colour names come from the KnownColor enumeration, so each list holds every known
        ' colour name, including system colours such as Control. If FormSetUp has no row, Rows(0)
        ' throws and the picture names are not filled in.
        Try
            For Each cboColor As ComboBox In New ComboBox() {cboMenu1Color, cboToolStrip1Color, cboFormBackColor, cboFormForegroundColor, cboFrameBackgroundColor, cboFrameForegroundColor, cboTextForeColor, cboButtonForeColor, cboStatus1Color}
                cboColor.Items.AddRange([Enum].GetNames(GetType(KnownColor)))
            Next
            strSql = "SELECT * FROM FormSetUp"
            Dim daColor As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColor As New DataSet
            daColor.Fill(dsColor, "FormSetUp")
            With dsColor.Tables("FormSetUp").Rows(0)
                cboMenu1Color.Text = .Item("Menu1Color").ToString
                cboToolStrip1Color.Text = .Item("ToolStrip1Color").ToString
                cboFormBackColor.Text = .Item("FormBackColor").ToString
                cboFormForegroundColor.Text = .Item("FormForegroundColor").ToString
                cboFrameBackgroundColor.Text = .Item("FrameBackgroundColor").ToString
                cboFrameForegroundColor.Text = .Item("FrameForegroundColor").ToString
                cboTextForeColor.Text = .Item("FormTextForeColor").ToString
                cboButtonForeColor.Text = .Item("ButtonForeColor").ToString
                cboStatus1Color.Text = .Item("Status1Color").ToString

                txtToolStrip1BackPicID.Text = .Item("ToolStrip1PictureID").ToString
                txtButtonPictureID.Text = .Item("ButtonPictureID").ToString
                txtStatus1PictureID.Text = .Item("StatusStrip1PictureID").ToString
            End With
            ' PictureName looks the IDs up in List3_1, which LoadList3 fills; the names stay empty
            ' if that list is empty.
            txtToolStrip1BackPic.Text = PictureName(txtToolStrip1BackPicID.Text)
            txtButtonPictureName.Text = PictureName(txtButtonPictureID.Text)
            txtStatus1PictureName.Text = PictureName(txtStatus1PictureID.Text)
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The name of a background picture from List3, found by its ID in List3_1; "" for 0 or an
    ''' unknown ID.
    ''' </summary>
    Private Function PictureName(ByVal strID As String) As String
        ' The ID text becomes a Long because List3_1 holds boxed Long values, and IndexOf only
        ' matches equal values of the same type. Example: with List3_1 = {4, 9, 12} and List3 =
        ' {Blue, Paper, Wood}, "9" gives Val 9, IndexOf 1 and the name Paper.
        Dim i As Integer = List3_1.Items.IndexOf(CLng(Val(strID)))
        If i < 0 Then Return ""
        Return List3.Items(i).ToString
    End Function

    ''' <summary>
    ''' Writes the colour choices and picture IDs back to the FormSetUp row whose LineCounter is 1
    ''' and is called from FormClosing. Failures go only to the debug output.
    ''' </summary>
    Private Sub UpdateFormSetUp()
        Try
            ' The SELECT text is replaced by the UPDATE assigned to CommandText.
            Dim cmdUpdate As New OleDbCommand("Select * from FormSetUp")
            With cmdUpdate
                .Connection = ConKids
                ' Positional parameters: the AddWithValue calls follow the order of the ? marks.
                .CommandText = "UPDATE FormSetUp SET Menu1Color = ?, ToolStrip1Color = ?, FormBackColor = ?, FormForegroundColor = ?, FrameBackgroundColor = ?, FrameForegroundColor = ?, FormTextForeColor = ?, ButtonForeColor = ?, Status1Color = ?, ToolStrip1PictureID = ?, ButtonPictureID = ?, StatusStrip1PictureID = ? WHERE LineCounter = ?"
                .Parameters.AddWithValue("@Menu1Color", cboMenu1Color.Text)
                .Parameters.AddWithValue("@ToolStrip1Color", cboToolStrip1Color.Text)
                .Parameters.AddWithValue("@FormBackColor", cboFormBackColor.Text)
                .Parameters.AddWithValue("@FormForegroundColor", cboFormForegroundColor.Text)
                .Parameters.AddWithValue("@FrameBackgroundColor", cboFrameBackgroundColor.Text)
                .Parameters.AddWithValue("@FrameForegroundColor", cboFrameForegroundColor.Text)
                .Parameters.AddWithValue("@FormTextForeColor", cboTextForeColor.Text)
                .Parameters.AddWithValue("@ButtonForeColor", cboButtonForeColor.Text)
                .Parameters.AddWithValue("@Status1Color", cboStatus1Color.Text)
                ' An empty picture ID is stored as 0, which means no picture.
                .Parameters.AddWithValue("@ToolStrip1PictureID", CLng(Val(txtToolStrip1BackPicID.Text)))
                ' Val reads leading digits, so "7" stores 7, and text that does not start with a
                ' number stores 0.
                .Parameters.AddWithValue("@ButtonPictureID", CLng(Val(txtButtonPictureID.Text)))
                .Parameters.AddWithValue("@StatusStrip1PictureID", CLng(Val(txtStatus1PictureID.Text)))
                .Parameters.AddWithValue("@LineCounter", 1)
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

#Region "Background pictures"
    ''' <summary>
    ''' List3_1 is hidden and runs parallel to List3: index n holds the ButtonPictureID of the name
    ''' at index n.
    ''' </summary>
    Private Sub LoadList3()
        ' Clears and refills List3 and List3_1 from ButtonPictures in name order, and keeps the
        ' data set in the shared dsButtonPictures. Both lists are cleared and filled together,
        ' because every lookup pairs them by index.
        Try
            List3.Items.Clear()
            List3_1.Items.Clear()
            strSql = "SELECT * FROM ButtonPictures ORDER BY ButtonPictureName"
            Dim adpPictures As New OleDbDataAdapter(strSql, ConKids)
            dsButtonPictures = New DataSet
            adpPictures.Fill(dsButtonPictures, "ButtonPictures")
            For i As Integer = 0 To dsButtonPictures.Tables("ButtonPictures").Rows.Count - 1
                List3.Items.Add(dsButtonPictures.Tables("ButtonPictures").Rows(i).Item("ButtonPictureName").ToString)
                List3_1.Items.Add(CLng(dsButtonPictures.Tables("ButtonPictures").Rows(i).Item("ButtonPictureID")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' List3_1 still points at the picture shown before, so its name is saved under its own ID
    ''' before the new one is shown.
    ''' </summary>
    Private Sub List3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List3.SelectedIndexChanged
        Try
            UpdateBackPicture()
            List3_1.SelectedIndex = List3.SelectedIndex
            ' With nothing selected, SelectedItem is Nothing and CLng gives 0. The query then
            ' finds no row unless a record has ID 0, which leaves the name and picture empty.
            strSql = "SELECT * FROM ButtonPictures WHERE ButtonPictureID = ?"
            Dim adpPicture As New OleDbDataAdapter(strSql, ConKids)
            adpPicture.SelectCommand.Parameters.AddWithValue("@ButtonPictureID", CLng(List3_1.SelectedItem))
            Dim dsPicture As New DataSet
            adpPicture.Fill(dsPicture, "ButtonPictures")
            ' Name and picture are cleared first, so a missing row or a record without a picture
            ' shows nothing from the previous selection.
            txtBackPictureName.Text = ""
            Picture3.Image = Nothing
            If dsPicture.Tables("ButtonPictures").Rows.Count > 0 Then
                With dsPicture.Tables("ButtonPictures").Rows(0)
                    txtBackPictureName.Text = .Item("ButtonPictureName").ToString
                    ' A null ButtonPicture converts to an empty string, so only records with
                    ' stored bytes are decoded into a Bitmap.
                    If Not .Item("ButtonPicture").ToString = "" Then
                        Dim msstream As New IO.MemoryStream(CType(.Item("ButtonPicture"), Byte()))
                        Picture3.Image = New Bitmap(msstream)
                    End If
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited name of the shown picture record under the ID selected in List3_1. It is
    ''' called before the selection moves, before a new record starts and when the form closes. The
    ''' name is trimmed before it is stored.
    ''' </summary>
    Private Sub UpdateBackPicture()
        Try
            ' An empty name means no picture record is shown.
            If Len(txtBackPictureName.Text) = 0 Then Exit Sub
            Dim command As New OleDbCommand("UPDATE ButtonPictures SET ButtonPictureName = ? WHERE ButtonPictureID = ?", ConKids)
            command.Parameters.AddWithValue("@ButtonPictureName", Trim(txtBackPictureName.Text))
            command.Parameters.AddWithValue("@ButtonPictureID", CLng(List3_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the picture bytes of the shown record; DBNull removes the picture.
    ''' </summary>
    Private Sub SaveBackPicture(ByVal buffer As Object)
        ' The ID comes from List3_1's selection, so the bytes go to the record currently shown;
        ' with nothing selected, CLng gives 0.
        Try
            Dim command As New OleDbCommand("UPDATE ButtonPictures SET ButtonPicture = ? WHERE ButtonPictureID = ?", ConKids)
            command.Parameters.AddWithValue("@ButtonPicture", buffer)
            command.Parameters.AddWithValue("@ButtonPictureID", CLng(List3_1.SelectedItem))
            command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The shown record is saved and the fields emptied; m_NewRecord makes txtBackPictureName's
    ''' LostFocus insert the typed name as a new record.
    ''' </summary>
    Private Sub cmdNewBackgroundPicRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBackgroundPicRecord.Click
        UpdateBackPicture()
        txtBackPictureName.Text = ""
        Picture3.Image = Nothing
        ' The flag stays set until an insert succeeds, so the LostFocus handler keeps asking for a
        ' name.
        m_NewRecord = True
        txtBackPictureName.Focus()
    End Sub

    Private Sub txtBackPictureName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackPictureName.LostFocus
        ' Leaving the box inserts a record only after cmdNewBackgroundPicRecord has set
        ' m_NewRecord; otherwise an edited name is saved later by UpdateBackPicture.
        If Not m_NewRecord Then Exit Sub
        Try
            ' A blank name beeps and returns focus to the box, so focus stays there until a name
            ' is typed.
            If Len(Trim(txtBackPictureName.Text)) = 0 Then
                SystemSounds.Beep.Play()
                txtBackPictureName.Focus()
                Exit Sub
            End If
            Dim command As New OleDbCommand("INSERT INTO ButtonPictures (ButtonPictureName) VALUES (?)", ConKids)
            command.Parameters.AddWithValue("@ButtonPictureName", Trim(txtBackPictureName.Text))
            command.ExecuteNonQuery()
            m_NewRecord = False
            ' The list is reloaded so the new record, with the ID the database gave it, appears in
            ' both lists. It is then selected by its exact name, which picks the first entry if
            ' several entries share that name.
            LoadList3()
            List3.SelectedIndex = List3.FindStringExact(Trim(txtBackPictureName.Text))
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteBackgroundPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBackgroundPic.Click
        Try
            ' Only the Yes button deletes; No and Cancel leave everything as it is. The result is
            ' compared with vbYes, which has the same value (6) as DialogResult.Yes.
            If MessageBox.Show("Do you really want to delete this Background Picture ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = vbYes Then
                ' The record is found by the ID in List3_1, so the deletion hits the record whose
                ' name and picture are shown.
                Dim command As New OleDbCommand("DELETE * FROM ButtonPictures WHERE CLng(ButtonPictureID) = ?", ConKids)
                command.Parameters.AddWithValue("@ButtonPictureID", CLng(List3_1.SelectedItem))
                command.ExecuteNonQuery()
                txtBackPictureName.Text = ""
                Picture3.Image = Nothing
                ' After the reload no entry is selected. The name box was cleared, so
                ' UpdateBackPicture exits instead of writing the old name to another record.
                LoadList3()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdImportPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportPic.Click
        Try
            ' Clearing FileName first lets a cancelled dialog be recognised by an empty name.
            CMD1.FileName = ""
            CMD1.ShowDialog()
            If Len(CMD1.FileName) = 0 Then Exit Sub
            Picture3.Image = Image.FromFile(CMD1.FileName)
            ' The file's own bytes are stored unchanged, whatever image format it has, under the
            ' ID selected in List3_1.
            SaveBackPicture(IO.File.ReadAllBytes(CMD1.FileName))
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteBackPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBackPic.Click
        If MessageBox.Show("Do you really want to delete this Picture ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = vbYes Then
            ' DBNull clears the column. When the record is shown again, List3_SelectedIndexChanged
            ' sees an empty value and shows no picture.
            SaveBackPicture(DBNull.Value)
            Picture3.Image = Nothing
        End If
    End Sub

    Private Sub cmdCopyBackPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyBackPic.Click
        Try
            ' With no picture shown, SetImage receives Nothing and throws; the catch leaves the
            ' clipboard already cleared.
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(Picture3.Image)
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard image goes through TempPicture.bmp in the program folder so that its bytes can
    ''' be stored.
    ''' </summary>
    Private Sub cmdPasteBackPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteBackPic.Click
        Try
            If My.Computer.Clipboard.ContainsImage Then
                Picture3.Image = My.Computer.Clipboard.GetImage
                ' The file is written in the program folder and overwritten on each paste. Reading
                ' it back gives the bytes that SaveBackPicture stores.
                Picture3.Image.Save(IO.Path.Combine(My.Application.Info.DirectoryPath, "TempPicture.bmp"))
                SaveBackPicture(IO.File.ReadAllBytes(My.Application.Info.DirectoryPath & "\TempPicture.bmp"))
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The picture selected in List3 becomes the background of the strip whose button is clicked.
    ''' </summary>
    Private Sub cmdLoadToolStrip1BackPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadToolStrip1BackPic.Click
        ' The ID and name are only shown here; UpdateFormSetUp stores the ID when the form closes.
        ' With nothing selected in List3, CLng gives an ID of 0.
        txtToolStrip1BackPicID.Text = CLng(List3_1.SelectedItem)
        txtToolStrip1BackPic.Text = List3.Text
    End Sub

    Private Sub cmdLoadButtonPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadButtonPicture.Click
        ' Same steps as cmdLoadToolStrip1BackPic_Click, for the button background picture.
        txtButtonPictureID.Text = CLng(List3_1.SelectedItem)
        txtButtonPictureName.Text = List3.Text
    End Sub

    Private Sub cmdLoadStatus1Picture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadStatus1Picture.Click
        ' Same steps as cmdLoadToolStrip1BackPic_Click, for the status strip picture.
        txtStatus1PictureID.Text = CLng(List3_1.SelectedItem)
        txtStatus1PictureName.Text = List3.Text
    End Sub
#End Region

    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        ' Keeps lstChild on the ChildNo of the chosen name, which UpdateFields saves as ChildID;
        ' an index of -1 clears the lstChild selection.
        lstChild.SelectedIndex = cboChild.SelectedIndex
    End Sub

    ''' <summary>
    ''' Label29 tells where to get the Word viewer while its use is chosen.
    ''' </summary>
    Private Sub Check5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check5.CheckedChanged
        ' The label follows the box both when the user clicks it and when ShowFields sets the
        ' stored value.
        Label29.Visible = Check5.Checked
    End Sub

    ''' <summary>
    ''' A new screen language shows at once on this form and the main window; it is stored when
    ''' the form closes. boolFirst keeps the load of the stored value from running this.
    ''' </summary>
    Private Sub cboLanguageScreen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguageScreen.SelectedIndexChanged
        If boolFirst Then Exit Sub
        ' Trimmed, the chosen name becomes the m_FileExt key that ReadText matches against
        ' MyLanguage.
        m_FileExt = Trim(cboLanguageScreen.Text)
        ReadText()
        frmMyChildren.ReadText()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The form name is handed to frmHelp through its Label1 before the help form is shown.
        With frmHelp
            .Label1.Text = "frmUser"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' dsMyRec must be loaded before ShowFields and LoadKids read it. The language lists are filled
    ''' before ShowFields sets their text, so the stored languages can match entries. LoadList3 must
    ''' fill List3_1 before LoadColors looks up picture names. boolFirst is cleared last, after
    ''' every stored value has been placed in the controls.
    ''' </summary>
    Private Sub frmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadMyRec()
        ReadText()
        ShowColors()
        LoadLanguages()
        ShowFields()
        LoadKids()
        LoadList3()
        LoadColors()
        boolFirst = False
    End Sub

    ''' <summary>
    ''' Saves on every close without asking: MyRecord, then FormSetUp, then any edited picture name,
    ''' then UpdateMyRec with this form's name. The first three routines catch their own errors, so
    ''' a failure in one does not stop the next from running.
    ''' </summary>
    Private Sub frmUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
        UpdateFormSetUp()
        UpdateBackPicture()
        UpdateMyRec("frmUser")
    End Sub

End Class
