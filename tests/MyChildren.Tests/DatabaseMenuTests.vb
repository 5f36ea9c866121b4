Imports System.Reflection
Imports MyChildren

''' <summary>The Database menu: Children, Dimensions, Midwife, Horoscope, Internet Addresses, Compact / back-Up.</summary>
<Collection("Windows")>
Public Class DatabaseMenuTests

    Friend Shared Function OpenMain() As frmMyChildren
        ' Each opening stamps the install date with today at midnight, written as text in the
        ' format used elsewhere in these tables.
        Db.Exec("MyChildren", "UPDATE MyRecord SET DateInstalled = ?", Today.ToString("yyyy-MM-dd HH:mm:ss"))
        ' The My.Forms default instance is the shared object the program's own code refers to by
        ' the form's name.
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        ' Closing the registration default instance means only the windows a test opens stay open.
        Global.MyChildren.My.MyProject.Forms.frmRegister.Close()
        Return f
    End Function

    ''' <summary>The child window of type T that a menu opened.</summary>
    Friend Shared Function Child(Of T As Form)(ByVal main As frmMyChildren) As T
        Ui.Pump()
        ' Single throws on zero or several matches, so a menu that opens nothing or a duplicate
        ' window fails the test.
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub Children_AddRenameReopenAndDelete()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   ' A child is named through New and the name box's LostFocus. The child is then
                   ' renamed without leaving the box and the window is closed. The reopen must
                   ' show only the renamed child, so the rename updated the row rather than adding
                   ' one.
                   main.mnuChildren.PerformClick()
                   Dim kids As frmKids = Child(Of frmKids)(main)
                   kids.cmdNew.PerformClick()
                   kids.Text1.Text = "Emma"
                   Ui.Raise(kids.Text1, "LostFocus")
                   ' LostFocus both stores the name and selects it in the list.
                   Assert.Equal("Emma", kids.List1.SelectedItem)
                   kids.Text1.Text = "Emmy"
                   kids.Close()
                   main.mnuChildren.PerformClick()
                   kids = Child(Of frmKids)(main)
                   Assert.Equal({"Emmy"}, kids.List1.Items.Cast(Of String).ToArray)
                   kids.List1.SelectedIndex = 0
                   kids.cmdDelete.PerformClick()
                   Assert.Empty(kids.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Children"))
    End Sub

    <Fact>
    Public Sub Children_ANewPreferredChildIsChosenInTheOtherForms()
        Db.Fresh()
        ' No ChildNo is given, so the table assigns it; this child exists before the new preferred
        ' child is added.
        Db.Exec("MyChildren", "INSERT INTO Children (ChildCallingName) VALUES ('Anna')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuChildren.PerformClick()
                   Dim kids As frmKids = Child(Of frmKids)(main)
                   kids.cmdNew.PerformClick()
                   kids.Text1.Text = "Lucas"
                   Ui.Raise(kids.Text1, "LostFocus")
                   ' Preferred is checked after the child is stored, and the window is closed with
                   ' no explicit save.
                   kids.chkPreferred.Checked = True
                   kids.Close()
                   main.mnuChildBirthDays.PerformClick()
                   Ui.Pump()
                   Dim bd As frmBirthDates = Global.MyChildren.My.MyProject.Forms.frmBirthDates
                   Ui.Raise(bd, "Activated")
                   ' The birthday window lists both children in insertion order and shows the
                   ' preferred one.
                   Assert.Equal({"Anna", "Lucas"}, bd.cboChild.Items.Cast(Of String).ToArray)
                   Assert.Equal("Lucas", bd.cboChild.Text)
                   ' lstChild runs parallel to cboChild, so its item at the preferred child's
                   ' index is what txtChild must show.
                   Assert.Equal(bd.lstChild.Items(1).ToString, bd.txtChild.Text)
               End Sub)
        ' The preferred child's name is written into MyRecord, which the other windows read.
        Assert.Equal("Lucas", Db.Scalar("MyChildren", "SELECT ChildName FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub Midwife_CreateEditReopenAndDelete()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuMidwife.PerformClick()
                   Dim mw As frmMidWife = Child(Of frmMidWife)(main)
                   mw.cmdNew.PerformClick()
                   mw.txtFirstName.Text = "Anna"
                   ' The first name's LostFocus creates the entry. The last name, town and e-mail
                   ' typed afterwards are saved by Close, and the list shows first and last name
                   ' joined by a space.
                   Ui.Raise(mw.txtFirstName, "LostFocus")
                   mw.txtLastName.Text = "Berg"
                   mw.txtTown.Text = "Bergen"
                   mw.txtMidwifeEmail.Text = "anna@example.org"
                   mw.Close()
                   main.mnuMidwife.PerformClick()
                   mw = Child(Of frmMidWife)(main)
                   Assert.Equal("Anna Berg", mw.List1.SelectedItem)
                   Assert.Equal("Bergen", mw.txtTown.Text)
                   Assert.Equal("anna@example.org", mw.txtMidwifeEmail.Text)
                   mw.cmdDelete.PerformClick()
                   Assert.Empty(mw.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Midwife"))
    End Sub

    <Fact>
    Public Sub Midwife_NewEntryDoesNotOverwriteTheShownOne()
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO Midwife (FirstName, LastName, Town) VALUES ('Berit', 'Dahl', 'Oslo')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuMidwife.PerformClick()
                   Dim mw As frmMidWife = Child(Of frmMidWife)(main)
                   Assert.Equal("Oslo", mw.txtTown.Text)
                   ' After New, the town is typed before the first name's LostFocus. That must
                   ' still create a second row and leave the town of the row shown before
                   ' unchanged.
                   mw.cmdNew.PerformClick()
                   mw.txtFirstName.Text = "Cecilie"
                   mw.txtTown.Text = "Tromso"
                   Ui.Raise(mw.txtFirstName, "LostFocus")
                   mw.Close()
               End Sub)
        Assert.Equal("Oslo", Db.Scalar("MyChildren", "SELECT Town FROM Midwife WHERE FirstName = 'Berit'"))
        Assert.Equal(2L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Midwife"))
    End Sub

    <Fact>
    Public Sub Internet_CreateEditReopenAndDelete()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   ' This menu item opens the internet addresses window, as the Child call below
                   ' requires.
                   main.ToolStripMenuItem7.PerformClick()
                   Dim net As frmInternet = Child(Of frmInternet)(main)
                   net.cmdNew.PerformClick()
                   net.Text1.Text = "Health office"
                   Ui.Raise(net.Text1, "LostFocus")
                   net.Text2.Text = "http://127.0.0.1:21099/health"
                   net.txtNote.Text = "Vaccination plan"
                   net.Close()
                   main.ToolStripMenuItem7.PerformClick()
                   net = Child(Of frmInternet)(main)
                   Assert.Equal("Health office", net.List1.SelectedItem)
                   Assert.Equal("http://127.0.0.1:21099/health", net.Text2.Text)
                   Assert.Equal("Vaccination plan", net.txtNote.Text)
                   net.cmdDelete.PerformClick()
                   Assert.Empty(net.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Internet"))
    End Sub

    <Fact>
    Public Sub Dimensions_AUnitAddedIsOfferedByTheBirthForm()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   ' This menu item opens the dimensions window. It is read from the default
                   ' instance rather than from the MDI children.
                   main.ToolStripMenuItem8.PerformClick()
                   Ui.Pump()
                   Dim dims As frmDimensions = Global.MyChildren.My.MyProject.Forms.frmDimensions
                   ' The time units are listed on opening; choosing the length option switches to
                   ' the length table.
                   Assert.Equal({"Hours", "Minutes"}, dims.List1.Items.Cast(Of String).ToArray)
                   dims.optLength.Checked = True
                   dims.cmdNew.PerformClick()
                   dims.Text1.Text = "mm"
                   Ui.Raise(dims.Text1, "LostFocus")
                   ' The new unit appears sorted among the existing ones.
                   Assert.Equal({"cm", "inch", "mm"}, dims.List1.Items.Cast(Of String).ToArray)
                   dims.Close()
                   main.mnuBirthThe.PerformClick()
                   Dim birth As frmBirth = Child(Of frmBirth)(main)
                   ' The birth window's height-unit list is loaded from the same table, so the new
                   ' unit is offered there.
                   Assert.Contains("mm", birth.cboHeightDim.Items.Cast(Of String))
               End Sub)
        ' A unit added while the program runs in English is stored with English as its language.
        Assert.Equal("English", Db.Scalar("MyChildren", "SELECT LengthLanguage FROM DimLength WHERE LengthDim = 'mm'"))
    End Sub

    <Fact>
    Public Sub Dimensions_ChangeAndDeleteStayInTheirOwnTable()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.ToolStripMenuItem8.PerformClick()
                   Ui.Pump()
                   Dim dims As frmDimensions = Global.MyChildren.My.MyProject.Forms.frmDimensions
                   dims.optWeight.Checked = True
                   dims.List1.SelectedIndex = dims.List1.Items.IndexOf("lb")
                   ' The weight unit is renamed without LostFocus, and the volume option is then
                   ' chosen. The rename must land in DimWeight, and the delete must touch only
                   ' DimVolume.
                   dims.Text1.Text = "pound"
                   dims.optVolume.Checked = True
                   dims.List1.SelectedIndex = dims.List1.Items.IndexOf("gallon")
                   dims.cmdDelete.PerformClick()
                   Assert.Equal({"litre"}, dims.List1.Items.Cast(Of String).ToArray)
               End Sub)
        Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM DimWeight WHERE WeightDim = 'pound'"))
        ' DimWeight keeps its three rows, so the rename updated a row instead of inserting one.
        Assert.Equal(3L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM DimWeight"))
    End Sub

    ''' <summary>A small picture as the bytes of a PNG file.</summary>
    Friend Shared Function PngBytes() As Byte()
        ' A blank 8x8 bitmap is encoded as PNG in memory; every call builds a new array.
        Using bmp As New System.Drawing.Bitmap(8, 8), ms As New MemoryStream
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray
        End Using
    End Function

    <Fact>
    Public Sub Horoscope_CreateEditReopenAndDelete()
        Db.Fresh()
        ' Gives the sign starting on 21.03, the one shown on opening, a stored picture.
        Db.Exec("MyChildren", "UPDATE Horoscope SET ZodiacSignPicture = ? WHERE HoroscopeFromDate = '21.03'", PngBytes)
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuHoroscope.PerformClick()
                   Dim horo As frmHoroscope = Child(Of frmHoroscope)(main)
                   ' The template holds twelve signs.
                   Assert.Equal(12, horo.List1.Items.Count)
                   Assert.Equal("21.03", horo.txtFromDate.Text)
                   Assert.NotNull(horo.Picture1.Image)
                   horo.cmdDeletePic.PerformClick()
                   ' Deleting the picture clears the box. The last query, COUNT over the picture
                   ' column, counts non-null values and so proves no picture is left stored.
                   Assert.Null(horo.Picture1.Image)
                   ' The new sign is added after the twelve, so after the reopen it is at index
                   ' 12. Its name is stored by LostFocus and the other fields by Close.
                   horo.cmdNew.PerformClick()
                   horo.txtShort.Text = "Ophiuchus"
                   Ui.Raise(horo.txtShort, "LostFocus")
                   horo.txtFromDate.Text = "29.11"
                   horo.txtToDate.Text = "17.12"
                   horo.txtText.Text = "The thirteenth sign."
                   horo.Close()
                   main.mnuHoroscope.PerformClick()
                   horo = Child(Of frmHoroscope)(main)
                   horo.List1.SelectedIndex = 12
                   Assert.Equal("Ophiuchus", horo.txtShort.Text)
                   Assert.Equal("17.12", horo.txtToDate.Text)
                   Assert.Equal("The thirteenth sign.", horo.txtText.Text)
                   horo.cmdDelete.PerformClick()
                   ' Deleting it brings the list back to twelve signs.
                   Assert.Equal(12, horo.List1.Items.Count)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Horoscope WHERE HoroscopeShort = 'Ophiuchus'"))
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(ZodiacSignPicture) FROM Horoscope"))
    End Sub

    <Fact>
    Public Sub Zodiac_ShowsTheSignOfTheDayChosenInHoroscope()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuHoroscope.PerformClick()
                   Dim horo As frmHoroscope = Child(Of frmHoroscope)(main)
                   ' A date in early January, which must map to Capricorn in the zodiac window.
                   horo.dpZodiac.Value = New Date(2021, 1, 10)
                   horo.cmdZodiac.PerformClick()
                   Dim zodiac As frmZodiac = Global.MyChildren.My.MyProject.Forms.frmZodiac
                   Assert.True(zodiac.Visible)
                   Assert.Equal("Capricorn, the Goat", zodiac.Label2.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers the next folder dialog with the given folder, as a user choosing it and pressing OK.
    ''' </summary>
    Private Shared Sub AnswerFolderDialog(ByVal folder As String)
        ' ShowDialog blocks until the dialog closes, so a WinForms timer is started first; it
        ' ticks on the dialog's message loop. The dialog window is recognised by a non-public
        ' instance field named owner that holds the FolderBrowserDialog. The timer stops before
        ' answering, so it acts only once.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   Dim owner As FieldInfo = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If owner IsNot Nothing AndAlso TypeOf owner.GetValue(f) Is FolderBrowserDialog Then
                                       t.Stop()
                                       CType(owner.GetValue(f), FolderBrowserDialog).SelectedPath = folder
                                       ' First throws if the dialog has no button captioned OK.
                                       f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                   End If
                               Next
                           End Sub
        ' Must start before the menu click that opens the dialog, because that click does not
        ' return until the dialog closes.
        t.Start()
    End Sub

    <Fact>
    Public Sub CompactBackUp_TheCopiesHoldTheData()
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO Children (ChildCallingName) VALUES ('Noah')")
        Dim folder As String = Path.Combine(Path.GetTempPath(), "MyChildrenBackUp" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Ui.Run(Sub()
                       Dim main As frmMyChildren = OpenMain()
                       AnswerFolderDialog(folder)
                       main.mnuDatabaseCompact.PerformClick()
                       Assert.Contains(folder, Ui.Answered)
                   End Sub)
            ' The copy is opened directly with SQLite and must hold the inserted child. The
            ' language and picture databases are only checked to exist.
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(folder, "MyChildren.accdb"))
                con.Open()
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("SELECT ChildCallingName FROM Children", con)
                    Assert.Equal("Noah", cmd.ExecuteScalar())
                End Using
            End Using
            Assert.True(File.Exists(Path.Combine(folder, "MyChildrenLang.accdb")))
            Assert.True(File.Exists(Path.Combine(folder, "MyChildrenPic.accdb")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
