Imports System.Net.Sockets
Imports System.Reflection
Imports MyChildren

''' <summary>Print Options (frmPrint): each section by printer, Word and HTML.</summary>
<Collection("Windows")>
Public Class PrintTests

    ''' <summary>
    ''' Reads a private instance field of the print form by reflection, so the tests can see state
    ''' the form keeps to itself; the name must match the declared field exactly, or GetField finds
    ''' nothing and the GetValue call fails.
    ''' </summary>
    Private Shared Function Field(ByVal f As frmPrint, ByVal name As String) As Object
        Return GetType(frmPrint).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Child 1, Anna, chosen in MyRecord with the mother's address.</summary>
    Private Shared Sub Anna()
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Anna')")
        Db.Exec("MyChildren", "UPDATE MyRecord SET ChildID = 1, ChildName = 'Anna', MotherFirstName = 'Eva', MotherLastName = 'Berg', Address1 = 'Elm Street 1', Zip = '1234', Town = 'Oldtown', DateInstalled = ?", Today.ToString("yyyy-MM-dd HH:mm:ss"))
    End Sub

    ''' <summary>frmPrint opened from the Print menu.</summary>
    Private Shared Function OpenPrint() As frmPrint
        Forms.frmMyChildren.Show()
        Ui.Pump()
        Forms.frmMyChildren.ToolStripMenuItem49.PerformClick()
        Ui.Pump()
        Return Forms.frmPrint
    End Function

    ''' <summary>
    ''' Start Printing on the printer: OK in the print dialog, the preview closed once shown. The
    ''' pages' text as the printer object recorded them.
    ''' </summary>
    Private Shared Function PrintedPages(ByVal f As frmPrint) As List(Of List(Of String))
        ' The timer ticks on the UI thread, so its handler still runs while cmdPrint is blocked
        ' inside the print dialog's or the preview's modal message loop; every 300 ms it answers
        ' whichever of these windows is open at that moment.
        Dim answerer As New Timer With {.Interval = 300}
        AddHandler answerer.Tick, Sub()
                                      For Each o As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          ' The print dialog is recognised by its caption and by
                                          ' being modal, and First throws if that dialog has no
                                          ' button captioned OK.
                                          If o.Text = "Print" AndAlso o.Modal Then o.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                          ' Closing the preview once it is visible lets the print
                                          ' call return.
                                          If TypeOf o Is PrintPreviewDialog AndAlso o.Visible Then o.Close()
                                      Next
                                  End Sub
        ' Started before the click, because the click does not return until the dialogs it opens
        ' are closed.
        answerer.Start()
        f.cmdPrint.PerformClick()
        ' Stopped straight after, so windows opened later in the same test are not answered by
        ' this timer.
        answerer.Stop()
        ' The pages come from the form's cPrint field after printing; each inner list holds one
        ' page's lines of text in the order the printer object recorded them.
        Return CType(Field(f, "cPrint"), cPrintClass).Pages
    End Function

    ''' <summary>An FTP server on this machine for Anna's book set-up, serving dir; its process id.</summary>
    Private Shared Function FtpServer(ByVal dir As String, ByVal port As Integer) As Integer
        ' Shell starts pyftpdlib hidden, with write access (-w) and the given folder as its root,
        ' and returns the process id that the callers later kill.
        Dim ftp As Integer = Shell("/usr/bin/python3 -m pyftpdlib -p " & port & " -w -d " & dir & " -u anna -P secret", AppWinStyle.Hide)
        ' Waits for the server to accept connections: up to 50 tries 100 ms apart, about 5
        ' seconds; if it never answers, the loop simply ends and the id is returned anyway.
        For i As Integer = 1 To 50
            Try
                ' A connection that opens is closed at once; it only proves that the port is
                ' listening.
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return ftp
    End Function

    ''' <summary>Section n written as HTML through Print Options.</summary>
    Private Shared Sub PrintHtml(ByVal section As Integer)
        Ui.Run(Sub()
                   Dim f As frmPrint = OpenPrint()
                   ' Controls.Find searches nested containers because the radio buttons sit inside
                   ' group boxes; Single fails the test if the name matches no control or more
                   ' than one.
                   CType(f.Controls.Find("RadioButton" & section, True).Single(), RadioButton).Checked = True
                   ' CheckBox3 selects HTML output for the chosen section.
                   f.CheckBox3.Checked = True
                   f.cmdPrint.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Section n written as HTML through Print Options to Anna's book set-up, whose FTP folder is
    ''' a new folder served on this machine; checks reads that folder before it is removed.
    ''' </summary>
    Private Shared Sub HtmlToAnnasFtpFolder(ByVal section As Integer, ByVal port As Integer, ByVal checks As Action(Of String))
        ' A GUID in "N" format (32 hex digits, no dashes) gives each run its own folder, so a test
        ' never sees files left by another run.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mychildren-ftp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Child 1's book set-up points its FTP folder at the local server on the given port; the
        ' user name and password match the ones FtpServer starts the server with.
        Db.Exec("MyChildren", "INSERT INTO BookSetUp (ChildNo, ChildName, FtpFolderPath, HtmlFolderPath, UserName, PassWord) VALUES (1, 'Anna', ?, 'http://127.0.0.1:21102/', 'anna', 'secret')", "ftp://127.0.0.1:" & port & "/")
        Dim ftp As Integer = FtpServer(dir, port)
        Try
            PrintHtml(section)
            ' checks runs while the server is still up and the folder still exists, so it can
            ' print again into the same folder.
            checks(dir)
        Finally
            ' Shell with Wait set to True blocks until kill has finished, so the server is stopped
            ' before its folder is deleted; the Finally does both even when a check fails.
            Shell("kill " & ftp, AppWinStyle.Hide, True)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Printer_TheBirthPrintsWhereAndWhenLabourStarted()
        Anna()
        ' The birth row pairs date-only columns with times carried on a date value, e.g. labour
        ' starting at 14:30.
        Db.Exec("MyChildren", "INSERT INTO Birth (ChildNo, LabourDate, LabourStartAt, LabourWhere, WentToHospitalDate, WentToHospitalTime, BirthDate, BirthTime, Girl) VALUES (1, '2020-01-01 00:00:00', '2020-01-01 14:30:00', 'At home', '2020-01-01 00:00:00', '2020-01-01 15:00:00', '2020-01-02 00:00:00', '2020-01-02 03:04:00', 1)")
        Ui.Run(Sub()
                   Dim f As frmPrint = OpenPrint()
                   f.RadioButton8.Checked = True
                   Dim pages = PrintedPages(f)
                   Assert.Equal(1, pages.Count)
                   Assert.Contains("Anna - The Birth", pages(0))
                   Assert.Contains("At home", pages(0))
                   ' The expected time uses the current culture's short time pattern, so the
                   ' assertion holds in any locale.
                   Assert.Contains(CDate("14:30").ToShortTimeString, pages(0))
                   Assert.Contains("Eva Berg", pages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Printer_ALongSectionGoesOnTwoPages_TheChildsFathersNotes()
        Anna()
        ' Eighty notes, one per day after the start date, are more than one page holds, so the
        ' section has to break onto a second page.
        For i As Integer = 1 To 80
            Db.Exec("MyChildren", "INSERT INTO FathersNotesChild (ChildNo, NoteDate, FathersNote) VALUES (1, ?, ?)", New Date(2021, 1, 1).AddDays(i).ToString("yyyy-MM-dd HH:mm:ss"), "Child note " & i)
        Next
        Db.Exec("MyChildren", "INSERT INTO FathersNotesInfancy (ChildNo, NoteDate, FathersNote) VALUES (1, '2020-06-01 00:00:00', 'Infant note')")
        Ui.Run(Sub()
                   Dim f As frmPrint = OpenPrint()
                   f.RadioButton34.Checked = True
                   Dim pages = PrintedPages(f)
                   ' Exactly two pages: note 1 lands on the first and note 80 on the second, so
                   ' nothing spills onto a third.
                   Assert.Equal(2, pages.Count)
                   Assert.Contains("Child note 1", pages(0))
                   Assert.Contains("Child note 80", pages(1))
                   ' The infancy note belongs to another section and must not appear, although it
                   ' is stored for the same child.
                   Assert.DoesNotContain("Infant note", pages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Word_TheChildsToysMakeADocumentAndWithPdfAFile()
        Anna()
        ' Turns on Word output and the Word view in the user's record; CheckBox2 being enabled is
        ' asserted before printing.
        Db.Exec("MyChildren", "UPDATE MyRecord SET UseWord = 1, UseWordView = 1")
        Db.Exec("MyChildren", "INSERT INTO ToysToRememberChild (ChildNo, ToyName, PurchaseDate, PurchasePrice, ToyNote) VALUES (1, 'Red bike', '2022-05-01 00:00:00', 99.5, 'Rides it daily')")
        Dim pdf As String = Path.Combine(Db.AppDir, "Toys_Child.pdf")
        ' Removing any earlier PDF means the later read proves this run wrote the file;
        ' File.Delete does nothing if the file is absent.
        File.Delete(pdf)
        Ui.Run(Sub()
                   Dim f As frmPrint = OpenPrint()
                   Assert.True(f.CheckBox2.Enabled)
                   f.RadioButton32.Checked = True
                   f.chkPDF.Checked = True
                   f.cmdPrint.PerformClick()
                   Ui.Pump()
                   ' The Word document window is found by its type name; Last takes the most
                   ' recently opened one, and its first control holds the document text.
                   Dim word As Form = Application.OpenForms.Cast(Of Form).Last(Function(o) o.GetType().Name = "DocumentWindow")
                   Dim text As String = word.Controls(0).Text
                   Assert.Contains("Anna - ", text)
                   Assert.Contains("Red bike", text)
                   Assert.Contains("Rides it daily", text)
               End Sub)
        ' Read after Ui.Run returns, from the application folder where the PDF is expected.
        Assert.Contains("Red bike", File.ReadAllText(pdf))
        File.Delete(pdf)
    End Sub

    <Fact>
    Public Sub Html_BirthdaysWithTheirPictureGoToTheChildsFtpFolder()
        Anna()
        Dim web As String = "http://127.0.0.1:21102/"
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (2, 'Bo')")
        ' A second child with its own set-up on port 1, so the test shows the birthdays go to the
        ' first child's FTP folder and not to another set-up.
        Db.Exec("MyChildren", "INSERT INTO BookSetUp (ChildNo, ChildName, FtpFolderPath, HtmlFolderPath, UserName, PassWord) VALUES (2, 'Bo', 'ftp://127.0.0.1:1/', 'http://127.0.0.1:1/', 'bo', 'x')")
        ' The record's HTML folder path is the base of the picture links, as the link assertion
        ' below expects.
        Db.Exec("MyChildren", "UPDATE MyRecord SET HtmlFolderPath = ?", web)
        ' LineCounter 7 is the value the picture row's BirthdayField refers to, which ties the
        ' picture to this birthday.
        Db.Exec("MyChildren", "INSERT INTO BirthDays (LineCounter, ChildNo, BirthDayDate, BirthDayGuest, BirthDayNote) VALUES (7, 1, '2021-03-04 00:00:00', 'Grandma', 'Kræmmerhus cake')")
        Dim png As New MemoryStream()
        Using bmp As New Drawing.Bitmap(20, 20)
            bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The picture is a blank 20×20 bitmap saved as PNG bytes and stored in the picture
        ' database with PictureInDatabase set.
        Db.Exec("MyChildrenPic", "INSERT INTO BirthDayPictures (ChildNo, BirthdayField, PictureName, PictureInDatabase, BirthdayPicture) VALUES (1, 7, 'The cake', 1, ?)", png.ToArray())
        HtmlToAnnasFtpFolder(29, 21101, Sub(dir)
                                            Dim page As String = Path.Combine(dir, "Anna_Birthdays.html")
                                            Assert.True(File.Exists(page))
                                            ' The picture name "The cake" is expected as the file
                                            ' The_cake.jpg: the space becomes an underscore and
                                            ' the file is a JPEG.
                                            Assert.True(File.Exists(Path.Combine(dir, "The_cake.jpg")))
                                            ' The page is read once to find the charset its meta
                                            ' tag declares, then read again in that encoding so
                                            ' the "æ" in the note compares correctly.
                                            Dim charset As String = Text.RegularExpressions.Regex.Match(File.ReadAllText(page), "charset=([\w-]+)").Groups(1).Value
                                            Dim html As String = File.ReadAllText(page, Text.Encoding.GetEncoding(charset))
                                            Assert.Contains("Grandma", html)
                                            Assert.Contains("Kræmmerhus cake", html)
                                            Assert.Contains(web & "The_cake.jpg", html)
                                            ' The page goes only to the FTP folder; no copy may be
                                            ' left in the application folder.
                                            Assert.False(File.Exists(Path.Combine(Db.AppDir, "Anna_Birthdays.html")))
                                        End Sub)
        ' An upload that fails is shown.
        Db.Exec("MyChildren", "UPDATE BookSetUp SET FtpFolderPath = 'ftp://127.0.0.1:1/' WHERE ChildNo = 1")
        ' Child 1's FTP path now points at port 1, where the upload cannot connect; Ui.Answered
        ' must then hold at least one entry.
        PrintHtml(29)
        Assert.NotEmpty(Ui.Answered)
    End Sub

    <Fact>
    Public Sub HtmlAndPrinter_SectionsWithEmptyDatesTimesAndPricesKeepTheirPagesAndRows()
        Anna()
        ' Maps each section's file suffix to the row text expected for rows whose dates, times and
        ' prices are empty.
        Dim pages As Dictionary(Of String, String) = Db.EmptyValueRows()
        ' Section numbers paired with the suffix of the HTML file each writes, e.g. 32 writes the
        ' child's name followed by _Toys_Child.html.
        Dim sections As New Dictionary(Of Integer, String) From {{17, "_Babtism"}, {26, "_Books_Infant"}, {31, "_Books_Child"}, {27, "_Toys_Infant"}, {32, "_Toys_Child"}, {23, "_First_Times"}, {14, "_First_Pram"}, {15, "_When_I_Was_Born"}}
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mychildren-ftp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Const port As Integer = 21103
        Db.Exec("MyChildren", "INSERT INTO BookSetUp (ChildNo, ChildName, FtpFolderPath, HtmlFolderPath, UserName, PassWord) VALUES (1, 'Anna', ?, 'http://127.0.0.1:21102/', 'anna', 'secret')", "ftp://127.0.0.1:" & port & "/")
        Dim ftp As Integer = FtpServer(dir, port)
        Try
            Ui.Run(Sub()
                       Dim f As frmPrint = OpenPrint()
                       ' One form serves all sections in turn, so each pass resets the output
                       ' choices that the previous pass changed.
                       For Each section In sections
                           CType(f.Controls.Find("RadioButton" & section.Key, True).Single(), RadioButton).Checked = True
                           f.CheckBox3.Checked = True
                           f.cmdPrint.PerformClick()
                           Dim html As String = File.ReadAllText(Path.Combine(dir, "Anna" & section.Value & ".html"))
                           Assert.Contains(pages(section.Value), html)
                           ' An empty value is written as a font element holding only whitespace,
                           ' so its cell and row remain.
                           Assert.Matches("<font size=""2"">\s*</font>", html)
                           ' Switches from HTML to printer output for the same section before
                           ' PrintedPages clicks print.
                           f.CheckBox3.Checked = False
                           f.CheckBox1.Checked = True
                           ' Single asserts that the section still fits on one page.
                           Dim printed As List(Of String) = PrintedPages(f).Single()
                           Assert.Contains(pages(section.Value), printed)
                           ' The footer's page number ends a page that was printed to its end.
                           Assert.Equal("1", printed.Last())
                       Next
                   End Sub)
        Finally
            Shell("kill " & ftp, AppWinStyle.Hide, True)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Html_ABirthPictureKeptAsAFileIsScaledWholeIntoItsPicture()
        Anna()
        ' Red on the left half, blue on the right.
        Dim picture As String = Path.Combine(Db.AppDir, "bath.png")
        Using b As New Drawing.Bitmap(100, 100), g As Drawing.Graphics = Drawing.Graphics.FromImage(b)
            g.Clear(Drawing.Color.Blue)
            g.FillRectangle(Drawing.Brushes.Red, 0, 0, 50, 100)
            ' Saved as a PNG in the application folder; the page has to produce a JPEG from it.
            b.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Stored by path only, so the page must load the picture from the file.
        Db.Exec("MyChildrenPic", "INSERT INTO BirthPictures (ChildNo, PictureName, PicturePath) VALUES (1, 'Bath', ?)", picture)
        HtmlToAnnasFtpFolder(10, 21104, Sub(dir)
                                            Assert.Contains("Bath.jpg", File.ReadAllText(Path.Combine(dir, "Anna_Pictures_Birth.html")))
                                            Using jpg As New Drawing.Bitmap(Path.Combine(dir, "Bath.jpg"))
                                                ' The 100×100 picture is scaled whole into 480×640;
                                                ' its red half ends at 50/100 × 480 = 240, so at
                                                ' mid-height (y = 320) x = 200 must be red and x =
                                                ' 290 blue.
                                                Assert.Equal(New Drawing.Size(480, 640), jpg.Size)
                                                Assert.True(jpg.GetPixel(200, 320).R > 200 AndAlso jpg.GetPixel(200, 320).B < 50)
                                                Assert.True(jpg.GetPixel(290, 320).B > 200 AndAlso jpg.GetPixel(290, 320).R < 50)
                                            End Using
                                            ' A picture file that has gone loses the page, and that is shown.
                                            File.Delete(picture)
                                            ' Assert.Single expects exactly one entry in
                                            ' Ui.Answered after this second print.
                                            PrintHtml(10)
                                            Assert.Single(Ui.Answered)
                                        End Sub)
    End Sub

    <Fact>
    Public Sub Sections_EachRadioButtonSelectsItsOwnSection()
        Anna()
        Ui.Run(Sub()
                   Dim f As frmPrint = OpenPrint()
                   ' Gathers the radio buttons directly inside the form's group boxes; there must
                   ' be 32 of them.
                   Dim buttons = f.Controls.OfType(Of GroupBox).SelectMany(Function(g) g.Controls.OfType(Of RadioButton)).ToList()
                   Assert.Equal(32, buttons.Count)
                   ' Descending string order, so for example RadioButton9 comes before
                   ' RadioButton36, mixing the groups rather than walking them one frame at a
                   ' time.
                   For Each rb As RadioButton In buttons.OrderByDescending(Function(b) b.Name)
                       rb.Checked = True
                       Dim n As Integer = CInt(rb.Name.Substring("RadioButton".Length))
                       ' The number in each button's name must become the form's lngPrint
                       ' selection, e.g. RadioButton34 sets it to 34.
                       Assert.Equal(n, CInt(Field(f, "lngPrint")))
                       ' Only this button may be checked across all group boxes, although WinForms
                       ' keeps radio buttons exclusive only within one container.
                       Assert.Equal({rb}, buttons.Where(Function(b) b.Checked).ToArray())
                       ' Pictures have no printer page.
                       Assert.Equal(Not {10, 11, 33}.Contains(n), f.CheckBox1.Enabled)
                   Next
                   ' The midwives, chosen after the infant pictures in another frame.
                   f.RadioButton11.Checked = True
                   ' Buttons 11 and 36 lie in different group boxes; choosing 36 after 11 must
                   ' still clear 11.
                   f.RadioButton36.Checked = True
                   Assert.Equal({f.RadioButton36}, buttons.Where(Function(b) b.Checked).ToArray())
               End Sub)
    End Sub
End Class
