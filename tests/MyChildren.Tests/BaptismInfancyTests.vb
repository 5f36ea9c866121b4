Imports System.Reflection
Imports MyChildren

''' <summary>The Baptism and Infancy menus: names, christening, fathers notes, weight and height,
''' teeth, first times, food habits, health, books and toys.</summary>
<Collection("Windows")>
Public Class BaptismInfancyTests

    ''' <summary>
    ''' Each call returns the same default instance of the main form from My.Forms and shows it.
    ''' Tests call it again after closing a child form, to reach the same menus.
    ''' </summary>
    Private Shared Function Main() As frmMyChildren
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Ui.Pump()
        ' Single throws unless exactly one open MDI child has type T. That makes every lookup also
        ' an assertion that the menu click opened the form once and that a closed form has left
        ' MdiChildren.
        Return Global.MyChildren.My.MyProject.Forms.frmMyChildren.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>Two children, Anna (1) and Ben (2).</summary>
    Private Shared Sub Kids()
        ' ChildNo 1 and 2 are inserted in that order. The tests treat cboChild index 0 as ChildNo
        ' 1 and index 1 as ChildNo 2, as the WHERE ChildNo checks after each run show.
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Anna'), (2, 'Ben')")
    End Sub

    ''' <summary>A date taken with the picker: the picker leaves focus with the date set.</summary>
    Private Shared Sub Pick(ByVal dp As DateTimePicker, ByVal d As Date)
        ' Value is set before LostFocus is raised, so the handler that runs on the raised event
        ' sees the new date.
        dp.Value = d
        Ui.Raise(dp, "LostFocus")
    End Sub

    ''' <summary>
    ''' Encodes an empty 2 by 2 bitmap as PNG bytes. Tests seed it into picture columns so a form
    ''' has an image to show or delete.
    ''' </summary>
    Private Shared Function Png() As Byte()
        ' Both the bitmap and the stream are disposed when the block ends. ToArray copies the
        ' bytes out first, so the returned array outlives the stream.
        Using b As New Drawing.Bitmap(2, 2), m As New MemoryStream
            b.Save(m, Drawing.Imaging.ImageFormat.Png)
            Return m.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub Names_AnExplanationIsSavedAndShownAgain()
        ' Every test starts from Db.Fresh, so the counts and group_concat results it asserts
        ' depend only on the rows it inserts itself.
        Db.Fresh()
        ' The added first name goes in without an explanation. That is why the explanation box is
        ' expected to be hidden when the name is selected, until New is clicked.
        Db.Exec("MyChildrenLang", "INSERT INTO KidNames (FirstName) VALUES ('Zoe')")
        Ui.Run(Sub()
                   Main().mnuBapNames.PerformClick()
                   Dim f As frmAllNameExplanation = Open(Of frmAllNameExplanation)()
                   ' The names menu is expected to open only the explanation form, with no
                   ' frmNames child beside it.
                   Assert.Empty(f.MdiParent.MdiChildren.OfType(Of frmNames))
                   f.List1.SelectedItem = "Emma"
                   Assert.StartsWith("From the Germanic", f.txtExplanation.Text)
                   ' The edit is only checked after the selection moves away and comes back. This
                   ' shows that changing the selected name keeps the text typed for the previous
                   ' one.
                   f.txtExplanation.Text = "Whole."
                   f.List1.SelectedItem = "Zoe"
                   Assert.False(f.txtExplanation.Visible)
                   ' New makes the explanation box usable for a name that had none. The text typed
                   ' next must then be stored for that name, as the checks at the end show.
                   f.cmdNewExplanation.PerformClick()
                   f.txtExplanation.Text = "Life."
                   f.List1.SelectedItem = "Emma"
                   Assert.Equal("Whole.", f.txtExplanation.Text)
                   f.List1.SelectedItem = "Zoe"
                   Assert.Equal("Life.", f.txtExplanation.Text)
                   f.List1.SelectedItem = "Anna"
                   ' Deletes the explanation of a preset name, which the first database check
                   ' afterwards expects to be gone.
                   f.cmdDeleteExplanation.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildrenLang", "SELECT COUNT(*) FROM NamesExplanation WHERE FirstName='Anna'"))
        Assert.Equal("Whole.", Db.Scalar("MyChildrenLang", "SELECT NameExplanation FROM NamesExplanation WHERE FirstName='Emma'"))
        ' Checks the RecordId of the row created for the added name, so a change in how new
        ' explanations are numbered shows up here.
        Assert.Equal(8L, Db.Scalar("MyChildrenLang", "SELECT RecordId FROM NamesExplanation WHERE FirstName='Zoe'"))
    End Sub

    <Fact>
    Public Sub Baptism_CreateEditReopenDeletePerChild()
        Db.Fresh()
        Kids()
        Ui.Run(Sub()
                   Main().mnuBapChrist.PerformClick()
                   Dim f As frmBaptism = Open(Of frmBaptism)()
                   ' Index 0 selects ChildNo 1. New and every edit that follows belong to that
                   ' child.
                   f.cboChild.SelectedIndex = 0
                   f.cmdNewBaptism.PerformClick()
                   Pick(f.dpDate1, #5/3/2020#)
                   ' Time has its own picker. The test sets it apart from the date so that both
                   ' values are entered before the child changes.
                   Pick(f.dpTime, #5/3/2020 11:30:00 AM#)
                   f.txtWhere.Text = "St. Mary"
                   ' The pictures tab is selected before New Picture, in the same order a user
                   ' would follow.
                   f.Tab1.SelectedTab = f.TabPage7
                   f.cmdNewPicture.PerformClick()
                   f.txtPicName.Text = "Font"
                   Pick(f.dpPicDate, #5/3/2020#)
                   ' Switching to the second child must clear the place field and the picture
                   ' list. Switching back must reload all three values typed before, so the child
                   ' change saved them.
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txtWhere.Text)
                   Assert.Equal(0, f.List2.Items.Count)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("St. Mary", f.txtWhere.Text)
                   ' Compares against ToShortDateString, so the check follows the current
                   ' culture's date format and not a fixed pattern.
                   Assert.Equal(#5/3/2020#.ToShortDateString, f.Date1.Text)
                   Assert.Equal("Font", f.txtPicName.Text)
                   ' Deleting the baptism removes only the Baptism row. The check at the end
                   ' expects the picture row in the picture database to remain.
                   f.cmdDeleteBaptism.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Baptism"))
        Assert.Equal(1L, Db.Scalar("MyChildrenPic", "SELECT COUNT(*) FROM BaptismPictures WHERE ChildNo = 1"))
    End Sub

    <Fact>
    Public Sub Baptism_WithoutATimeTheOtherFieldsAreSaved()
        Db.Fresh()
        Kids()
        ' The seeded row has a date but no separate time value. The form is expected to show an
        ' empty time box and still save the other fields.
        Db.Exec("MyChildren", "INSERT INTO Baptism (ChildNo, ChildName, BaptismDate) VALUES (1, 'Anna', '2020-05-03 00:00:00')")
        Ui.Run(Sub()
                   Main().mnuBapChrist.PerformClick()
                   Dim f As frmBaptism = Open(Of frmBaptism)()
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("", f.txtTime.Text)
                   f.txtWhere.Text = "St. Mary"
                   f.txtGoodMother.Text = "Aunt Eva"
                   ' Close alone must write the place and godparent edits. No save button is
                   ' clicked before the database is read.
                   f.Close()
               End Sub)
        Assert.Equal("St. Mary", Db.Scalar("MyChildren", "SELECT BaptismWhere FROM Baptism WHERE ChildNo = 1"))
        Assert.Equal("Aunt Eva", Db.Scalar("MyChildren", "SELECT GodFatherGodMother FROM Baptism WHERE ChildNo = 1"))
    End Sub

    <Fact>
    Public Sub Baptism_ANewPictureThenADateEditAddsNoSecondBaptism()
        Db.Fresh()
        Kids()
        ' The baptism row already exists. New Picture followed by a date pick must update it, not
        ' insert a second row, so the count stays 1.
        Db.Exec("MyChildren", "INSERT INTO Baptism (ChildNo, ChildName, BaptismDate) VALUES (1, 'Anna', '2020-05-03 00:00:00')")
        Ui.Run(Sub()
                   Main().mnuBapChrist.PerformClick()
                   Dim f As frmBaptism = Open(Of frmBaptism)()
                   f.cboChild.SelectedIndex = 0
                   f.Tab1.SelectedTab = f.TabPage7
                   f.cmdNewPicture.PerformClick()
                   Pick(f.dpDate1, #5/4/2020#)
               End Sub)
        Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Baptism"))
    End Sub

    <Fact>
    Public Sub Baptism_APictureLoadedAfterNewPictureIsStoredAndShownAfterAChildChangeAndReopening()
        Db.Fresh()
        Kids()
        ' The file path is used twice: to load the picture and later to compare the stored bytes
        ' with the file's bytes.
        Dim font As String = ImageFile("font.png")
        Ui.Run(Sub()
                   Main().mnuBapChrist.PerformClick()
                   Dim f As frmBaptism = Open(Of frmBaptism)()
                   f.cboChild.SelectedIndex = 0
                   f.Tab1.SelectedTab = f.TabPage7
                   f.cmdNewPicture.PerformClick()
                   f.txtPicName.Text = "Font"
                   Pick(f.dpPicDate, #5/3/2020#)
                   ' The chosen file is tied to Cmd1 before the load button is clicked, so loading
                   ' reads that path.
                   Ui.ChooseFile(f.Cmd1, font)
                   f.cmdLoadBapPic.PerformClick()
                   f.cboChild.SelectedIndex = 1
                   ' The switch away and back makes the form save and reload. Only then are the
                   ' stored flag and the shown image checked.
                   f.cboChild.SelectedIndex = 0
                   Assert.True(CBool(Db.Scalar("MyChildrenPic", "SELECT PictureInDatabase FROM BaptismPictures WHERE PictureName = 'Font'")))
                   Assert.NotNull(f.PictureBox1.Image)
                   f.Close()
                   ' Reopening goes through the menu again, and Open must find exactly one new
                   ' frmBaptism. The closed instance must have left MdiChildren.
                   Main().mnuBapChrist.PerformClick()
                   f = Open(Of frmBaptism)()
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("Font", f.txtPicName.Text)
                   Assert.NotNull(f.PictureBox1.Image)
                   ' A name typed after New Picture stays off the picture shown before.
                   f.Tab1.SelectedTab = f.TabPage7
                   f.cmdNewPicture.PerformClick()
                   f.txtPicName.Text = "Cake"
                   ' A name typed after New Picture, followed by a child switch, must not rename
                   ' or replace the picture stored before. The next three checks read that
                   ' picture's bytes, flag and type.
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal(File.ReadAllBytes(font), Db.Scalar("MyChildrenPic", "SELECT BabtismPicture FROM BaptismPictures WHERE PictureName = 'Font'"))
                   Assert.True(CBool(Db.Scalar("MyChildrenPic", "SELECT PictureInDatabase FROM BaptismPictures WHERE PictureName = 'Font'")))
                   Assert.Equal("png", Db.Scalar("MyChildrenPic", "SELECT PictureType FROM BaptismPictures WHERE PictureName = 'Font'"))
                   ' Deleting the only picture empties the list.
                   f.cboChild.SelectedIndex = 0
                   ' With only one picture stored, Delete must leave the list empty.
                   f.cmdDeletePicture.PerformClick()
                   Assert.Empty(f.List2.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub Baptism_DeletingTheChurchPictureEmptiesIt()
        Db.Fresh()
        Kids()
        ' The question mark is a parameter filled with the PNG bytes. The row starts with a church
        ' picture so the form can show it and then delete it.
        Db.Exec("MyChildren", "INSERT INTO Baptism (ChildNo, ChildName, BaptismDate, ChurchPicture) VALUES (1, 'Anna', '2020-05-03 00:00:00', ?)", Png())
        Ui.Run(Sub()
                   Main().mnuBapChrist.PerformClick()
                   Dim f As frmBaptism = Open(Of frmBaptism)()
                   f.cboChild.SelectedIndex = 0
                   Assert.NotNull(f.Image1.Image)
                   f.cmdDeletePic.PerformClick()
                   Assert.Null(f.Image1.Image)
               End Sub)
        ' After deleting, the column must be NULL (DBNull from the scalar query), not an empty
        ' blob.
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT ChurchPicture FROM Baptism"))
    End Sub

    ''' <summary>One father's note written, kept per child, shown again and deleted.</summary>
    Private Shared Sub FathersNotes(Of T As Form)(ByVal menu As Func(Of frmMyChildren, ToolStripMenuItem), ByVal table As String)
        Db.Fresh()
        Kids()
        Ui.Run(Sub()
                   menu(Main()).PerformClick()
                   Dim f As T = Open(Of T)()
                   ' Controls.Find with True also searches nested containers. The first match is
                   ' used, so a control name not on the form throws from the index 0. The result
                   ' is Object, so each member used on it is bound at run time.
                   Dim c = Function(name As String) As Object
                               Return f.Controls.Find(name, True)(0)
                           End Function
                   c("cboChild").SelectedIndex = 0
                   c("cmdNewNote").PerformClick()
                   Pick(c("dpNoteDate"), #6/1/2020#)
                   c("txtNoteText").Text = "Proud day."
                   c("cboChild").SelectedIndex = 1
                   ' The second child must see an empty note list and text. Then the first child's
                   ' note must come back, and it must already be one stored row while the form is
                   ' still open.
                   Assert.Equal(0, c("List1").Items.Count)
                   Assert.Equal("", c("txtNoteText").Text)
                   c("cboChild").SelectedIndex = 0
                   Assert.Equal("Proud day.", c("txtNoteText").Text)
                   Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM " & table & " WHERE ChildNo = 1"))
                   ' Delete removes the note. The count after the run covers the whole table, so
                   ' no copy may remain for either child.
                   c("cmdDeleteNote").PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM " & table))
    End Sub

    <Fact>
    Public Sub FathersNotes_BaptismAndInfancyKeepTheirNotesPerChild()
        ' Both calls run the whole helper, Db.Fresh included. The infancy pass starts from an
        ' empty database and does not depend on the baptism pass.
        FathersNotes(Of frmFathersNotesBaptism)(Function(m) m.mnuBapFaNotes, "FathersNotesBaptism")
        FathersNotes(Of frmFathersNotesInfancy)(Function(m) m.mnuInfFaNotes, "FathersNotesInfancy")
    End Sub

    <Fact>
    Public Sub WeightHeight_SeveralMonthsWithUnitsPerChild()
        Db.Fresh()
        Kids()
        ' The Birth row gives ChildNo 1 a birth date, a weight in kg and a length in cm. New on
        ' this form is expected to copy them into month 0.
        Db.Exec("MyChildren", "INSERT INTO Birth (ChildNo, BirthDate, BabyWeight, BabyWeightDim, BabyLength, BabyLengthDim) VALUES (1, '2020-01-10 00:00:00', 3.5, 'kg', 50, 'cm')")
        Ui.Run(Sub()
                   Main().mnuInfWeight.PerformClick()
                   Dim f As frmWeightLength = Open(Of frmWeightLength)()
                   ' The weight unit list must hold exactly these three strings, in this order.
                   Assert.Equal({"g", "kg", "lb"}, f.cboWeight.Items.Cast(Of String))
                   f.cboChild.SelectedIndex = 0
                   f.cmdBirthNew.PerformClick()
                   Assert.Equal(#1/10/2020#.ToShortDateString, f.txt0Date.Text)
                   Assert.Equal("kg", f.cboWeight.Text)
                   f.TabControl1.SelectedTab = f.TabPage2
                   ' A left MouseDown on the month 1 date box must make that month's picker
                   ' visible, which is the only way the date is entered here.
                   Ui.Raise(f.txt1Date, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Assert.True(f.dp1Date.Visible)
                   Pick(f.dp1Date, #2/10/2020#)
                   ' The weight is written with the current culture's decimal separator through
                   ' ToString. The same conversion is used when the value is read back, so the
                   ' check passes in any culture.
                   f.txt1Weight.Text = (4.25).ToString
                   f.txt12Height.Text = "75"
                   ' The height unit is typed into the combo text and must survive the child
                   ' switch.
                   f.cboHeight.Text = "inch"
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txt1Date.Text)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal(#2/10/2020#.ToShortDateString, f.txt1Date.Text)
                   Assert.Equal((4.25).ToString, f.txt1Weight.Text)
                   Assert.Equal("inch", f.cboHeight.Text)
               End Sub)
        ' The month 0 weight holds the value copied from Birth. Column names that start with a
        ' digit are quoted in these queries.
        Assert.Equal(3.5, Db.Scalar("MyChildren", "SELECT ""0Weight"" FROM WeightLength WHERE ChildNo = 1"))
        ' Reads the length saved from the height box; it must come back as the number 75.0.
        Assert.Equal(75.0, Db.Scalar("MyChildren", "SELECT ""12Length"" FROM WeightLength WHERE ChildNo = 1"))
        ' A month that was never touched keeps a NULL date.
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT ""2Date"" FROM WeightLength WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Main().mnuInfWeight.PerformClick()
                   Dim f As frmWeightLength = Open(Of frmWeightLength)()
                   f.cboChild.SelectedIndex = 0
                   ' This run opens the form again on the first child, only to delete its row, and
                   ' the count afterwards must be zero.
                   f.cmdBirthDelete.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM WeightLength"))
    End Sub

    <Fact>
    Public Sub Teeth_DatesNoteAndPicturePerChild()
        Db.Fresh()
        Kids()
        ' The second child starts with a stored teeth picture and no dates. This lets the test
        ' delete a picture on one child while editing another.
        Db.Exec("MyChildren", "INSERT INTO Teeth (ChildNo, TeethPic) VALUES (2, ?)", Png())
        Ui.Run(Sub()
                   Main().mnuTeeth.PerformClick()
                   Dim f As frmTeeth = Open(Of frmTeeth)()
                   Assert.Equal("Right canine", f.Label1_12.Text)
                   f.cboChild.SelectedIndex = 0
                   f.cmdNewTeeth.PerformClick()
                   ' The click on the box for tooth 3 must move the shared picker to that box's
                   ' location. The picked date then goes into that box.
                   Ui.Raise(f.txtTeeth3, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Assert.Equal(f.txtTeeth3.Location, f.dpTeeth.Location)
                   Pick(f.dpTeeth, #9/1/2020#)
                   f.txtNote.Text = "Bit the spoon."
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txtTeeth3.Text)
                   Assert.NotNull(f.picTeeth.Image)
                   ' Deletes the second child's picture. After the switch back, the first child
                   ' must show no image, and the check at the end expects NULL for the second
                   ' child.
                   f.cmdDeletePic.PerformClick()
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal(#9/1/2020#.ToShortDateString, f.txtTeeth3.Text)
                   Assert.Equal("Bit the spoon.", f.txtNote.Text)
                   Assert.Null(f.picTeeth.Image)
               End Sub)
        ' The tooth column stores the date as short-date text, which is why it is compared with a
        ' string and not a date.
        Assert.Equal(#9/1/2020#.ToShortDateString, Db.Scalar("MyChildren", "SELECT ""Teeth(3)"" FROM Teeth WHERE ChildNo = 1"))
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT TeethPic FROM Teeth WHERE ChildNo = 2"))
        Ui.Run(Sub()
                   Main().mnuTeeth.PerformClick()
                   Dim f As frmTeeth = Open(Of frmTeeth)()
                   f.cboChild.SelectedIndex = 0
                   ' Delete acts on the selected first child only. The check counts rows for
                   ' ChildNo 1 alone.
                   f.cmdDeleteTeeth.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Teeth WHERE ChildNo = 1"))
    End Sub

    <Fact>
    Public Sub FirstTimes_DatesAndNotesPerChild()
        Db.Fresh()
        Kids()
        Ui.Run(Sub()
                   Main().mnuInfFirst.PerformClick()
                   Dim f As frmFirstTimes = Open(Of frmFirstTimes)()
                   ' Frame8 is the field used below. Its caption is checked so that the date and
                   ' note typed next are known to belong to that field.
                   Assert.Equal("Walked", f.Frame8.Text)
                   f.cboChild.SelectedIndex = 0
                   f.cmdNewFirst.PerformClick()
                   Ui.Raise(f.txtDate8, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   ' The shared picker must be moved into the frame of the box that was clicked,
                   ' so the picked date lands in that box.
                   Assert.Same(f.Frame8, f.dpFirst.Parent)
                   Pick(f.dpFirst, #3/14/2021#)
                   f.txtNote8.Text = "Three steps to the cat."
                   f.txtNote11.Text = "Snow."
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txtDate8.Text)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal(#3/14/2021#.ToShortDateString, f.txtDate8.Text)
                   Assert.Equal("Snow.", f.txtNote11.Text)
                   ' Another date box stays empty, so picking a date fills only the clicked field.
                   Assert.Equal("", f.txtDate1.Text)
                   f.cmdDeleteFirst.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FirstTime"))
    End Sub

    <Fact>
    Public Sub FoodHabits_MonthsAndBestMealPerChild()
        Db.Fresh()
        Kids()
        Ui.Run(Sub()
                   Main().mnuInfFood.PerformClick()
                   Dim f As frmFoodHabits = Open(Of frmFoodHabits)()
                   ' The months label on this form is checked before any data is entered.
                   Assert.Equal("months", f.lblMonths3.Text)
                   f.cboChild.SelectedIndex = 0
                   f.cmdNewFood.PerformClick()
                   ' Months are typed as text. The database check afterwards expects the integer
                   ' 9, so the form converts the text when it saves.
                   f.txtBreastfeed.Text = "9"
                   f.txtBestMeal.Text = "Pancakes"
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txtBestMeal.Text)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("9", f.txtBreastfeed.Text)
                   Assert.Equal("Pancakes", f.txtBestMeal.Text)
               End Sub)
        Assert.Equal(9L, Db.Scalar("MyChildren", "SELECT BreastfeedMonths FROM FoodHabits WHERE ChildNo = 1"))
        ' A months field left empty is stored as NULL, not as zero.
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT DrankOfCupMonths FROM FoodHabits WHERE ChildNo = 1"))
        Ui.Run(Sub()
                   Main().mnuInfFood.PerformClick()
                   Dim f As frmFoodHabits = Open(Of frmFoodHabits)()
                   f.cboChild.SelectedIndex = 0
                   f.cmdDeleteFood.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FoodHabits"))
    End Sub

    <Fact>
    Public Sub OneRowForms_OpenOnTheRememberedChildAndKeepItsRow()
        Db.Fresh()
        Kids()
        ' MyRecord holds the child last chosen. Each one-row form below must open on ChildNo 1
        ' with no cboChild selection made in the test.
        Db.Exec("MyChildren", "UPDATE MyRecord SET ChildID = 1, ChildName = 'Anna'")
        Db.Exec("MyChildren", "INSERT INTO WeightLength (ChildNo, ""3Weight"") VALUES (1, 6.5)")
        Db.Exec("MyChildren", "INSERT INTO Teeth (ChildNo, Note) VALUES (1, 'First one')")
        Db.Exec("MyChildren", "INSERT INTO FirstTime (ChildNo, SatNote) VALUES (1, 'On the sofa')")
        Db.Exec("MyChildren", "INSERT INTO FoodHabits (ChildNo, BestMeal) VALUES (1, 'Soup')")
        Ui.Run(Sub()
                   Dim m As frmMyChildren = Main()
                   ' Each menu click opens one form, and a single value seeded for ChildNo 1 is
                   ' read from it. The four checks after the run then expect every seeded value
                   ' unchanged, so opening a form does not overwrite its row.
                   m.mnuInfWeight.PerformClick()
                   Assert.Equal((6.5).ToString, Open(Of frmWeightLength)().txt3Weight.Text)
                   m.mnuTeeth.PerformClick()
                   Assert.Equal("First one", Open(Of frmTeeth)().txtNote.Text)
                   m.mnuInfFirst.PerformClick()
                   Assert.Equal("On the sofa", Open(Of frmFirstTimes)().txtNote2.Text)
                   m.mnuInfFood.PerformClick()
                   Assert.Equal("Soup", Open(Of frmFoodHabits)().txtBestMeal.Text)
               End Sub)
        Assert.Equal(6.5, Db.Scalar("MyChildren", "SELECT ""3Weight"" FROM WeightLength"))
        Assert.Equal("First one", Db.Scalar("MyChildren", "SELECT Note FROM Teeth"))
        Assert.Equal("On the sofa", Db.Scalar("MyChildren", "SELECT SatNote FROM FirstTime"))
        Assert.Equal("Soup", Db.Scalar("MyChildren", "SELECT BestMeal FROM FoodHabits"))
    End Sub

    <Fact>
    Public Sub Health_CheckUpPerChildWithDoctorsAndFrameColours()
        Db.Fresh()
        Kids()
        ' The midwife row fills the doctor combo. The expected item joins first and last name with
        ' two spaces.
        Db.Exec("MyChildren", "INSERT INTO Midwife (FirstName, LastName) VALUES ('Eva', 'Berg')")
        Db.Exec("MyChildren", "UPDATE FormSetUp SET FrameBackgroundColor = 'LightBlue'")
        Db.Exec("MyChildren", "INSERT INTO HealthControlChild (ChildNo, ControlDate, ControlNote) VALUES (1, '2023-03-04 00:00:00', 'Fit')")
        Ui.Run(Sub()
                   Main().mnuInfHealth.PerformClick()
                   Ui.Pump()
                   Dim f As frmHealth = Global.MyChildren.My.MyProject.Forms.frmHealth
                   ' The form is taken as its default instance and Activated is raised by hand
                   ' before the doctor list and frame colour are asserted.
                   Ui.Raise(f, "Activated")
                   Assert.Equal({"Eva  Berg"}, f.cboDoctorInfantVac.Items.Cast(Of String))
                   Assert.Equal(Drawing.Color.LightBlue, f.GroupBox1.BackColor)
                   f.cboChild.SelectedIndex = 0
                   f.cmdNewInfantCont.PerformClick()
                   Pick(f.dpInfantControlDate, #4/2/2020#)
                   f.txtInfantControlNote.Text = "All fine."
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal(0, f.List1InfantCont.Items.Count)
                   Assert.Equal("", f.txtInfantControlNote.Text)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("All fine.", f.txtInfantControlNote.Text)
                   ' Deletes the infant check-up while the form is open. The list must empty at
                   ' once, and the table must be empty after the run.
                   f.cmdDeleteInfantCont.PerformClick()
                   Assert.Equal(0, f.List1InfantCont.Items.Count)
                   ' An edited child check-up is saved by New, and Delete after New reaches no stored one.
                   f.Tab1.SelectedTab = f.TabPage2
                   ' Selects the seeded child check-up and edits its note. New must then save the
                   ' edit, and the following Delete must find no stored check-up, so group_concat
                   ' still returns just the edited note.
                   f.List4ChildCont.SelectedIndex = 0
                   f.txtChildContNote.Text = "Fit and well."
                   f.cmdNewChildCont.PerformClick()
                   f.cmdDeleteChildCont.PerformClick()
                   Assert.Equal("Fit and well.", Db.Scalar("MyChildren", "SELECT group_concat(ControlNote) FROM HealthControlChild"))
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM HealthControlInfant"))
    End Sub

    <Fact>
    Public Sub Books_ABookWithoutAPriceStillShowsAndBooksStayPerChild()
        Db.Fresh()
        Kids()
        Db.Exec("MyChildren", "INSERT INTO BooksToRememberInfant (ChildNo, BookName, WherePurchased) VALUES (1, 'Gruffalo', 'Corner shop')")
        Ui.Run(Sub()
                   Main().mnuInfBooks.PerformClick()
                   Ui.Pump()
                   Dim f As frmBooks = Global.MyChildren.My.MyProject.Forms.frmBooks
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("Corner shop", f.txtInfantWhere.Text)
                   ' The seeded book has no price. The form must still load it and show the price
                   ' as 0.
                   Assert.Equal("0", f.txtInfantPrice.Text)
                   f.cmdNewBookInfant.PerformClick()
                   f.txtInfantBookName.Text = "Moomin"
                   Pick(f.dpInfantDate, #7/7/2020#)
                   f.txtInfantAuthor.Text = "Tove Jansson"
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal(0, f.List1.Items.Count)
                   f.cboChild.SelectedIndex = 0
                   ' After New and a child switch, the new book is the second list entry, after
                   ' the seeded one. Selecting it must show the author typed for it.
                   f.List1.SelectedIndex = 1
                   Assert.Equal("Tove Jansson", f.txtInfantAuthor.Text)
                   f.cmdDeleteInfantBook.PerformClick()
               End Sub)
        ' Delete removes the new book only, and group_concat must return the seeded name alone.
        Assert.Equal("Gruffalo", Db.Scalar("MyChildren", "SELECT group_concat(BookName) FROM BooksToRememberInfant"))
    End Sub

    <Fact>
    Public Sub Books_NewThenAnotherBookKeepsBothStoredBooksAndAPickedDateInsertsTheNewOne()
        Db.Fresh()
        Kids()
        Db.Exec("MyChildren", "INSERT INTO BooksToRememberInfant (ChildNo, BookName, BookAuthor) VALUES (1, 'Gruffalo', 'Julia Donaldson'), (1, 'The Very Hungry Caterpillar', 'Eric Carle')")
        Db.Exec("MyChildren", "INSERT INTO BooksToRememberChild (ChildNo, BookName, BookAuthor) VALUES (1, 'Matilda', 'Roald Dahl'), (1, 'Heidi', 'Johanna Spyri')")
        ' Joins name and author as name:author in LineCounter order. IFNULL turns a missing author
        ' into an empty string, so a book without an author ends in a colon.
        Dim books = Function(table As String) Db.Scalar("MyChildren", "SELECT group_concat(BookName || ':' || IFNULL(BookAuthor, ''), ',') FROM (SELECT * FROM " & table & " ORDER BY LineCounter)")
        Ui.Run(Sub()
                   Main().mnuInfBooks.PerformClick()
                   Ui.Pump()
                   Dim f As frmBooks = Global.MyChildren.My.MyProject.Forms.frmBooks
                   f.cboChild.SelectedIndex = 0
                   f.List1.SelectedIndex = 1
                   ' New is followed by typing and then a move to another stored book, with no
                   ' date picked. The seeded rows must stay unchanged and no row may be added yet,
                   ' on either tab.
                   f.cmdNewBookInfant.PerformClick()
                   f.txtInfantBookName.Text = "Moomin"
                   f.txtInfantAuthor.Text = "Tove Jansson"
                   f.List1.SelectedIndex = 0
                   f.Tab1.SelectedTab = f.TabPage2
                   f.List2.SelectedIndex = 1
                   f.cmdNewBookChild.PerformClick()
                   f.txtChildBookName.Text = "Momo"
                   f.List2.SelectedIndex = 0
                   Assert.Equal("Gruffalo:Julia Donaldson,The Very Hungry Caterpillar:Eric Carle", books("BooksToRememberInfant"))
                   Assert.Equal("Matilda:Roald Dahl,Heidi:Johanna Spyri", books("BooksToRememberChild"))
                   f.Tab1.SelectedTab = f.TabPage1
                   f.cmdNewBookInfant.PerformClick()
                   f.txtInfantBookName.Text = "Moomin"
                   ' Picking a date for the new infant book inserts it. The list must then select
                   ' it, and the final check expects it last, with an empty author.
                   Pick(f.dpInfantDate, #7/7/2020#)
                   Assert.Equal("Moomin", f.List1.SelectedItem)
                   ' A new infant book does not make a date picked for a child book insert a copy.
                   f.cmdNewBookInfant.PerformClick()
                   f.Tab1.SelectedTab = f.TabPage2
                   Pick(f.dpChildDate, #8/8/2020#)
                   Assert.Equal("Matilda:Roald Dahl,Heidi:Johanna Spyri", books("BooksToRememberChild"))
               End Sub)
        Assert.Equal("Gruffalo:Julia Donaldson,The Very Hungry Caterpillar:Eric Carle,Moomin:", books("BooksToRememberInfant"))
    End Sub

    <Fact>
    Public Sub Books_AnEmptiedPriceKeepsTheOtherFieldsOnBothTabs()
        Db.Fresh()
        Kids()
        Db.Exec("MyChildren", "INSERT INTO BooksToRememberInfant (ChildNo, BookName, PurchasePrice) VALUES (1, 'Gruffalo', 9.5)")
        Db.Exec("MyChildren", "INSERT INTO BooksToRememberChild (ChildNo, BookName, PurchasePrice) VALUES (1, 'Matilda', 4)")
        Ui.Run(Sub()
                   Main().mnuInfBooks.PerformClick()
                   Ui.Pump()
                   Dim f As frmBooks = Global.MyChildren.My.MyProject.Forms.frmBooks
                   f.cboChild.SelectedIndex = 0
                   ' Emptying a price must not stop the author edits on the same tab from being
                   ' saved on Close. The child book's price must become NULL.
                   f.txtInfantPrice.Text = ""
                   f.txtInfantAuthor.Text = "Julia Donaldson"
                   f.txtChildPrice.Text = ""
                   f.txtChildAuthor.Text = "Roald Dahl"
                   f.Close()
               End Sub)
        Assert.Equal("Julia Donaldson", Db.Scalar("MyChildren", "SELECT BookAuthor FROM BooksToRememberInfant"))
        Assert.Equal("Roald Dahl", Db.Scalar("MyChildren", "SELECT BookAuthor FROM BooksToRememberChild"))
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT PurchasePrice FROM BooksToRememberChild"))
    End Sub

    <Fact>
    Public Sub Toys_ANewToysDetailsAreKept()
        Db.Fresh()
        Kids()
        Db.Exec("MyChildren", "INSERT INTO ToysToRememberInfant (ChildNo, ToyName) VALUES (2, 'Ball')")
        Ui.Run(Sub()
                   Main().mnuInfToys.PerformClick()
                   Ui.Pump()
                   Dim f As frmToys = Global.MyChildren.My.MyProject.Forms.frmToys
                   Ui.Raise(f, "Activated")
                   f.cboChild.SelectedIndex = 0
                   f.cmdbabyNew.PerformClick()
                   f.txtBabyName.Text = "Teddy"
                   ' LostFocus on the name box must put the new toy into the list, as the next
                   ' check expects.
                   Ui.Raise(f.txtBabyName, "LostFocus")
                   Assert.Equal({"Teddy"}, f.List1.Items.Cast(Of String))
                   Pick(f.dpBabyDate, #12/24/2020#)
                   f.txtbabyPurchase.Text = "12"
                   f.txtBabyNote.Text = "From grandma."
                   f.cboChild.SelectedIndex = 1
                   ' The second child's list holds only its own seeded toy. The first child's new
                   ' toy must not appear there.
                   Assert.Equal({"Ball"}, f.List1.Items.Cast(Of String))
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("From grandma.", f.txtBabyNote.Text)
                   ' Deleting the selected toy must empty the first child's list and remove its
                   ' row.
                   f.cmdbabyDelete.PerformClick()
                   Assert.Empty(f.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM ToysToRememberInfant WHERE ChildNo = 1"))
    End Sub

    <Fact>
    Public Sub Toys_ANewToyWithoutADateOrPriceKeepsItsDetailsOnBothTabs()
        Db.Fresh()
        Kids()
        Ui.Run(Sub()
                   Main().mnuInfToys.PerformClick()
                   Ui.Pump()
                   Dim f As frmToys = Global.MyChildren.My.MyProject.Forms.frmToys
                   Ui.Raise(f, "Activated")
                   f.cboChild.SelectedIndex = 0
                   f.cmdbabyNew.PerformClick()
                   f.txtBabyName.Text = "Teddy"
                   Ui.Raise(f.txtBabyName, "LostFocus")
                   f.txtbabyPurchase.Text = "12"
                   f.txtBabyNote.Text = "From grandma."
                   f.TabControl1.SelectedTab = f.TabPage2
                   f.cmdChildNew.PerformClick()
                   f.txtChildName.Text = "Bike"
                   Ui.Raise(f.txtChildName, "LostFocus")
                   ' An emptied price on the child tab must still let the note be saved. It is
                   ' stored as NULL, while the typed infant price is stored as the number 12.0.
                   f.txtChildPurchase.Text = ""
                   f.txtChildNote.Text = "Red."
                   f.cboChild.SelectedIndex = 1
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal("Red.", f.txtChildNote.Text)
               End Sub)
        Assert.Equal(12.0, Db.Scalar("MyChildren", "SELECT PurchasePrice FROM ToysToRememberInfant WHERE ToyNote = 'From grandma.'"))
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT PurchasePrice FROM ToysToRememberChild WHERE ToyNote = 'Red.'"))
    End Sub
End Class
