Imports MyChildren

''' <summary>The complete memory book: its set-up per child and the whole book as HTML on FTP, Word and PDF.</summary>
<Collection("Windows")>
Public Class MemoryBookTests

    ''' <summary>
    ''' The FTP server started by the HTML test listens on this port, and the book set-up row
    ''' written by Emma() points at the same port; the two must match.
    ''' </summary>
    Private Const FtpPort As Integer = 21201

    ''' <summary>
    ''' Shows the shared main window and returns it after Ui.Pump, so its menu items can be clicked.
    ''' </summary>
    Private Shared Function Main() As frmMyChildren
        Dim f As frmMyChildren = Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>
    ''' A 4 by 4 blank PNG, used wherever a picture BLOB has to exist (front page, hospital
    ''' picture).
    ''' </summary>
    Private Shared Function Png() As Byte()
        Using bmp As New Drawing.Bitmap(4, 4), ms As New MemoryStream
            bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Returns the d-th day of one fixed month at 14:30 in the text form the tables store, so each
    ''' note gets a distinct, fixed date; d must be a valid day of that month.
    ''' </summary>
    Private Shared Function Day(ByVal d As Integer) As String
        Return New Date(2020, 3, d, 14, 30, 0).ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>Emma (child 1, the current child) with a book set-up and data in several sections.</summary>
    Private Shared Sub Emma()
        ' Every test starts from Db.Fresh, so the rows below are the only child data the book can
        ' draw on.
        Db.Fresh()
        Db.Exec("MyChildren", "UPDATE MyRecord SET DateInstalled = ?, ChildID = 1, ChildName = 'Emma', MotherFirstName = 'Kari', MotherLastName = 'Nordmann'", Today.ToString("yyyy-MM-dd HH:mm:ss"))
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Emma')")
        ' The set-up row gives the front page text, fonts, colours and picture, the FTP folder to
        ' upload to and the HTTP base used in the page links, with the credentials that the test
        ' server accepts.
        Db.Exec("MyChildren", "INSERT INTO BookSetUp (ChildNo, ChildName, ReportName, FrontPageFontName, FrontPageFontSize, FrontPageFontColor, ReportBackColor, SecondPageFontName, SecondPageFontSize, SecondPageFontColor, FrontPagePicture, FtpFolderPath, HtmlFolderPath, UserName, PassWord) " &
                "VALUES (1, 'Emma', 'Our little Emma', 'Arial', 24, 'Blue', 'White', 'Arial', 11, 'Black', ?, ?, 'http://127.0.0.1:21202/', 'book', 'secret')", Png(), "ftp://127.0.0.1:" & FtpPort & "/")
        Db.Exec("MyChildren", "INSERT INTO PregnancyNotes (ChildNo, NoteDate, PregnancyNote) VALUES (1, ?, 'Felt the first kick')", Day(1))
        Db.Exec("MyChildren", "INSERT INTO FathersNotesBirth (ChildNo, NoteDate, FathersNote) VALUES (1, ?, 'A long night')", Day(2))
        ' The second checkup has no date.
        Db.Exec("MyChildren", "INSERT INTO WeightLength (ChildNo, ""0Date"", ""0Length"", ""0Weight"", ""2Date"", ""2Length"", ""2Weight"", LengthDim, WeightDim) VALUES (1, ?, 50, 3.4, ?, 61, 6.2, 'cm', 'kg')", Day(3), Day(20))
        Db.Exec("MyChildren", "INSERT INTO Hospital (ChildNo, DiaryNotes, LeftHospitalDate, LeftHospitalHour, HospitalPic, CameHomeTime, FirstNightSleptAt, FirstToVisit) VALUES (1, 'Quiet days', ?, ?, ?, ?, ?, 'Granny')", Day(4), Day(4), Png(), Day(4), Day(4))
        ' Sets this caption in every language row of frmHospital, so the hospital page has a known
        ' caption whatever language is used.
        Db.Exec("MyChildrenLang", "UPDATE frmHospital SET Label13 = 'Where I was born:'")
    End Sub

    <Fact>
    Public Sub SetUp_IsSavedAndShownAgain()
        Emma()
        ' Removing the set-up row makes the form start with no book for the child, so cmdNewBook
        ' has to create one.
        Db.Exec("MyChildren", "DELETE FROM BookSetUp")
        Ui.Run(Sub()
                   Main().CompleteMemoruBookSetUpToolStripMenuItem.PerformClick()
                   Dim f As frmCompleteBookSetUp = Forms.frmCompleteBookSetUp
                   Ui.Pump()
                   Assert.Equal("Emma", f.cboChild.Text)
                   f.cmdNewBook.PerformClick()
                   f.txtFrontPage.Text = "Our little Emma"
                   ' Leaving the front page text inserts the new row and shows it.
                   GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtFrontPage, {EventArgs.Empty})
                   ' A new book starts with a front text size of 8.
                   Assert.Equal(8D, f.numFrontText.Value)
                   f.txtFrontTextFont.Text = "Arial"
                   f.numFrontText.Value = 24
                   f.cboFrontTextColor.Text = "Blue"
                   f.numOtherText.Value = 11
                   f.txtFtp.Text = "ftp://127.0.0.1:21201/"
                   f.txtHttp.Text = "http://127.0.0.1:21202/"
                   f.txtUserName.Text = "book"
                   f.txtPassword.Text = "secret"
                   ' Closing saves the edited fields; reopening through the menu then shows that
                   ' they were read back from the row.
                   f.Close()
                   Ui.Pump()

                   Main().CompleteMemoruBookSetUpToolStripMenuItem.PerformClick()
                   f = Forms.frmCompleteBookSetUp
                   Ui.Pump()
                   Assert.Equal("Our little Emma", f.txtFrontPage.Text)
                   Assert.Equal("Arial", f.txtFrontTextFont.Text)
                   Assert.Equal(24D, f.numFrontText.Value)
                   Assert.Equal("Blue", f.cboFrontTextColor.Text)
                   Assert.Equal(11D, f.numOtherText.Value)
                   Assert.Equal("ftp://127.0.0.1:21201/", f.txtFtp.Text)
                   Assert.Equal("secret", f.txtPassword.Text)
               End Sub)
        ' Exactly one set-up row exists for child 1, so saving updated the row inserted on focus
        ' loss instead of adding another.
        Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM BookSetUp WHERE ChildNo = 1 AND HtmlFolderPath = 'http://127.0.0.1:21202/'"))
    End Sub

    <Fact>
    Public Sub HtmlBook_PutsTheIndexAndEverySectionPageOnTheFtpServer()
        Emma()
        ' Pages with empty dates and times are written all the same.
        Db.Exec("MyChildren", "INSERT INTO IamPregnant (ChildNo, DoctorName) VALUES (1, 'Dr. Berg')")
        Db.Exec("MyChildren", "INSERT INTO Birth (ChildNo, LabourWhere, Girl) VALUES (1, 'At home', 1)")
        ' A birthday picture kept as a file, not in the database.
        Db.Exec("MyChildren", "INSERT INTO BirthDays (LineCounter, ChildNo, BirthDayDate, BirthDayGuest) VALUES (7, 1, ?, 'Granny')", Day(5))
        ' PictureInDatabase 0 means the picture is read from PicturePath; BirthdayField 7 ties it
        ' to the birthday row with LineCounter 7.
        Db.Exec("MyChildrenPic", "INSERT INTO BirthDayPictures (ChildNo, BirthdayField, PictureName, PicturePath, PictureInDatabase) VALUES (1, 7, 'Cake', ?, 0)", Db.ImageFile("Cake.png"))
        ' Maps a page suffix to a text that page must contain; each such page is also checked
        ' below for an empty value cell.
        Dim emptyValuePages As Dictionary(Of String, String) = Db.EmptyValueRows()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "MemoryBookFtp")
        ' Old files are deleted first, so the page count and existence checks see only this run's
        ' uploads.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        ' Starts a writable FTP server on FtpPort serving the temp folder, with the user name and
        ' password of the set-up row; Shell returns the process ID used to stop it.
        Dim server As Integer = Shell("/usr/bin/python3 -m pyftpdlib -p " & FtpPort & " -w -d " & dir & " -u book -P secret", AppWinStyle.Hide)
        Try
            Dim until As Date = Now.AddSeconds(10)
            ' Polls until the port accepts a TCP connection; Catch When lets the connection error
            ' through once ten seconds have passed, so a server that never starts fails the test
            ' instead of looping forever.
            Do
                Try
                    Using New Net.Sockets.TcpClient("127.0.0.1", FtpPort)
                    End Using
                    Exit Do
                Catch When Now < until
                    Threading.Thread.Sleep(100)
                End Try
            Loop
            Ui.Run(Sub()
                       Main().CompleteMemoryBookToolStripMenuItem.PerformClick()
                       Dim f As frmCompleteMemoryBook = Forms.frmCompleteMemoryBook
                       Ui.Pump()
                       ' Checking CheckBox3 selects the HTML output and must clear CheckBox1,
                       ' which the Word test finds checked by default.
                       f.CheckBox3.Checked = True
                       Assert.False(f.CheckBox1.Checked)
                       f.cmdStartPrint.PerformClick()
                   End Sub)
        Finally
            ' The Finally block stops the server even when the run fails, so the port is free for
            ' later runs.
            Shell("kill " & server, AppWinStyle.Hide, True)
        End Try

        Dim index As String = File.ReadAllText(Path.Combine(dir, "Emma_index.html"))
        Assert.Contains("Our little Emma", index)
        ' The front page image is linked by the HTTP base from the set-up row, and the JPEG itself
        ' is uploaded beside the pages.
        Assert.Contains("<img src=""http://127.0.0.1:21202/Emma_Front_Page.jpg"">", index)
        Assert.True(File.Exists(Path.Combine(dir, "Emma_Front_Page.jpg")))
        ' Each of these section pages must be linked from the index and must link back to it.
        For Each page As String In {"_I_Am_Pregnant", "_Pregnancy_Notes", "_The_Birth", "_From_Hospital", "_Fathers_Birth_Notes", "_Height_Weight", "_Birthdays", "_Fathers_Notes_Child"}
            Assert.Contains("href=""http://127.0.0.1:21202/Emma" & page & ".html""", index)
            Assert.Contains("http://127.0.0.1:21202/Emma_index.html", File.ReadAllText(Path.Combine(dir, "Emma" & page & ".html")))
        Next
        ' The count leaves out the index page, so 28 section pages are expected.
        Assert.Equal(28, Directory.GetFiles(dir, "Emma_*.html").Length - 1)
        Assert.Contains("Felt the first kick", File.ReadAllText(Path.Combine(dir, "Emma_Pregnancy_Notes.html")))
        Assert.Contains("A long night", File.ReadAllText(Path.Combine(dir, "Emma_Fathers_Birth_Notes.html")))
        Assert.Contains("Dr. Berg", File.ReadAllText(Path.Combine(dir, "Emma_I_Am_Pregnant.html")))
        Assert.Contains("At home", File.ReadAllText(Path.Combine(dir, "Emma_The_Birth.html")))
        ' A birthday row shows an empty date cell, the picture name, and an image link to the
        ' picture uploaded as a JPEG under its name.
        Assert.Contains("<tr><td width=""7%"" align=""left"" ><font size=""2""> </font></td><td width=""7%"" align=""left"" ><font size=""2"">Cake</font></td><td><img src=http://127.0.0.1:21202/Cake.jpg", File.ReadAllText(Path.Combine(dir, "Emma_Birthdays.html")))
        Assert.True(File.Exists(Path.Combine(dir, "Cake.jpg")))
        For Each page In emptyValuePages
            Dim html As String = File.ReadAllText(Path.Combine(dir, "Emma" & page.Key & ".html"))
            Assert.Contains(page.Value, html)
            ' Empty values are written as an empty font cell instead of stopping the page.
            Assert.Matches("<font size=""2"">\s*</font>", html)
        Next
        ' A checkup without a date no longer loses the growth page.
        Assert.Contains("6.2", File.ReadAllText(Path.Combine(dir, "Emma_Height_Weight.html")))
        ' The hospital picture has its caption from frmHospital.
        Assert.Contains("Where I was born:", File.ReadAllText(Path.Combine(dir, "Emma_From_Hospital.html")))
        ' The hospital picture is uploaded under a fixed file name.
        Assert.True(File.Exists(Path.Combine(dir, "HospitalPic.jpg")))
    End Sub

    <Fact>
    Public Sub WordAndPdfBook_HoldTheSectionsTexts()
        Emma()
        ' The Word and PDF books are written to the application folder under the child's name;
        ' deleting them first makes the checks read this run's output (File.Delete does not throw
        ' for a missing file).
        Dim doc As String = Path.Combine(Db.AppDir, "Emma_MemoryBook.doc")
        Dim pdf As String = Path.Combine(Db.AppDir, "Emma_MemoryBook.pdf")
        File.Delete(doc)
        File.Delete(pdf)
        Ui.Run(Sub()
                   Main().CompleteMemoryBookToolStripMenuItem.PerformClick()
                   Dim f As frmCompleteMemoryBook = Forms.frmCompleteMemoryBook
                   Ui.Pump()
                   Assert.True(f.CheckBox1.Checked)
                   ' The first print uses the default choice, CheckBox1 (Word); checking CheckBox2
                   ' and printing again produces the PDF.
                   f.cmdStartPrint.PerformClick()
                   f.CheckBox2.Checked = True
                   f.cmdStartPrint.PerformClick()
               End Sub)
        ' A section title is the child's name, a dash and the form caption of that section in
        ' English.
        Dim notesTitle As String = "Emma - " & Db.Scalar("MyChildrenLang", "SELECT Form FROM frmPregnancyNotes WHERE MyLanguage = 'English'").ToString
        For Each book As String In {doc, pdf}
            ' Both files are read as plain text, so the checks need the texts to be stored
            ' uncompressed in them.
            Dim text As String = File.ReadAllText(book)
            Assert.Contains("Kari Nordmann", text)
            Assert.Contains("Our little Emma", text)
            Assert.Contains(notesTitle, text)
            Assert.Contains("Felt the first kick", text)
            Assert.Contains("A long night", text)
            Assert.Contains("Granny", text)
            ' The 6.2 weight comes from growth slot 2, after slot 1 with no date.
            Assert.Contains("6.2", text)
        Next
    End Sub
End Class
