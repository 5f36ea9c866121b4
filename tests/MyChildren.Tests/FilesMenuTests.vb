Imports MyChildren

''' <summary>The Files menu: user record, screen language, screen texts, help windows, exit.</summary>
<Collection("Windows")>
Public Class FilesMenuTests

    ''' <summary>
    ''' Shows the main window and runs Ui.Pump before returning it, so the menu items it owns can be
    ''' clicked at once; each test gets it from Forms.frmMyChildren.
    ''' </summary>
    Private Shared Function Started() As frmMyChildren
        Dim f As frmMyChildren = Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>Clicks a menu item of the main window and returns the MDI child it opened.</summary>
    Private Shared Function Open(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        ' Single() throws unless exactly one MDI child of type T is open after the click, so a
        ' menu item that opens no window, or opens a second copy, fails the test here.
        item.PerformClick()
        Ui.Pump()
        Return Forms.frmMyChildren.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>
    ''' Builds an 8 by 8 blank bitmap as PNG bytes; the tests bind it as the BLOB parameter wherever
    ''' a stored picture has to exist.
    ''' </summary>
    Private Shared Function Png() As Byte()
        Using ms As New MemoryStream
            Dim bmp As New System.Drawing.Bitmap(8, 8)
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Reads one value from the MyChildrenLang database, which holds the screen and help texts per
    ''' MyLanguage row; the tests compare window texts against it instead of fixed strings.
    ''' </summary>
    Private Shared Function Lang(ByVal sql As String) As Object
        Return Db.Scalar("MyChildrenLang", sql)
    End Function

    <Fact>
    Public Sub UserRecord_SavesWhatWasTypedAndShowsItAgain_MainWindowTakesTheColoursAtNextStart()
        Db.Fresh()
        ' Child number 7 is what cboChild offers, and the MyRecord check after the run expects
        ' ChildID to be 7, which proves the chosen child is stored by number and not by list
        ' position.
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (7, 'Anna')")
        ' Picture ID 3 is checked later as FormSetUp.ToolStrip1PictureID, so choosing "Stars" in
        ' List3 must store the picture's ID.
        Db.Exec("MyChildren", "INSERT INTO ButtonPictures (ButtonPictureID, ButtonPictureName, ButtonPicture) VALUES (3, 'Stars', ?)", Png())
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Dim f As frmUser = Open(Of frmUser)(main.ToolStripMenuItem1)
                   ' The window caption comes from the English row of frmUser in the language
                   ' database, the default screen language after Db.Fresh.
                   Assert.Equal(Lang("SELECT Form FROM frmUser WHERE MyLanguage='English'"), f.Text)
                   f.txtMotherFirstName.Text = "Kari"
                   f.txtTown.Text = "Bergen"
                   f.txtEmail.Text = "kari@example.org"
                   f.Check5.Checked = True
                   ' Ticking Check5 must make Label29 visible at once, before anything is saved.
                   Assert.True(f.Label29.Visible)
                   f.cboChild.SelectedIndex = f.cboChild.Items.IndexOf("Anna")
                   f.cboFormBackColor.Text = "LightBlue"
                   f.cboTextForeColor.Text = "DarkRed"
                   ' List3 is on TabPage2 and cmdLoadToolStrip1BackPic is on TabPage5, so the tabs
                   ' are switched in this order before each control is used.
                   f.Tab1.SelectedTab = f.TabPage2
                   f.List3.SelectedIndex = f.List3.Items.IndexOf("Stars")
                   f.Tab1.SelectedTab = f.TabPage5
                   f.cmdLoadToolStrip1BackPic.PerformClick()
                   ' Closing saves the record; opening the form again shows that the typed values
                   ' were read back from the database rather than kept in memory.
                   f.Close()
                   f = Open(Of frmUser)(main.ToolStripMenuItem1)
                   Assert.Equal("Kari", f.txtMotherFirstName.Text)
                   Assert.Equal("Bergen", f.txtTown.Text)
                   Assert.True(f.Check5.Checked)
                   Assert.Equal("Anna", f.cboChild.Text)
                   Assert.Equal("LightBlue", f.cboFormBackColor.Text)
                   Assert.Equal("Stars", f.txtToolStrip1BackPic.Text)
               End Sub)
        ' CLng makes the check independent of whether the provider returns the count or ID as
        ' Integer or Long.
        Assert.Equal(7L, CLng(Db.Scalar("MyChildren", "SELECT ChildID FROM MyRecord")))
        Assert.Equal("kari@example.org", Db.Scalar("MyChildren", "SELECT EMail FROM MyRecord"))
        Assert.Equal("DarkRed", Db.Scalar("MyChildren", "SELECT FormTextForeColor FROM FormSetUp"))
        Assert.Equal(3L, CLng(Db.Scalar("MyChildren", "SELECT ToolStrip1PictureID FROM FormSetUp")))
        ' Opening a form records its name in MyRecord.LastForm.
        Assert.Equal("frmUser", Db.Scalar("MyChildren", "SELECT LastForm FROM MyRecord"))
        ' A second start of the main window must apply the stored FormSetUp picture and text
        ' colour to its menu strip.
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Assert.NotNull(main.MainMenu1.BackgroundImage)
                   Assert.Equal(System.Drawing.Color.DarkRed, main.mnuFiles.ForeColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserRecord_BackgroundPictures_ANewRecordTakesItsName_DeletingAPictureEmptiesIt()
        Db.Fresh()
        ' No ID is given, so the table's own key numbering supplies it.
        Db.Exec("MyChildren", "INSERT INTO ButtonPictures (ButtonPictureName, ButtonPicture) VALUES ('Stars', ?)", Png())
        Ui.Run(Sub()
                   Dim f As frmUser = Open(Of frmUser)(Started().ToolStripMenuItem1)
                   f.Tab1.SelectedTab = f.TabPage2
                   f.cmdNewBackgroundPicRecord.PerformClick()
                   f.txtBackPictureName.Text = "Clouds"
                   ' The new picture row takes its name only when the name box loses focus; the
                   ' event is raised directly because no user moves focus in the test.
                   Ui.Raise(f.txtBackPictureName, "LostFocus")
                   ' The name shows in List3 straight after the focus leaves, without reopening
                   ' the form.
                   Assert.Equal("Clouds", f.List3.Text)
                   f.List3.SelectedItem = "Stars"
                   Assert.NotNull(f.Picture3.Image)
                   ' Deleting the picture keeps the row but empties its image, both on screen and
                   ' in the database (ButtonPicture becomes DBNull).
                   f.cmdDeleteBackPic.PerformClick()
                   Assert.Null(f.Picture3.Image)
               End Sub)
        ' The count of 1 checks that leaving the name box wrote exactly one row named "Clouds".
        Assert.Equal(1L, CLng(Db.Scalar("MyChildren", "SELECT COUNT(*) FROM ButtonPictures WHERE ButtonPictureName = 'Clouds'")))
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT ButtonPicture FROM ButtonPictures WHERE ButtonPictureName = 'Stars'"))
    End Sub

    <Fact>
    Public Sub UserRecord_AnotherScreenLanguageSwitchesTheTextsAndIsStored()
        Db.Fresh()
        ' Danish texts exist only for frmUser and frmMyChildren, enough to see both the open child
        ' window and the main window switch.
        Db.Exec("MyChildrenLang", "INSERT INTO frmUser (MyLanguage, Form) VALUES ('Danish', 'Brugeroplysninger')")
        Db.Exec("MyChildrenLang", "INSERT INTO frmMyChildren (MyLanguage, Form, mnuFiles) VALUES ('Danish', 'Mine Børn', 'Filer')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Dim f As frmUser = Open(Of frmUser)(main.ToolStripMenuItem1)
                   ' Choosing the language must retitle the child window and the main menu
                   ' immediately, not only after a restart.
                   f.cboLanguageScreen.SelectedIndex = f.cboLanguageScreen.Items.IndexOf("Danish")
                   Assert.Equal("Brugeroplysninger", f.Text)
                   Assert.Equal("Filer", main.mnuFiles.Text)
                   f.Close()
               End Sub)
        ' The choice is stored as MyRecord.LanguageScreen once the form is closed.
        Assert.Equal("Danish", Db.Scalar("MyChildren", "SELECT LanguageScreen FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub ChangeLanguage_ANewLanguageCopiesTheEnglishRowsOfEveryFrmTable()
        ' After Db.Fresh, Norwegian has no rows in the language database, so choosing it takes the
        ' path that creates a new language.
        Db.Fresh()
        Dim tables As New List(Of String)
        Ui.Run(Sub()
                   Dim f As frmCountry = Open(Of frmCountry)(Started().ToolStripMenuItem6)
                   f.List1.SelectedItem = "Norwegian"
                   f.cmdOK.PerformClick()
                   Ui.Pump()
                   ' Creating a language opens frmScreenText for translation and sets m_FileExt to
                   ' the new language name.
                   Assert.True(Forms.frmScreenText.Visible)
                   Assert.Equal("Norwegian", m_FileExt)
                   ' The tables listed in frmScreenText are collected so that the check after the
                   ' run can compare row counts table by table outside the UI thread.
                   For Each t As String In Forms.frmScreenText.List1.Items
                       tables.Add(t)
                   Next
               End Sub)
        Assert.Contains("frmUser", tables)
        ' "KidNames" must not be listed, so only form text tables are copied and listed, not every
        ' table in the language database.
        Assert.DoesNotContain("KidNames", tables)
        For Each t As String In tables
            ' For each listed table the new language must have as many rows as English, so every
            ' English row was copied.
            Assert.Equal(Lang("SELECT COUNT(*) FROM " & t & " WHERE MyLanguage='English'"), Lang("SELECT COUNT(*) FROM " & t & " WHERE MyLanguage='Norwegian'"))
        Next
        ' Column values are copied too, for example the help file entry of the main window.
        Assert.Equal(Lang("SELECT mnuHelpFile FROM frmMyChildren WHERE MyLanguage='English'"), Lang("SELECT mnuHelpFile FROM frmMyChildren WHERE MyLanguage='Norwegian'"))
        ' The new language also becomes the screen language in MyRecord.
        Assert.Equal("Norwegian", Db.Scalar("MyChildren", "SELECT LanguageScreen FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub ChangeLanguage_ALanguageWithTextsSwitchesTheWindowsAndIsStored()
        Db.Fresh()
        ' Danish texts already exist here, so choosing Danish switches the windows without the
        ' copying path of the previous test.
        Db.Exec("MyChildrenLang", "INSERT INTO frmCountry (MyLanguage, Form) VALUES ('Danish', 'Land')")
        Db.Exec("MyChildrenLang", "INSERT INTO frmMyChildren (MyLanguage, Form, mnuFiles) VALUES ('Danish', 'Mine Børn', 'Filer')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Dim f As frmCountry = Open(Of frmCountry)(main.ToolStripMenuItem6)
                   f.List1.SelectedItem = "Danish"
                   f.cmdOK.PerformClick()
                   Assert.Equal("Land", f.Text)
                   Assert.Equal("Filer", main.mnuFiles.Text)
               End Sub)
        ' This path is checked through MyRecord.LanguagePrint.
        Assert.Equal("Danish", Db.Scalar("MyChildren", "SELECT LanguagePrint FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub ChangeLanguage_WithNoLanguageChosenNothingChanges()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim f As frmCountry = Open(Of frmCountry)(Started().ToolStripMenuItem6)
                   ' With nothing selected in List1, OK leaves the window open and the stored
                   ' screen language stays English.
                   f.cmdOK.PerformClick()
                   Assert.True(f.Visible)
               End Sub)
        Assert.Equal("English", Db.Scalar("MyChildren", "SELECT LanguageScreen FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub Countries_ANewCountryIsStoredShownAndEdited_ItsNAIsNoLanguage()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Dim f As frmCountry = Open(Of frmCountry)(main.ToolStripMenuItem6)
                   f.TabControl1.SelectedTab = f.TabPage2
                   f.cmdNew.PerformClick()
                   f.Text1.Text = "Finland"
                   ' The new country row is written when Text1 loses focus, and List2 shows its
                   ' name at once.
                   Ui.Raise(f.Text1, "LostFocus")
                   Assert.Equal("Finland", f.List2.Text)
                   f.txtCapital.Text = "Helsinki"
                   ' The capital typed after the row exists is saved on close, as the check of
                   ' CountryCapital after the run shows.
                   f.Close()
                   f = Open(Of frmCountry)(main.ToolStripMenuItem6)
                   ' List1 offers languages; a new country's language entry of "N/A" must not
                   ' appear there as a choosable language.
                   Assert.DoesNotContain("N/A", f.List1.Items.Cast(Of String))
               End Sub)
        Assert.Equal("Helsinki", Db.Scalar("MyChildren", "SELECT CountryCapital FROM Country WHERE CountryName = 'Finland'"))
    End Sub

    <Fact>
    Public Sub Countries_ACountryWithoutANameIsNotStored()
        Db.Fresh()
        ' The count is taken before the run so the check holds whatever countries Db.Fresh
        ' provides.
        Dim before As Object = Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Country")
        Ui.Run(Sub()
                   Dim f As frmCountry = Open(Of frmCountry)(Started().ToolStripMenuItem6)
                   f.TabControl1.SelectedTab = f.TabPage2
                   f.cmdNew.PerformClick()
                   ' Leaving the empty name box must not insert a row.
                   Ui.Raise(f.Text1, "LostFocus")
                   f.Close()
               End Sub)
        Assert.Equal(before, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Country"))
    End Sub

    <Fact>
    Public Sub Countries_DeletingTheFlagRemovesItFromTheShownCountry()
        Db.Fresh()
        ' Every country gets the PNG as its flag, so Norway starts with an image to delete.
        Db.Exec("MyChildren", "UPDATE Country SET CountryFlag = ?", Png())
        Ui.Run(Sub()
                   Dim f As frmCountry = Open(Of frmCountry)(Started().ToolStripMenuItem6)
                   f.TabControl1.SelectedTab = f.TabPage2
                   f.List2.SelectedItem = "Norway"
                   Assert.NotNull(f.Picture1.Image)
                   ' Deleting clears the PictureBox straight away and sets CountryFlag to NULL for
                   ' the shown country only.
                   f.cmdDeletePic.PerformClick()
                   Assert.Null(f.Picture1.Image)
                   ' A flag chosen for Sweden is not given to Norway by a cancelled dialog.
                   Dim flag As String = ImageFile("flag.png")
                   f.List2.SelectedItem = "Sweden"
                   ' Ui.ChooseFile prepares the file that the Cmd1 dialog returns, and cmdNewPic
                   ' stores it for the selected country.
                   Ui.ChooseFile(f.Cmd1, flag)
                   f.cmdNewPic.PerformClick()
                   f.List2.SelectedItem = "Norway"
                   ' An empty file name stands for a cancelled dialog; Norway must stay without a
                   ' flag afterwards.
                   Ui.ChooseFile(f.Cmd1, "")
                   f.cmdNewPic.PerformClick()
               End Sub)
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT CountryFlag FROM Country WHERE CountryName = 'Norway'"))
        ' Sweden's flag must be a Byte() BLOB, that is, the chosen file really was stored.
        Assert.IsType(Of Byte())(Db.Scalar("MyChildren", "SELECT CountryFlag FROM Country WHERE CountryName = 'Sweden'"))
    End Sub

    <Fact>
    Public Sub EditScreenText_AnEditedTextShowsOnTheForm()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   Dim f As frmScreenText = Open(Of frmScreenText)(main.ToolStripMenuItem5)
                   f.List1.SelectedItem = "frmTerm"
                   ' Each grid row holds the control name in cell 0, the English text in cell 1
                   ' and the editable text in cell 2; Single() fails if Label1 is missing or
                   ' listed twice.
                   Dim row As DataGridViewRow = f.Grid1.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = "Label1")
                   Assert.Equal(Lang("SELECT Label1 FROM frmTerm WHERE MyLanguage='English'"), row.Cells(1).Value)
                   row.Cells(2).Value = "Due date:"
                   ' Closing frmScreenText saves the edited cells, and frmTerm then shows the new
                   ' text in its Label1.
                   f.Close()
                   Assert.Equal("Due date:", Open(Of frmTerm)(main.mnuTerm).Label1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Help_ShowsTheTopicAndSavesAnEdit()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim f As frmUser = Open(Of frmUser)(Started().ToolStripMenuItem1)
                   ' The help button opens frmHelp as a separate window taken from Forms.frmHelp,
                   ' not as an MDI child.
                   f.btnHelp.PerformClick()
                   Ui.Pump()
                   Dim help As frmHelp = Forms.frmHelp
                   ' Xvfb has no window manager to activate the new window, as a click on it would.
                   Ui.Raise(help, "Activated")
                   ' The topic shown is the English MyHelp text of frmUser.
                   Assert.Contains("Fill in the mother", help.Text1.Text)
                   help.Text1.Text = "Type the names."
                   ' Closing the help window writes the edited text back to that form's MyHelp
                   ' row.
                   help.Close()
               End Sub)
        Assert.Contains("Type the names.", Lang("SELECT MyHelp FROM frmUser WHERE MyLanguage='English'").ToString)
    End Sub

    <Fact>
    Public Sub EditHelp_ShowsEnglishBesideTheOwnLanguageAndSavesBoth()
        Db.Fresh()
        ' With Norwegian as the screen language, the help editor has to show Norwegian beside
        ' English.
        Db.Exec("MyChildren", "UPDATE MyRecord SET LanguageScreen = 'Norwegian'")
        Db.Exec("MyChildrenLang", "INSERT INTO frmUser (MyLanguage, Form, MyHelp) VALUES ('Norwegian', 'Brukeropplysninger', '{\rtf1 Norsk hjelp}')")
        Ui.Run(Sub()
                   Dim f As frmUser = Open(Of frmUser)(Started().ToolStripMenuItem1)
                   f.btnHelp.PerformClick()
                   Ui.Pump()
                   ' Clicking Label1 on the help window opens frmEditHelp.
                   Ui.Raise(Forms.frmHelp.Label1, "Click")
                   Ui.Pump()
                   Dim edit As frmEditHelp = Forms.frmEditHelp
                   Assert.Contains("Norwegian", edit.cmbLanguage1.Items.Cast(Of String))
                   ' Text1_1 holds the help in the screen language and Text1_0 holds the English
                   ' help.
                   Assert.Contains("Norsk hjelp", edit.Text1_1.Text)
                   Assert.Contains("Fill in the mother", edit.Text1_0.Text)
                   edit.Text1_1.Text = "Skriv navnene."
                   edit.Close()
                   ' Closing the editor saves the Norwegian text at once, checked while the UI run
                   ' is still going.
                   Assert.Contains("Skriv navnene.", Lang("SELECT MyHelp FROM frmUser WHERE MyLanguage='Norwegian'").ToString)
                   ' Without a help row in the own language, the English help is still shown.
                   Db.Exec("MyChildrenLang", "DELETE FROM frmUser WHERE MyLanguage='Norwegian'")
                   f.btnHelp.PerformClick()
                   Ui.Pump()
                   Ui.Raise(Forms.frmHelp.Label1, "Click")
                   Ui.Pump()
                   ' With the Norwegian row deleted, opening the editor again must still fill
                   ' Text1_0 with the English help.
                   Assert.Contains("Fill in the mother", Forms.frmEditHelp.Text1_0.Text)
               End Sub)
        ' The English help must be unchanged after edits to the own-language text.
        Assert.Contains("Fill in the mother", Lang("SELECT MyHelp FROM frmUser WHERE MyLanguage='English'").ToString)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheProgram()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Started()
                   main.mnuExit.PerformClick()
                   Ui.Pump()
                   ' Either outcome counts as closed: the exit item may dispose the main window or
                   ' only hide it.
                   Assert.True(main.IsDisposed OrElse Not main.Visible)
               End Sub)
    End Sub
End Class
