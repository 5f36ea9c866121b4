Imports MyChildren

''' <summary>The Birth menu: The Birth, the hospital, pictures, video, first pram, When I Was Born, fathers notes.</summary>
<Collection("Windows")>
Public Class BirthMenuTests

    ''' <summary>Fresh databases with two children; Anna (1) is the preferred child.</summary>
    Private Shared Sub TwoChildren()
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Anna'), (2, 'Bo')")
        Db.Exec("MyChildren", "UPDATE MyRecord SET ChildID = 1, ChildName = 'Anna'")
    End Sub

    ''' <summary>The main window, shown, with its menus ready.</summary>
    Private Shared Function OpenMain() As frmMyChildren
        Dim f As frmMyChildren = Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>The MDI child of type T that a menu opened.</summary>
    Private Shared Function Child(Of T As Form)(ByVal main As frmMyChildren) As T
        Ui.Pump()
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>
    ''' Checks that Birth edits belong to the child they were typed for. The edits are made on Anna,
    ''' then cboChild moves to Bo, who has no Birth row, so the form must clear. The later queries
    ''' expect LaburDuration 7 in both Birth and Children, so the save writes to both tables.
    ''' ChildFemale and BirthDate on Children must also come from the Birth form's fields.
    ''' </summary>
    <Fact>
    Public Sub Birth_KeepsTheRecordPerChildThroughSwitchAndReopen()
        TwoChildren()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthThe.PerformClick()
                   Dim f As frmBirth = Child(Of frmBirth)(main)
                   f.cmdNewCategory.PerformClick()
                   f.txtLabourDur.Text = "7"
                   f.txtNotes.Text = "A quick one"
                   f.txtBirthDate.Text = New Date(2020, 5, 4).ToShortDateString
                   f.chkGirl.Checked = True
                   ' The tests read index 1 of cboChild as Bo (ChildNo 2). This is borne out by
                   ' the later test that finds the LabourDate saved under ChildNo 2 after the same
                   ' switch.
                   f.cboChild.SelectedIndex = 1
                   ' An empty txtNotes shows that Anna's text was neither carried over to Bo nor
                   ' left on screen once the switch happened.
                   Assert.Equal("", f.txtNotes.Text)
                   f.Close()
               End Sub)
        ' The expected value is 7L, a Long, so the typed text "7" has to reach the column as an
        ' integer, not as the string "7".
        Assert.Equal(7L, Db.Scalar("MyChildren", "SELECT LaburDuration FROM Birth WHERE ChildNo = 1"))
        Assert.Equal("A quick one", Db.Scalar("MyChildren", "SELECT BirthNotes FROM Birth WHERE ChildNo = 1"))
        Assert.Equal(7L, Db.Scalar("MyChildren", "SELECT LaburDuration FROM Children WHERE ChildNo = 1"))
        Assert.True(CBool(Db.Scalar("MyChildren", "SELECT ChildFemale FROM Children WHERE ChildNo = 1")))
        ' Only the first ten characters are compared, so any time part stored after "2020-05-04"
        ' does not matter. The date was typed in the current culture's short format, so the form
        ' must parse that format.
        Assert.Equal("2020-05-04", Db.Scalar("MyChildren", "SELECT substr(BirthDate, 1, 10) FROM Children WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthThe.PerformClick()
                   Dim f As frmBirth = Child(Of frmBirth)(main)
                   ' Reopening the form through the menu must show Anna's saved record again, not
                   ' a blank form.
                   Assert.Equal("A quick one", f.txtNotes.Text)
                   Assert.Equal("7", f.txtLabourDur.Text)
                   f.cmdDeleteBirth.PerformClick()
                   Assert.Equal("", f.txtNotes.Text)
               End Sub)
        ' COUNT(*) runs over the whole Birth table, not just ChildNo 1, so deleting must leave no
        ' row behind for any child.
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Birth"))
    End Sub

    ''' <summary>
    ''' Anna starts with a Birth row whose notes are 'kept'. Entering a labour date while
    ''' m_NewRecord is True must not add a second row for her. The same steps for Bo, who has no
    ''' row, must create one holding the chosen date.
    ''' </summary>
    <Fact>
    Public Sub Birth_LabourDateAddsTheRowOnlyForAChildWithoutOne()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO Birth (ChildNo, Girl, BabyWeight, BabyLength, BirthNotes) VALUES (1, 0, 3.5, 50, 'kept')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthThe.PerformClick()
                   Dim f As frmBirth = Child(Of frmBirth)(main)
                   ' m_NewRecord is not declared in this class. It is set before the date steps
                   ' and set back to False at the end of the run, so the True value does not reach
                   ' later tests.
                   m_NewRecord = True
                   ' Every test enters a date the same way: a mouse-down on the text box, then a
                   ' value on the matching picker, then the picker's LostFocus.
                   Ui.Raise(f.txtDateLabour, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   ' Here Anna's picker keeps whatever value it already had. The point is only
                   ' that her existing row is neither duplicated nor overwritten, which the
                   ' asserts at the end check.
                   Ui.Raise(f.dpDateLabour, "LostFocus")
                   f.cboChild.SelectedIndex = 1
                   Ui.Raise(f.txtDateLabour, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   f.dpDateLabour.Value = New Date(2021, 3, 2)
                   Ui.Raise(f.dpDateLabour, "LostFocus")
                   m_NewRecord = False
               End Sub)
        Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Birth WHERE ChildNo = 1"))
        ' If the notes are still 'kept', the date step did not replace Anna's row with a fresh
        ' one.
        Assert.Equal("kept", Db.Scalar("MyChildren", "SELECT BirthNotes FROM Birth WHERE ChildNo = 1"))
        Assert.Equal("2021-03-02", Db.Scalar("MyChildren", "SELECT substr(LabourDate, 1, 10) FROM Birth WHERE ChildNo = 2"))
    End Sub

    ''' <summary>
    ''' Anna starts with a Hospital row that holds notes, a woke count of 3 and a car picture.
    ''' Switching to Bo must save her edited notes, store her blanked woke count as NULL, and clear
    ''' the picture. A new record for Bo that is deleted at once must leave no row for him.
    ''' </summary>
    <Fact>
    Public Sub Hospital_KeepsTheRowWithAnEmptyWokeCountAndClearsTheCarPerChild()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO Hospital (ChildNo, DiaryNotes, WokeNoOfTimes, OurCarPic) VALUES (1, 'Slept well', 3, ?)", File.ReadAllBytes(ImageFile("car.png")))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthDairy.PerformClick()
                   Dim f As frmHospital = Child(Of frmHospital)(main)
                   Assert.Equal("Slept well", f.txtHospitalNotes.Text)
                   Assert.NotNull(f.Picture1.Image)
                   f.txtHospitalNotes.Text = "Slept badly"
                   f.txtWoke.Text = ""
                   f.cboChild.SelectedIndex = 1
                   ' Bo has no stored picture, so Picture1 must be emptied rather than keep
                   ' showing Anna's car.
                   Assert.Null(f.Picture1.Image)
                   f.cmdNewHospital.PerformClick()
                   ' "No notes written" is the text a new Hospital record shows before anything is
                   ' typed.
                   Assert.Equal("No notes written", f.txtHospitalNotes.Text)
                   f.cmdDeleteHospital.PerformClick()
                   f.Close()
               End Sub)
        Assert.Equal("Slept badly", Db.Scalar("MyChildren", "SELECT DiaryNotes FROM Hospital WHERE ChildNo = 1"))
        ' The expected value is DBNull, not 0: an empty txtWoke must be written as NULL.
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT WokeNoOfTimes FROM Hospital WHERE ChildNo = 1"))
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Hospital WHERE ChildNo = 2"))
    End Sub

    ''' <summary>
    ''' Prices typed as plain text are saved when the form closes. On reopening they come back
    ''' formatted with m_strNumberFormat. One delete then empties the WhenBorn table.
    ''' </summary>
    <Fact>
    Public Sub WhenIWasBorn_KeepsThePricesThroughSaveAndReopenAndDeletes()
        TwoChildren()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthWhenBorne.PerformClick()
                   Dim f As frmWhenIWasBorn = Child(Of frmWhenIWasBorn)(main)
                   f.cmdbabyNew.PerformClick()
                   f.txtBread.Text = "12.5"
                   f.txtEuro.Text = "7.25"
                   f.Close()
               End Sub)
        ' Close alone saves the record; no save button is pressed. The value comes back as the
        ' double 12.5, so the text was stored as a number.
        Assert.Equal(12.5, Db.Scalar("MyChildren", "SELECT CostBread FROM WhenBorn WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthWhenBorne.PerformClick()
                   Dim f As frmWhenIWasBorn = Child(Of frmWhenIWasBorn)(main)
                   ' The expected text is built with the same Format call and m_strNumberFormat,
                   ' so the check holds whatever that format string is.
                   Assert.Equal(Format(12.5, m_strNumberFormat), f.txtBread.Text)
                   Assert.Equal(Format(7.25, m_strNumberFormat), f.txtEuro.Text)
                   f.Close()
               End Sub)
        ' This check runs after a second open and close with no edits. It confirms that closing
        ' does not write the formatted display text back over the stored 7.25.
        Assert.Equal(7.25, Db.Scalar("MyChildren", "SELECT ExRateEuro FROM WhenBorn WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthWhenBorne.PerformClick()
                   ' The delete button is pressed without a Close, and afterwards COUNT(*) over
                   ' the whole table must be 0.
                   Child(Of frmWhenIWasBorn)(main).cmdWhenBornDelete.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM WhenBorn"))
    End Sub

    ''' <summary>
    ''' A father's note for Anna gets a date and text, then the form switches to Bo, whose note list
    ''' must be empty. Reopening shows Anna's note again, and deleting it empties FathersNotesBirth.
    ''' </summary>
    <Fact>
    Public Sub FathersNotesBirth_CreateEditReopenDeletePerChild()
        TwoChildren()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthFaNotes.PerformClick()
                   Dim f As frmFathersNotesBirth = Child(Of frmFathersNotesBirth)(main)
                   ' The window caption is checked as well, so a change to the form's Text breaks
                   ' this test.
                   Assert.Equal("Fathers Birth Notes", f.Text)
                   f.cmdNewNote.PerformClick()
                   Ui.Raise(f.txtNoteDate, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   f.dpNoteDate.Value = New Date(2022, 1, 9)
                   Ui.Raise(f.dpNoteDate, "LostFocus")
                   f.txtNoteText.Text = "She cried at once"
                   f.cboChild.SelectedIndex = 1
                   Assert.Empty(f.List1.Items)
                   f.Close()
               End Sub)
        Assert.Equal("She cried at once", Db.Scalar("MyChildren", "SELECT FathersNote FROM FathersNotesBirth WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthFaNotes.PerformClick()
                   Dim f As frmFathersNotesBirth = Child(Of frmFathersNotesBirth)(main)
                   Assert.Equal("She cried at once", f.txtNoteText.Text)
                   f.cmdDeleteNote.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FathersNotesBirth"))
    End Sub

    ''' <summary>
    ''' A first pram for Anna gets a date, price, place and picture. Switching to Bo must clear both
    ''' the picture and the text. After a reopen, every field must come back, formatted as the form
    ''' shows it.
    ''' </summary>
    <Fact>
    Public Sub FirstPram_CreateEditReopenDeletePerChild()
        TwoChildren()
        Dim pram As String = ImageFile("pram.jpeg")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthPram.PerformClick()
                   Dim f As frmFirstPram = Child(Of frmFirstPram)(main)
                   Assert.Equal("My First Pram", f.Text)
                   f.cmdPramNew.PerformClick()
                   Ui.Raise(f.txtPurchaseDate, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   f.dpPurchaseDate.Value = New Date(2019, 12, 1)
                   Ui.Raise(f.dpPurchaseDate, "LostFocus")
                   f.txtPrice.Text = "1234.5"
                   f.txtWhere.Text = "Babyland"
                   Ui.ChooseFile(f.Cmd1, pram)
                   f.cmdPramPicLoad.PerformClick()
                   ' An image in Picture1 confirms that cmdPramPicLoad loaded the chosen file.
                   Assert.NotNull(f.Picture1.Image)
                   f.cboChild.SelectedIndex = 1
                   Assert.Null(f.Picture1.Image)
                   Assert.Equal("", f.txtWhere.Text)
                   f.Close()
               End Sub)
        Assert.Equal(1234.5, Db.Scalar("MyChildren", "SELECT PurchasePrice FROM FirstPram WHERE ChildNo = 1"))
        ' The stored bytes must equal the file's bytes exactly, so the pram picture is kept as
        ' loaded and not re-encoded.
        Assert.Equal(File.ReadAllBytes(pram), Db.Scalar("MyChildren", "SELECT PramPicture FROM FirstPram WHERE ChildNo = 1"))
        ' PictureType must read "jpeg", the same text as the extension of pram.jpeg.
        Assert.Equal("jpeg", Db.Scalar("MyChildren", "SELECT PictureType FROM FirstPram WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthPram.PerformClick()
                   Dim f As frmFirstPram = Child(Of frmFirstPram)(main)
                   ' The price is shown through m_strNumberFormat, and the date is shown as
                   ' ToShortDateString. The test builds both expected values the same way.
                   Assert.Equal(Format(1234.5, m_strNumberFormat), f.txtPrice.Text)
                   Assert.Equal("Babyland", f.txtWhere.Text)
                   Assert.Equal(New Date(2019, 12, 1).ToShortDateString, f.txtPurchaseDate.Text)
                   Assert.NotNull(f.Picture1.Image)
                   f.cmdPramDelete.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FirstPram"))
    End Sub

    ''' <summary>
    ''' Anna already has a pram. Pressing New must show her stored pram and leave that row
    ''' unchanged.
    ''' </summary>
    <Fact>
    Public Sub FirstPram_NewForAChildWithAPramKeepsTheStoredPram()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO FirstPram (ChildNo, PurchaseWhere, Description) VALUES (1, 'Babyland', 'Blue')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthPram.PerformClick()
                   Dim f As frmFirstPram = Child(Of frmFirstPram)(main)
                   f.cmdPramNew.PerformClick()
                   Assert.Equal("Babyland", f.txtWhere.Text)
                   f.Close()
               End Sub)
        ' IS NOT also treats NULL as a distinct value. So if PurchaseWhere were NULL, the test
        ' NULL IS NOT 'Babyland' would be true and the row would be counted. Any changed or
        ' emptied field therefore makes the count 1.
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FirstPram WHERE ChildNo = 1 AND (PurchaseWhere IS NOT 'Babyland' OR Description IS NOT 'Blue')"))
    End Sub

    ''' <summary>The picture window as the Birth menu opens it, showing Anna's albums.</summary>
    Private Shared Function OpenPictures(ByVal main As frmMyChildren) As frmPictures
        ' Unlike Child, this helper takes the window from Forms.frmPictures instead of searching
        ' MdiChildren.
        main.mnuBirthPic.PerformClick()
        Ui.Pump()
        Return Forms.frmPictures
    End Function

    ''' <summary>
    ''' A birth picture entry for Anna gets a name, date and note, and the list shows the name at
    ''' once. Switching to Bo must empty both the list and the note. The row is stored in the
    ''' MyChildrenPic database under both ChildNo and ChildName.
    ''' </summary>
    <Fact>
    Public Sub Pictures_CreateEditReopenDeletePerChild()
        TwoChildren()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   Dim f As frmPictures = OpenPictures(main)
                   ' Opened from the Birth menu, the pictures window must start on TabPage1. At
                   ' the end of this run, opening it from mnuChildPic must start on TabPage3
                   ' instead.
                   Assert.Same(f.TabPage1, f.Tab1.SelectedTab)
                   f.cmdNewBirth.PerformClick()
                   f.txtBirthName.Text = "First bath"
                   Ui.Raise(f.txtBirthDate, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   f.dpBirthDate.Value = New Date(2020, 5, 6)
                   Ui.Raise(f.dpBirthDate, "LostFocus")
                   ' The name appears in List1 as soon as the date is set, before any switch or
                   ' close saves the record.
                   Assert.Equal({"First bath"}, f.List1.Items.Cast(Of String))
                   f.txtBirthNote.Text = "Warm water"
                   f.cboChild.SelectedIndex = 1
                   Assert.Empty(f.List1.Items)
                   Assert.Equal("", f.txtBirthNote.Text)
                   f.Close()
                   main.mnuChildPic.PerformClick()
                   Ui.Pump()
                   Assert.Same(Forms.frmPictures.TabPage3, Forms.frmPictures.Tab1.SelectedTab)
               End Sub)
        ' The row is matched on ChildName 'Anna' as well as ChildNo 1. That name comes from the
        ' MyRecord row that TwoChildren sets.
        Assert.Equal("Warm water", Db.Scalar("MyChildrenPic", "SELECT PictureCaption FROM BirthPictures WHERE ChildNo = 1 AND ChildName = 'Anna'"))
        Ui.Run(Sub()
                   Dim f As frmPictures = OpenPictures(OpenMain())
                   Assert.Equal("First bath", f.txtBirthName.Text)
                   Assert.Equal(New Date(2020, 5, 6).ToShortDateString, f.txtBirthDate.Text)
                   Assert.Equal("Warm water", f.txtBirthNote.Text)
                   f.cmdDeleteBirth.PerformClick()
                   Assert.Empty(f.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildrenPic", "SELECT COUNT(*) FROM BirthPictures"))
    End Sub

    ''' <summary>
    ''' Each listed control must be the visible child found at its own centre point. This means no
    ''' other control inside Frame2 covers it and takes its clicks.
    ''' </summary>
    <Fact>
    Public Sub Pictures_TheBirthAlbumsBoxesTakeTheirOwnClicks()
        TwoChildren()
        Ui.Run(Sub()
                   Dim f As frmPictures = OpenPictures(OpenMain())
                   For Each c As Control In {f.cmdCopyPic, f.cmdDeletePic, f.cmdNewPic, f.cmdBirthPath, f.chkBirth, f.txtBirthPath, f.txtBirthDate, f.txtBirthNote, f.label1, f.Label2, f.Label3, f.Label4, f.Picture1}
                       ' The centre uses integer division. For example, Left 10 and Width 75 give
                       ' x = 10 + 75 \ 2 = 47. GetChildAtPoint returns only direct children, so
                       ' each control must also sit directly in Frame2.
                       Assert.Same(c, f.Frame2.GetChildAtPoint(New Drawing.Point(c.Left + c.Width \ 2, c.Top + c.Height \ 2), GetChildAtPointSkip.Invisible))
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Two infancy rows start with no picture. A file is loaded into Crawling and copied, then
    ''' pasted into Walking. Show writes a temporary file, and Crawling's picture is finally
    ''' deleted. Walking must keep the pasted copy in the database as jpeg.
    ''' </summary>
    <Fact>
    Public Sub Pictures_FromFileCopyPasteShowAndDelete()
        TwoChildren()
        Db.Exec("MyChildrenPic", "INSERT INTO InfancyPictures (ChildNo, PictureName, PictureDate) VALUES (1, 'Crawling', '2021-01-02 00:00:00'), (1, 'Walking', '2021-06-02 00:00:00')")
        Dim crawl As String = ImageFile("crawl.png")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuInfPic.PerformClick()
                   Ui.Pump()
                   Dim f As frmPictures = Forms.frmPictures
                   ' Opened from mnuInfPic, the window starts on TabPage2 with the first row,
                   ' Crawling, selected.
                   Assert.Same(f.TabPage2, f.Tab1.SelectedTab)
                   Assert.Equal("Crawling", f.txtInfantName.Text)
                   Ui.ChooseFile(f.Cmd1, crawl)
                   f.cmdInfantPicLoad.PerformClick()
                   Assert.True(f.chkInfant.Checked)
                   f.cmdInfantPicCopy.PerformClick()
                   f.List2.SelectedIndex = 1
                   ' Walking has no picture yet, so Picture2 must be empty before the paste.
                   Assert.Null(f.Picture2.Image)
                   f.cmdInfantPicPaste.PerformClick()
                   ' A width of 8 matches the width checked on the stored Walking picture at the
                   ' end.
                   Assert.Equal(8, f.Picture2.Image.Width)
                   ' The temporary file is deleted first. That way, the Exists check proves that
                   ' this cmdInfantPicShow click wrote the file.
                   File.Delete(Path.Combine(Db.AppDir, "TempPicture.jpeg"))
                   f.cmdInfantPicShow.PerformClick()
                   Assert.True(File.Exists(Path.Combine(Db.AppDir, "TempPicture.jpeg")))
                   f.List2.SelectedIndex = 0
                   Assert.NotNull(f.Picture2.Image)
                   f.cmdInfantPicDelete.PerformClick()
                   f.Close()
               End Sub)
        ' Deleting the picture sets InfancyPicture to NULL but keeps the Crawling row itself.
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildrenPic", "SELECT InfancyPicture FROM InfancyPictures WHERE PictureName = 'Crawling'"))
        Assert.Equal("jpeg", Db.Scalar("MyChildrenPic", "SELECT PictureType FROM InfancyPictures WHERE PictureName = 'Walking'"))
        Assert.True(CBool(Db.Scalar("MyChildrenPic", "SELECT PictureInDatabase FROM InfancyPictures WHERE PictureName = 'Walking'")))
        ' The stored bytes must decode as a bitmap of width 8. So the paste stored real image
        ' data, recorded as jpeg even though the source was a png.
        Using b As New Drawing.Bitmap(New MemoryStream(CType(Db.Scalar("MyChildrenPic", "SELECT InfancyPicture FROM InfancyPictures WHERE PictureName = 'Walking'"), Byte())))
            Assert.Equal(8, b.Width)
        End Using
    End Sub

    ''' <summary>
    ''' Two files, a png and a jpeg, are imported into the child album in one step. Each row takes
    ''' its PictureType from the file it came from, and the owner is Anna.
    ''' </summary>
    <Fact>
    Public Sub ImportPictures_SeveralFilesIntoTheAlbumOneOfThemJpeg()
        TwoChildren()
        Dim a As String = ImageFile("party.png"), b As String = ImageFile("cake.jpeg")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuChildPic.PerformClick()
                   Ui.Pump()
                   Dim f As frmPictures = Forms.frmPictures
                   f.cmdCopyChild.PerformClick()
                   Ui.Pump()
                   Dim import As frmCopyAllPictures = Forms.frmCopyAllPictures
                   ' The two paths are passed as one string, each wrapped in quotes and separated
                   ' by a space.
                   Ui.ChooseFile(import.Cmd1, """" & a & """ """ & b & """")
                   import.cmdSelectFile.PerformClick()
                   import.cmdCopy.PerformClick()
                   ' The names are sorted before comparing, so the test does not depend on the
                   ' order in which cmdCopy adds them to List3.
                   Assert.Equal({"cake.jpeg", "party.png"}, f.List3.Items.Cast(Of String).OrderBy(Function(n) n))
               End Sub)
        Assert.Equal("jpeg", Db.Scalar("MyChildrenPic", "SELECT PictureType FROM ChildPictures WHERE PictureName = 'cake.jpeg' AND ChildNo = 1"))
        Assert.Equal("png", Db.Scalar("MyChildrenPic", "SELECT PictureType FROM ChildPictures WHERE PictureName = 'party.png' AND ChildName = 'Anna'"))
    End Sub

    ''' <summary>
    ''' Pictures imported from the baptism window must carry the date typed into txtDate.
    ''' PicturePath must hold the full path of the source file.
    ''' </summary>
    <Fact>
    Public Sub ImportPictures_BaptismRowsCarryTheDateFrmBaptismReads()
        TwoChildren()
        Dim a As String = ImageFile("church.png")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBapPic.PerformClick()
                   Ui.Pump()
                   Forms.frmBaptism.cmdLoadAll.PerformClick()
                   Ui.Pump()
                   Dim import As frmCopyAllPictures = Forms.frmCopyAllPictures
                   ' The file goes straight into List1 without cmdSelectFile. Check1 is cleared so
                   ' that the typed date is the one expected in the row.
                   import.List1.Items.Add(a)
                   import.Check1.Checked = False
                   import.txtDate.Text = New Date(2020, 8, 9).ToShortDateString
                   import.cmdCopy.PerformClick()
               End Sub)
        Assert.Equal(a, Db.Scalar("MyChildrenPic", "SELECT PicturePath FROM BaptismPictures WHERE PictureName = 'church.png'"))
        ' Only the date part "2020-08-09" is compared. The column name BabtismPictureDate is used
        ' exactly as the table defines it.
        Assert.Equal("2020-08-09", Db.Scalar("MyChildrenPic", "SELECT substr(BabtismPictureDate, 1, 10) FROM BaptismPictures"))
    End Sub

    ''' <summary>
    ''' Both children have Birth rows, and only Anna's has a HospitalPicture. Copying hers and
    ''' pasting it into Bo's must store the picture for ChildNo 2.
    ''' </summary>
    <Fact>
    Public Sub Birth_PastesTheCopiedHospitalPictureIntoTheOtherChild()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO Birth (ChildNo, Girl, BabyWeight, BabyLength, HospitalPicture) VALUES (1, 0, 3.5, 50, ?), (2, 1, 3.1, 48, NULL)", File.ReadAllBytes(ImageFile("ward.png")))
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBirthThe.PerformClick()
                   Dim f As frmBirth = Child(Of frmBirth)(main)
                   ' The copy and the paste both happen while TabPage2 is selected.
                   f.Tab1.SelectedTab = f.TabPage2
                   f.cmdCopyPic.PerformClick()
                   f.cboChild.SelectedIndex = 1
                   f.cmdPastePic.PerformClick()
               End Sub)
        Using b As New Drawing.Bitmap(New MemoryStream(CType(Db.Scalar("MyChildren", "SELECT HospitalPicture FROM Birth WHERE ChildNo = 2"), Byte())))
            ' The source was ward.png, yet the stored bytes must decode as JPEG, so pasting
            ' re-encodes the picture.
            Assert.Equal(Drawing.Imaging.ImageFormat.Jpeg, b.RawFormat)
        End Using
    End Sub

    ''' <summary>
    ''' Two video files are imported into the baptism section, and one is removed from the list
    ''' before copying. Only christening.mp4 must then be listed, under the typed date. Deleting it
    ''' empties VideoBaptism.
    ''' </summary>
    <Fact>
    Public Sub Video_ImportedFilesAreListedInTheirSectionAndDeleted()
        TwoChildren()
        Dim a As String = Path.Combine(Db.AppDir, "christening.mp4"), b As String = Path.Combine(Db.AppDir, "cake.mp4")
        ' Empty files are enough, because the test only lists, removes and deletes them and never
        ' plays one.
        File.WriteAllText(a, "")
        File.WriteAllText(b, "")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuBapVideo.PerformClick()
                   Ui.Pump()
                   Dim f As frmVideo = Forms.frmVideo
                   ' Opened from mnuBapVideo, the video window starts on TabPage2.
                   Assert.Same(f.TabPage2, f.Tab1.SelectedTab)
                   f.cmdImport.PerformClick()
                   Ui.Pump()
                   Dim import As frmCopyAllVideo = Forms.frmCopyAllVideo
                   Ui.ChooseFile(import.Cmd1, """" & a & """ """ & b & """")
                   import.cmdSelectFile.PerformClick()
                   import.List1.SelectedItem = b
                   ' cmdDeletePic takes the selected cake.mp4 out of the import list, so only
                   ' christening.mp4 is copied.
                   import.cmdDeletePic.PerformClick()
                   import.txtDate.Text = New Date(2020, 9, 1).ToShortDateString
                   import.cmdCopyAll.PerformClick()
                   ' Each entry is the short date, two spaces, then the file name. List1 stays
                   ' empty because nothing was imported into its section.
                   Assert.Equal({New Date(2020, 9, 1).ToShortDateString & "  christening.mp4"}, f.List2.Items.Cast(Of String))
                   Assert.Empty(f.List1.Items)
                   ' No entry in List2 is selected yet, so cmdPlay is expected to answer "No Video
                   ' found !".
                   f.cmdPlay.PerformClick()
                   Assert.Contains("No Video found !", Ui.Answered)
                   f.List2.SelectedIndex = 0
                   f.cmdDelete.PerformClick()
                   Assert.Empty(f.List2.Items)
               End Sub)
        ' Deleting the only entry must remove its VideoBaptism row, leaving the table empty.
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM VideoBaptism"))
    End Sub
End Class
