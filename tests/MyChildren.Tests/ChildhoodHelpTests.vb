Imports MyChildren

''' <summary>The Childhood and Help menus: Birthdays, Fathers Notes, About, Help.</summary>
<Collection("Windows")>
Public Class ChildhoodHelpTests

    ''' <summary>Two children, Emma (ChildNo 1) the preferred one, and Noah (2).</summary>
    Private Shared Sub TwoChildren()
        ' Fresh closes the program's three shared connections and copies the template databases
        ' over the working ones, so every test starts from the same rows.
        Db.Fresh()
        ' ChildNo is given explicitly so the rows inserted later in each test can refer to
        ' children 1 and 2 by number.
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Emma'), (2, 'Noah')")
        ' MyRecord holds the preferred child; pointing it at child 1 makes the birthday and notes
        ' windows open on that child, which the first birthday test asserts.
        Db.Exec("MyChildren", "UPDATE MyRecord SET ChildID = 1, ChildName = 'Emma'")
    End Sub

    ''' <summary>
    ''' Clicks the menu, then raises Activated on the default instance and returns it. Callers use
    ''' it both to open the window the first time and to reopen it after Close, so later assertions
    ''' read what the window shows after that second opening.
    ''' </summary>
    Private Shared Function OpenBirthDates(ByVal main As frmMyChildren) As frmBirthDates
        main.mnuChildBirthDays.PerformClick()
        Ui.Pump()
        Ui.Raise(Forms.frmBirthDates, "Activated")
        Return Forms.frmBirthDates
    End Function

    <Fact>
    Public Sub Birthdays_CreateEditReopenAndDelete()
        TwoChildren()
        Dim day As New Date(2024, 5, 17)
        ' A birthday is created, given a date through the picker and a guest and note, and then
        ' the window is closed with no save step. Reopening must show the same guest and note. The
        ' second child must show no birthdays, and deleting the first child's birthday must empty
        ' both the list and the table.
        Ui.Run(Sub()
                   Dim main As frmMyChildren = DatabaseMenuTests.OpenMain()
                   Dim bd As frmBirthDates = OpenBirthDates(main)
                   Assert.Equal("Emma", bd.cboChild.Text)
                   bd.cmdNew.PerformClick()
                   ' A left MouseDown on the date box opens the picker, and the picker's LostFocus
                   ' carries the chosen date into the list as a short date string.
                   Ui.Raise(bd.txtDate, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   bd.dpDate.Value = day
                   Ui.Raise(bd.dpDate, "LostFocus")
                   Assert.Equal(day.ToShortDateString, bd.ListBox1.SelectedItem)
                   bd.txtGuest.Text = "Grandma and Grandpa"
                   bd.txtNote.Text = "Chocolate cake"
                   ' Closing is the only save here; the reopen below proves that guest and note
                   ' were stored.
                   bd.Close()
                   bd = OpenBirthDates(main)
                   Assert.Equal("Grandma and Grandpa", bd.txtGuest.Text)
                   Assert.Equal("Chocolate cake", bd.txtNote.Text)
                   ' Index 1 is the second child, who owns no birthdays.
                   bd.cboChild.SelectedIndex = 1
                   Assert.Empty(bd.ListBox1.Items)
                   bd.cboChild.SelectedIndex = 0
                   bd.cmdDelete.PerformClick()
                   Assert.Empty(bd.ListBox1.Items)
               End Sub)
        ' Read straight from the database, so the delete is proven to have reached the table and
        ' not just the list.
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM BirthDays"))
    End Sub

    <Fact>
    Public Sub Birthdays_PicturesBelongToTheirBirthday()
        TwoChildren()
        ' The final check expects BirthdayField 8, so list index 1 is the row whose LineCounter is
        ' 8.
        Db.Exec("MyChildren", "INSERT INTO BirthDays (LineCounter, ChildNo, BirthDayDate) VALUES (7, 1, '2023-05-17 00:00:00'), (8, 1, '2024-05-17 00:00:00')")
        ' A GUID-named temp folder keeps repeated runs apart; the Finally block removes it with
        ' its contents.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "MyChildrenBirthday" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, "cake.png"), DatabaseMenuTests.PngBytes)
        Try
            Ui.Run(Sub()
                       Dim main As frmMyChildren = DatabaseMenuTests.OpenMain()
                       Dim bd As frmBirthDates = OpenBirthDates(main)
                       bd.ListBox1.SelectedIndex = 1
                       bd.TabControl1.SelectedTab = bd.TabPage2
                       ' Load All opens the copy window with its birthday-picture box already
                       ' checked. The file is put into its list directly, so no file dialog is
                       ' needed.
                       bd.cmdLoadAll.PerformClick()
                       Dim copy As frmCopyAllPictures = Forms.frmCopyAllPictures
                       Assert.True(copy.chkBirthdayPic.Checked)
                       copy.Check1.Checked = False
                       copy.List1.Items.Add(Path.Combine(folder, "cake.png"))
                       copy.cmdCopy.PerformClick()
                       Assert.Equal(1, bd.List2.Items.Count)

                       ' The name's LostFocus stores the new picture. The note typed afterwards
                       ' must be kept when the birthday selection changes.
                       bd.cmdNewPicture.PerformClick()
                       bd.txtPicName.Text = "Candles"
                       Ui.Raise(bd.txtPicName, "LostFocus")
                       bd.txtPictureNote.Text = "Five candles"
                       ' The other birthday shows no pictures, so pictures are filtered by their
                       ' birthday. Going back shows the copied picture plus the new one at index
                       ' 1.
                       bd.ListBox1.SelectedIndex = 0
                       Assert.Empty(bd.List2.Items)
                       bd.ListBox1.SelectedIndex = 1
                       Assert.Equal("Candles", bd.List2.Items(1))
                       bd.List2.SelectedIndex = 1
                       Assert.Equal("Five candles", bd.txtPictureNote.Text)
                       ' Deleting the selected picture leaves only the copied one.
                       bd.cmdDeletePicture.PerformClick()
                       Assert.Equal(1, bd.List2.Items.Count)
                   End Sub)
            ' With a single row left, Scalar returns its BirthdayField, which must be the birthday
            ' that was selected when the picture was copied.
            Assert.Equal(8L, Db.Scalar("MyChildrenPic", "SELECT BirthdayField FROM BirthDayPictures"))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Birthdays_DeletingABirthdayTakesItsPictures()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO BirthDays (LineCounter, ChildNo, BirthDayDate) VALUES (7, 1, '2023-05-17 00:00:00'), (8, 1, '2024-05-17 00:00:00')")
        ' One picture per birthday. The first has its bytes stored in the table, passed as the ?
        ' parameter. The second is marked as not stored and has no bytes.
        Db.Exec("MyChildrenPic", "INSERT INTO BirthDayPictures (ChildNo, BirthdayField, PictureName, PictureInDatabase, BirthdayPicture) VALUES (1, 7, 'Balloons', 1, ?), (1, 8, 'Cake', 0, NULL)", DatabaseMenuTests.PngBytes)
        Ui.Run(Sub()
                   Dim bd As frmBirthDates = OpenBirthDates(DatabaseMenuTests.OpenMain())
                   ' Only the first birthday's picture is listed on opening, and its stored bytes
                   ' are loaded into the picture box.
                   Assert.Equal({"Balloons"}, bd.List2.Items.Cast(Of String).ToArray)
                   Assert.True(bd.chkInDatabase.Checked)
                   Assert.NotNull(bd.PictureBox1.Image)
                   ' Deleting the selected birthday (field 7) also removes its picture; the list
                   ' then shows the remaining birthday's picture.
                   bd.cmdDelete.PerformClick()
                   Assert.Equal({"Cake"}, bd.List2.Items.Cast(Of String).ToArray)
               End Sub)
        Assert.Equal(1L, Db.Scalar("MyChildrenPic", "SELECT COUNT(*) FROM BirthDayPictures"))
    End Sub

    <Fact>
    Public Sub FathersNotes_TheShownNoteOutlivesALeftPickerAndNewThenDelete_AChildWithoutNotesShowsNone()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO FathersNotesChild (ChildNo, NoteDate, FathersNote) VALUES (1, '2024-01-02 00:00:00', 'First steps')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = DatabaseMenuTests.OpenMain()
                   main.mnuChildFaNotes.PerformClick()
                   Ui.Pump()
                   Ui.Raise(Forms.frmFathersNotesChild, "Activated")
                   Dim fn As frmFathersNotesChild = Forms.frmFathersNotesChild
                   ' The single note inserted for child 1.
                   Assert.Equal(1, fn.List1.Items.Count)
                   ' The date box opens the picker, which is left without a date chosen.
                   Ui.Raise(fn.txtNoteDate, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   ' The picker loses focus without a value being set, and the box must still show
                   ' the stored date.
                   Ui.Raise(fn.dpNoteDate, "LostFocus")
                   Assert.Equal(#1/2/2024#.ToShortDateString, fn.txtNoteDate.Text)
                   ' New then Delete reaches no stored note, and a date then picked for the note
                   ' shown again changes it instead of adding another.
                   fn.cmdNewNote.PerformClick()
                   fn.cmdDeleteNote.PerformClick()
                   ' The stored note is still the one shown after New followed by Delete.
                   Assert.Equal("First steps", fn.txtNoteText.Text)
                   ' Leaving the picker with a new date updates the shown note's row. The final
                   ' query expects exactly one date.
                   fn.dpNoteDate.Value = #1/3/2024#
                   Ui.Raise(fn.dpNoteDate, "LostFocus")
                   fn.cboChild.SelectedIndex = 1
                   Assert.Empty(fn.List1.Items)
                   Assert.Equal("", fn.txtNoteText.Text)
               End Sub)
        ' group_concat joins every NoteDate; with exactly one row it is that single date. A second
        ' row would yield a comma-joined string that does not compare equal.
        Assert.Equal(#1/3/2024#, CDate(Db.Scalar("MyChildren", "SELECT group_concat(NoteDate) FROM FathersNotesChild")))
    End Sub

    <Fact>
    Public Sub About_ShowsNameVersionAndMaker()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = DatabaseMenuTests.OpenMain()
                   main.mnuAbove.PerformClick()
                   ' Child uses Single, so this fails unless exactly one About window was opened
                   ' as an MDI child.
                   Dim about As frmAbout = DatabaseMenuTests.Child(Of frmAbout)(main)
                   Assert.Equal("MyChildren", about.lblProduct.Text)
                   Assert.Equal("1.0.0", about.lblVersion.Text)
                   Assert.Equal("mail@ralvarix.example", about.lblMail.Text)
                   about.cmdOK.PerformClick()
                   ' OK must close the window, leaving the main form with no MDI children.
                   Assert.Empty(main.MdiChildren)
               End Sub)
    End Sub

    <Fact>
    Public Sub Help_TheEnglishHelpFileIsBesideTheProgram()
        ' AppDir is the test run's base folder, so the help file has to be deployed beside the
        ' program.
        Dim pdf As String = Path.Combine(Db.AppDir, "MyChildren_e.pdf")
        Assert.True(File.Exists(pdf))
        ' A PDF starts with the %PDF- signature, so reading it as text is enough to check the
        ' header.
        Assert.StartsWith("%PDF-", File.ReadAllText(pdf))
    End Sub
End Class
