' Keeps a table of countries and lets the user choose the application's language, using two OleDb
' connections: ConKids for country and settings data and ConKidLang for the per-form screen texts.
' On load the form fills its captions and colours, then two lists. List2 holds country names and
' List2_1 holds the matching CountryID at the same index, so edits, deletes and flag changes read
' the id from List2_1's selection. Text-box edits are written back by UpdateCountry when the
' selection moves, when a new record starts or when the form closes. Errors are printed to the
' debug output, not shown to the user.
Imports System.Data.OleDb
Imports System.IO
Imports System.Media


Public Class frmCountry

    Dim strSql As String
    Dim intLanguage As Integer

    ''' <summary>
    ''' Set to False at the end of Me_Activate, after the first load has filled the form.
    ''' </summary>
    Dim boolFirst As Boolean = True

    Dim myDataRowsCommandBuilder As OleDbCommandBuilder
    Dim dsCountry As DataSet
    Dim dsPrivateSettings As DataSet
    Dim dsLanguage As DataSet
    Dim dsUsersRecords As DataSet
    Dim dsMyRec As DataSet


    ''' <summary>
    ''' Fills List1 with each distinct CountryLanguage, giving the choices for cmdOK_Click. Example:
    ''' with ordered languages "", "Dutch", "Dutch", "English", the list gets Dutch and English.
    ''' </summary>
    Private Sub LoadList1()

        ' Holds the language added last. It starts empty, which matches the empty languages that
        ' the filter skips anyway.
        Dim strFileExt As String = ""

        Try

            List1.Items.Clear()

            strSql = "SELECT * FROM Country ORDER BY CountryLanguage"

            Dim adapter As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim dataSet As New DataSet

            adapter.Fill(dataSet, "Country")


            For i As Integer = 0 To dataSet.Tables("Country").Rows.Count - 1

                With dataSet

                    If .Tables("Country").Rows(i).Item("CountryLanguage").ToString = "" Or .Tables("Country").Rows(i).Item("CountryLanguage").ToString = "N/A" Then

                    Else

                        ' Rows are ordered by CountryLanguage, so equal languages are adjacent.
                        ' Comparing with the previous entry adds each language only once. Empty
                        ' languages and the "N/A" of a new country are skipped.
                        If Not strFileExt = .Tables("Country").Rows(i).Item("CountryLanguage").ToString Then

                            List1.Items.Add(.Tables("Country").Rows(i).Item("CountryLanguage").ToString)
                            strFileExt = .Tables("Country").Rows(i).Item("CountryLanguage").ToString

                        End If

                    End If

                End With

            Next

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Both lists are filled from the same CountryName-ordered result, so index i in List2 and
    ''' List2_1 refers to the same row. List2_SelectedIndexChanged copies the index across on this
    ''' basis. If a conversion fails part way, the exception is caught and both lists stop at the
    ''' same row.
    ''' </summary>
    Private Sub LoadList2()

        List2.Items.Clear()
        List2_1.Items.Clear()

        Try

            strSql = "SELECT * FROM Country ORDER BY CountryName"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dataset As New DataSet

            adapter.Fill(dataset, "Country")

            For i As Integer = 0 To dataset.Tables("Country").Rows.Count - 1

                List2.Items.Add(dataset.Tables("Country").Rows(i).Item("CountryName").ToString)
                ' The id is stored as a Long so that later CLng(List2_1.SelectedItem) calls get a
                ' number back.
                List2_1.Items.Add(CLng(dataset.Tables("Country").Rows(i).Item("CountryID")))

            Next

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try

    End Sub

#Region "SET COLORS"
    ''' <summary>
    ''' Reads only the first FormSetUp row and passes each colour name through SelectColors. If the
    ''' table has no rows, the designer colours stay in place.
    ''' </summary>
    Private Sub ShowColors()
        Try

            Dim Form_BackColor As String
            Dim Form_ForeColor As String

            strSql = "SELECT * FROM FormSetUp"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            Dim dataset As New DataSet
            adapter.Fill(dataset, "FormSetUp")

            If dataset.Tables("FormSetUp").Rows.Count > 0 Then

                Form_BackColor = dataset.Tables("FormSetUp").Rows(0).Item("FormBackColor").ToString
                Form_ForeColor = dataset.Tables("FormSetUp").Rows(0).Item("FormTextForeColor").ToString

                Me.BackColor = SelectColors(Form_BackColor)

                Label1.ForeColor = SelectColors(Form_ForeColor)
                Label2.ForeColor = SelectColors(Form_ForeColor)
                Label3.ForeColor = SelectColors(Form_ForeColor)
                Label4.ForeColor = SelectColors(Form_ForeColor)
                Label5.ForeColor = SelectColors(Form_ForeColor)
                Label6.ForeColor = SelectColors(Form_ForeColor)
                Label7.ForeColor = SelectColors(Form_ForeColor)
                Label8.ForeColor = SelectColors(Form_ForeColor)

                cmdOK.ForeColor = SelectColors(dataset.Tables("FormSetUp").Rows(0).Item("ButtonForeColor").ToString)
                ' The button face reuses the image held by the main form's picture box.
                cmdOK.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

                TabPage1.BackColor = SelectColors(Form_BackColor)
                TabPage2.BackColor = SelectColors(Form_BackColor)

                GroupBox2.ForeColor = SelectColors(Form_ForeColor)
                GroupBox2.BackColor = SelectColors(Form_BackColor)

                GroupBox3.ForeColor = SelectColors(Form_ForeColor)
                GroupBox3.BackColor = SelectColors(Form_BackColor)


            End If

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Loads this form's captions from the frmCountry text table for the current language
    ''' m_FileExt. If that language has no row, the English row is loaded and intLanguage is reset
    ''' to 0. Only row 0 is used. If English is missing too, Rows(0) throws, the exception is caught
    ''' and the captions keep their designer text.
    ''' </summary>
    Private Sub ShowText()

        Try

            ' CStr makes the column compare as text against the positional parameter.
            strSql = "SELECT * FROM frmCountry WHERE CStr(MyLanguage) = ?"

            Dim adapter As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
            adapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            Dim dataset As New DataSet

            adapter.Fill(dataset, "Language")

            If Not dataset.Tables("Language").Rows.Count > 0 Then

                strSql = "SELECT * FROM frmCountry WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                intLanguage = 0

                adapter = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dataset = New DataSet

                adapter.Fill(dataset, "Language")

            End If

            Me.Text = dataset.Tables("Language").Rows(0).Item("Form").ToString

            Label1.Text = dataset.Tables("Language").Rows(0).Item("Label1").ToString
            Label2.Text = dataset.Tables("Language").Rows(0).Item("Label2").ToString
            Label3.Text = dataset.Tables("Language").Rows(0).Item("Label3").ToString
            Label4.Text = dataset.Tables("Language").Rows(0).Item("Label4").ToString
            Label5.Text = dataset.Tables("Language").Rows(0).Item("Label5").ToString
            Label6.Text = dataset.Tables("Language").Rows(0).Item("Label6").ToString
            Label7.Text = dataset.Tables("Language").Rows(0).Item("Label7").ToString
            Label8.Text = dataset.Tables("Language").Rows(0).Item("Label8").ToString

            cmdOK.Text = dataset.Tables("Language").Rows(0).Item("cmdOK").ToString

            TabPage1.Text = dataset.Tables("Language").Rows(0).Item("TabPage1").ToString
            TabPage2.Text = dataset.Tables("Language").Rows(0).Item("TabPage2").ToString

            GroupBox2.Text = dataset.Tables("Language").Rows(0).Item("GroupBox2").ToString
            GroupBox3.Text = dataset.Tables("Language").Rows(0).Item("GroupBox3").ToString

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try

    End Sub

#Region "Command Buttons"
    ''' <summary>
    ''' Only Yes deletes; No and Cancel leave the table as it is. The row is chosen by the id in
    ''' List2_1.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Try

            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this Company ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If Answerd = vbYes Then

                strSql = "DELETE * from Country WHERE CLng(CountryID) = '" & CLng(List2_1.SelectedItem) & "'"

                Dim command As New OleDbCommand(strSql, ConKids)

                command.ExecuteNonQuery()

                ' Reloads both lists together so names and ids stay at matching indexes after the
                ' row is gone.
                LoadList2()

            End If

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Captions and colours are applied first, then the language list and the country lists are
    ''' filled.
    ''' </summary>
    Private Sub Me_Activate()

        ShowText()

        ShowColors()

        LoadList1()
        LoadList2()

        boolFirst = False

    End Sub

    ''' <summary>
    ''' UpdateCountry must run before ClearFields and before List2_1's index moves. It still sees
    ''' the previous country's text and id, so the edits are saved to the row they came from. Moving
    ''' the index first would write them onto the newly chosen country.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        Try
            UpdateCountry()

            ClearFields()

            ' Keeps the hidden id list on the same row as the visible name list.
            List2_1.SelectedIndex = List2.SelectedIndex

            ShowRecordset()

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Looks the country up by its trimmed name, not its id, and shows the first matching row. A
    ''' null ExchangeRate makes CDbl throw; the exception is caught, and the later fields and the
    ''' flag stay cleared by ClearFields.
    ''' </summary>
    Private Sub ShowRecordset()

        Try
            strSql = "SELECT * FROM Country WHERE Trim(CountryName) = ?"

            Dim adapter As New OleDbDataAdapter(strSql, ConKids)
            adapter.SelectCommand.Parameters.AddWithValue("@CountryName", Trim(List2.SelectedItem))
            Dim dataset As New DataSet

            adapter.Fill(dataset, "Country")

            If dataset.Tables("Country").Rows.Count > 0 Then

                With dataset

                    Text1.Text = .Tables("Country").Rows(0).Item("CountryName").ToString
                    Text2.Text = .Tables("Country").Rows(0).Item("CountryCurrency").ToString & ""
                    Text3.Text = CStr(CDbl(.Tables("Country").Rows(0).Item("ExchangeRate")))
                    Text4.Text = .Tables("Country").Rows(0).Item("CountryPrefix").ToString
                    Text5.Text = .Tables("Country").Rows(0).Item("CountryFix").ToString & ""
                    Text6.Text = .Tables("Country").Rows(0).Item("CountryLanguage").ToString & ""
                    txtDescription.Text = .Tables("Country").Rows(0).Item("ContryDescription").ToString & ""
                    txtCapital.Text = .Tables("Country").Rows(0).Item("CountryCapital").ToString

                End With

                ' ToString gives "" both for a null flag and for the empty string that
                ' cmdDeletePic_Click stores, so both cases clear the picture.
                If Not dataset.Tables("Country").Rows(0).Item("CountryFlag").ToString = "" Then

                    Dim bytes() As Byte
                    Dim bmp As Bitmap
                    Dim msstream As MemoryStream

                    ' The stored value is cast to a byte array here. A value of another type makes
                    ' the cast throw, and the catch below ends the method.
                    bytes = dataset.Tables("Country").Rows(0).Item("CountryFlag")

                    If bytes Is Nothing Then
                        Picture1.Image = Nothing
                        Exit Sub
                    Else

                        msstream = New MemoryStream(bytes)
                        ' The bitmap is decoded from the stored bytes, shown, and then passed to
                        ' StretchSourcePictureFromPicture with the picture box.
                        bmp = New Bitmap(msstream)
                        msstream.Close()

                        Picture1.Image = bmp
                        Picture1.Refresh()

                        StretchSourcePictureFromPicture(bmp, Picture1)

                    End If

                Else
                    Picture1.Image = Nothing

                End If

            End If

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Text3 is reset to "0" rather than "" because UpdateCountry converts it with CDbl, which
    ''' throws on an empty string.
    ''' </summary>
    Private Sub ClearFields()
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = "0"
        Text4.Text = ""
        Text5.Text = ""
        Text6.Text = ""
        txtDescription.Text = ""
        txtCapital.Text = ""

        Picture1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Writes the eight text boxes to the row whose id is selected in List2_1. An empty Text1 means
    ''' no country is shown, so nothing is written. Text3 must parse as a Double and Text4 as an
    ''' Integer. Otherwise the conversion throws before the command runs, and the update is skipped
    ''' with only a debug message.
    ''' </summary>
    Private Sub UpdateCountry()
        Try

            If Len(Text1.Text) = 0 Then

                Exit Sub
            End If

            Dim command As New OleDbCommand("Select * from  Country")

            command.Connection = ConKids

            ' The command text set at construction is replaced here. OleDb binds ? placeholders by
            ' position, so the parameters below must be added in exactly this column order; their
            ' names are ignored.
            command.CommandText = "UPDATE  Country SET [CountryName] = ?," &
                                  "[CountryCurrency] = ?,[ExchangeRate] = ?," &
                                  "[CountryPrefix] = ?,[CountryFix] = ?," &
                                  "[CountryLanguage] = ?,[ContryDescription] = ?," &
                                  "[CountryCapital] = ? WHERE [CountryID] = ?"

            command.Parameters.AddWithValue("@CountryName", Text1.Text)
            command.Parameters.AddWithValue("@CountryCurrency", Trim(Text2.Text))
            command.Parameters.AddWithValue("@ExchangeRate", CDbl(Text3.Text))
            command.Parameters.AddWithValue("@CountryPrefix", CInt(Text4.Text))
            command.Parameters.AddWithValue("@CountryFix", Trim(Text5.Text))
            command.Parameters.AddWithValue("@CountryLanguage", Trim(Text6.Text))
            command.Parameters.AddWithValue("@ContryDescription", Trim(txtDescription.Text))
            command.Parameters.AddWithValue("@CountryCapital", Trim(txtCapital.Text))
            command.Parameters.AddWithValue("@CountryID", CLng(List2_1.SelectedItem))

            command.ExecuteNonQuery()

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' Saves the country being shown, clears the fields and sets the shared m_NewRecord flag. The
    ''' insert itself happens in Text1_LostFocus once a name has been typed.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        UpdateCountry()

        ClearFields()

        m_NewRecord = True

        Text1.Focus()

    End Sub

    ''' <summary>
    ''' Does nothing if no language is chosen, and only closes if the chosen language is already the
    ''' current one. Otherwise it switches to a language that already has texts, or first builds
    ''' texts for it from the English rows.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim adapter As New OleDbDataAdapter
        Dim dataset As New DataSet

        If List1.SelectedItem Is Nothing Then Exit Sub

        If List1.SelectedItem.ToString = m_FileExt Then

            Me.Close()

        Else

            Try

                strSql = "SELECT * FROM frmCountry WHERE MyLanguage = ?"

                Dim dbadapter As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dbadapter.SelectCommand.Parameters.AddWithValue("@MyLanguage", List1.SelectedItem.ToString)
                Dim dbdataset As New DataSet

                dbadapter.Fill(dbdataset, "CountryLanguage")

                ' The language already has screen texts, so only the stored choice in MyRecord row 1
                ' changes. Both screen and print language are set.
                If dbdataset.Tables("CountryLanguage").Rows.Count >= 1 Then

                    m_FileExt = Trim(List1.SelectedItem.ToString)

                    Dim command As New OleDbCommand("Select * from MyRecord")

                    command.Connection = ConKids

                    command.CommandText = "UPDATE MyRecord SET LanguageScreen = ?, LanguagePrint = ? WHERE RecID = ?"

                    command.Parameters.AddWithValue("@LanguageScreen", m_FileExt)
                    command.Parameters.AddWithValue("@LanguagePrint", m_FileExt)
                    command.Parameters.AddWithValue("@RecID", 1)
                    command.ExecuteNonQuery()

                    ShowText()
                    ' Makes the main form reread its texts in the newly chosen language.
                    frmMyChildren.ReadText()

                    Exit Sub

                End If

                ' The four GetSchema restrictions for tables are catalog, schema, name and type.
                ' Only the type is set, so every user table in the language database is listed.
                Dim C_Tables(3) As String

                C_Tables(0) = Nothing
                C_Tables(1) = Nothing
                C_Tables(2) = Nothing
                C_Tables(3) = "TABLE"
                Dim strArray() As String = C_Tables
                Dim TabSchema As DataTable
                TabSchema = ConKidLang.GetSchema("tables", strArray)

                Dim strTableName As String

                For i As Integer = 0 To TabSchema.Rows.Count - 1

                    ' Column 2 of the schema row is the table name.
                    strTableName = TabSchema.Rows(i)(2).ToString

                    ' Only tables whose names start with "frm" are processed, such as the
                    ' frmCountry table that ShowText reads.
                    If Microsoft.VisualBasic.Left(strTableName, 3) = "frm" Then

                        Debug.Print(strTableName)

                        strSql = "SELECT * FROM "
                        strSql = strSql & strTableName
                        strSql = strSql & " WHERE CStr(MyLanguage) ="
                        strSql = strSql & "'" & "English" & "'"

                        Dim engAdapter As New OleDbDataAdapter(strSql, ConKidLang)
                        Dim EngDataSet As New DataSet

                        ' The English rows of this table are the template for the new language.
                        engAdapter.Fill(EngDataSet, "EnglishLanguage")

                        strSql = "SELECT * FROM " & strTableName

                        adapter = New OleDbDataAdapter(strSql, ConKidLang)
                        dataset = New DataSet

                        ' Selecting the whole table gives the adapter a command from which the
                        ' builder below can derive an INSERT, and a table to add the new rows to.
                        adapter.Fill(dataset, "NewLanguage")

                        For ii As Integer = 0 To EngDataSet.Tables("EnglishLanguage").Rows.Count - 1

                            Dim row As DataRow = dataset.Tables("NewLanguage").NewRow

                            ' The loop starts at 1, so the first column of each English row is not
                            ' copied. Every other value is copied as its string form.
                            For j As Integer = 1 To EngDataSet.Tables("EnglishLanguage").Columns.Count - 1

                                Dim strColumnName As String = EngDataSet.Tables("EnglishLanguage").Columns(j).ToString
                                row(strColumnName) = EngDataSet.Tables("EnglishLanguage").Rows(ii).Item(j).ToString

                            Next

                            ' Replaces the copied English language name with the chosen one.
                            row("MyLanguage") = List1.SelectedItem.ToString

                            dataset.Tables("NewLanguage").Rows.Add(row)


                        Next

                        Dim cmd As OleDbCommandBuilder
                        ' The command builder must be attached before Update so the adapter has an
                        ' InsertCommand for the rows added above.
                        cmd = New OleDbCommandBuilder(adapter)
                        adapter.Update(dataset, "NewLanguage")


                    End If

                Next

                ' Once the texts exist, the choice is stored in MyRecord row 1 as in the branch
                ' above. Then frmScreenText is opened and this form closes.
                m_FileExt = Trim(List1.SelectedItem.ToString)

                Dim command2 As New OleDbCommand("Select * from MyRecord")

                command2.Connection = ConKids

                command2.CommandText = "UPDATE MyRecord SET LanguageScreen = ?, LanguagePrint = ? WHERE RecID = ?"

                command2.Parameters.AddWithValue("@LanguageScreen", m_FileExt)
                command2.Parameters.AddWithValue("@LanguagePrint", m_FileExt)
                command2.Parameters.AddWithValue("@RecID", 1)
                command2.ExecuteNonQuery()

                frmMyChildren.ReadText()
                frmScreenText.Show()

                Me.Close()


            Catch Exp As Exception
                Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

            End Try

        End If

    End Sub


#End Region


    ''' <summary>
    ''' Saves any edits to the country being shown before the form goes away.
    ''' </summary>
    Private Sub frmCountry_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        UpdateCountry()


    End Sub

#Region "PICTURE"
    ''' <summary>
    ''' Lets the user pick an image file, shows it, and stores the file's raw bytes as the flag of
    ''' the country selected in List2_1.
    ''' </summary>
    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click
        Try

            Dim buffer() As Byte

            With Cmd1

                ' Clearing the name first means a cancelled dialog returns an empty name and the
                ' method exits, instead of reusing the previous file.
                .FileName = ""
                .ShowDialog()

                If Len(.FileName) = 0 Then

                    Exit Sub

                End If

                Picture1.Image = Image.FromFile(.FileName)

                Dim bfile As New FileStream(.FileName, FileMode.Open, FileAccess.Read, FileShare.Read)

                ' ReDim takes an upper bound, so Length - 1 gives exactly Length bytes. For
                ' example, a 2048-byte file gives buffer(2047), which holds 2048 elements.
                ReDim buffer(bfile.Length - 1)

                bfile.Read(buffer, 0, buffer.Length)

            End With

            Dim command As New OleDbCommand("Select * from Country")

            command.Connection = ConKids

            command.CommandText = "UPDATE Country SET CountryFlag = ? WHERE CountryID = ?"

            command.Parameters.AddWithValue("@CountryFlag", buffer)
            command.Parameters.AddWithValue("@CountryID", CLng(List2_1.SelectedItem))

            command.ExecuteNonQuery()

        Catch Exp As Exception

            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Only Yes clears the flag. An empty string is stored, which ShowRecordset treats the same as
    ''' no flag.
    ''' </summary>
    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Try

            Dim Answerd As Integer
            Answerd = MessageBox.Show("Do you really want to delete this Contact Picture ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If Answerd = vbYes Then

                Dim command As New OleDbCommand("Select * from Country")

                command.Connection = ConKids

                command.CommandText = "UPDATE Country SET CountryFlag = ? WHERE CountryID = ?"

                command.Parameters.AddWithValue("@CountryFlag", "")
                command.Parameters.AddWithValue("@CountryID", CLng(List2_1.SelectedItem))

                command.ExecuteNonQuery()

                Picture1.Image = Nothing

            End If

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' If the picture box is empty, SetImage throws; the exception is caught, and the clipboard has
    ''' already been cleared.
    ''' </summary>
    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        Try

            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(Picture1.Image)

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub

    ''' <summary>
    ''' The clipboard image is saved to TempPicture.bmp in the application folder and read back, so
    ''' the bytes stored in CountryFlag are that file's contents. The file is overwritten on each
    ''' paste.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Try

            If My.Computer.Clipboard.ContainsImage Then

                Picture1.Image = My.Computer.Clipboard.GetImage

                Picture1.Image.Save(IO.Path.Combine(My.Application.Info.DirectoryPath, "TempPicture.bmp"))

                Dim bfile As New FileStream(My.Application.Info.DirectoryPath & "\TempPicture.bmp", _
                                            FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim bytReader As New StreamReader(bfile)
                Dim buffer() As Byte


                ' Sized the same way as in cmdNewPic_Click: upper bound Length - 1 holds all
                ' Length bytes.
                ReDim buffer(bfile.Length - 1)

                bfile.Read(buffer, 0, bfile.Length)
                bfile.Close()

                Dim command As New OleDbCommand("Select * from Country")

                command.Connection = ConKids
                command.CommandText = "UPDATE Country SET CountryFlag = ? WHERE CountryID = ?"

                command.Parameters.AddWithValue("@CountryFlag", buffer)
                command.Parameters.AddWithValue("@CountryID", CLng(List2_1.SelectedItem))

                command.ExecuteNonQuery()

            Else

                MsgBox("The Clipbord does not contain any valid image!")

            End If

        Catch Exp As Exception
            Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Acts only while m_NewRecord is set by cmdNew_Click. An empty name beeps, returns focus to
    ''' Text1 and keeps the form in new-record mode until a name is given.
    ''' </summary>
    Private Sub Text1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.LostFocus


        If m_NewRecord Then

            Try

                If Len(Text1.Text) = 0 Then

                    SystemSounds.Beep.Play()
                    Text1.Focus()

                    Exit Sub

                End If

                Dim command As New OleDbCommand("Select * from Country")

                command.Connection = ConKids

                ' The new row gets zero amounts and "N/A" text fields. LoadList1 skips the "N/A"
                ' language, so the new country adds no entry to the language list.
                command.CommandText = "INSERT INTO Country ([CountryName]," &
                                             "[CountryPrefix],[NightAllowance],[BoardAllowance]," &
                                             "[SixToTwelveHours],[MoreThanTwelveHours]," &
                                             "[CountryCurrency],[CountryFix],[SpellName]," &
                                             "[CountryLanguage])" &
                                             " VALUES (?,?,?,?,?,?,?,?,?,?)"

                command.Parameters.AddWithValue("@CountryName", Trim(Text1.Text))
                command.Parameters.AddWithValue("@CountryPrefix", 0)
                command.Parameters.AddWithValue("@NightAllowance", 0)
                command.Parameters.AddWithValue("@BoardAllowance", 0)
                command.Parameters.AddWithValue("@SixToTwelveHours", 0)
                command.Parameters.AddWithValue("@MoreThanTwelveHours", 0)
                command.Parameters.AddWithValue("@CountryCurrency", "N/A")
                command.Parameters.AddWithValue("@CountryFix", "N/A")
                command.Parameters.AddWithValue("@SpellName", "N/A")
                command.Parameters.AddWithValue("@CountryLanguage", "N/A")

                command.ExecuteNonQuery()

                ' Reloads every country in id order into the form-level dsCountry.
                strSql = "SELECT * FROM Country ORDER BY CountryID"

                dsCountry = New DataSet

                Dim adapter As New OleDbDataAdapter(strSql, ConKids)
                adapter.Fill(dsCountry, "Country")

                LoadList2()

                ' Selecting the new name raises List2_SelectedIndexChanged, which loads the
                ' inserted row into the fields. If no exact match is found, FindStringExact
                ' returns -1 and the selection is cleared.
                List2.SelectedIndex = List2.FindStringExact(Trim(Text1.Text))

                ' The flag is cleared only after the insert and reload succeed; on an exception it
                ' stays set and the next loss of focus tries again.
                m_NewRecord = False

            Catch Exp As Exception
                Debug.Print(Exp.Message & vbNewLine & Exp.StackTrace)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The form is filled once, when it first loads.
    ''' </summary>
    Private Sub frmCountry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me_Activate()
    End Sub
End Class
