Imports MyChildren

''' <summary>The start of MyChildren: the main window, the last form reopened, the reminder for tomorrow.</summary>
<Collection("Windows")>
Public Class StartTests

    ''' <summary>
    ''' Takes the default frmMyChildren from My.Forms, shows it and pumps the message loop for the
    ''' default 300 ms. The start-up work has then run before a test checks it, including any form
    ''' reopened at load and the reminder window. It is called only inside Ui.Run's body, so the
    ''' form lives on that STA thread and is disposed when the body ends.
    ''' </summary>
    Private Shared Function Main() As frmMyChildren
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub Start_ShowsTheMainWindowWithItsLanguageTexts()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim f As frmMyChildren = Main()
                   ' The expected title is read from the English row of the language table, so the
                   ' test follows that text rather than a fixed string; the window adds " -
                   ' Version: 1.0.0" to it, with two spaces after the hyphen.
                   Dim title As String = Db.Scalar("MyChildrenLang", "SELECT Form FROM frmMyChildren WHERE MyLanguage='English'")
                   Assert.Equal(title & " -  Version: 1.0.0", f.Text)
                   Assert.Equal(Db.Scalar("MyChildrenLang", "SELECT mnuHelpFile FROM frmMyChildren WHERE MyLanguage='English'"), f.mnuHelpFile.Text)
                   ' The first status bar panel shows the program folder, the same value as
                   ' Db.AppDir.
                   Assert.Equal(Db.AppDir, f.StatusBar1_Panel1.Text)
                   Assert.True(f.IsMdiContainer)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_ShowsEachBackgroundPictureInItsOwnPlace()
        Db.Fresh()
        Dim png As Byte()
        ' An 8×8 bitmap saved as PNG gives a small image that decodes; its pixels do not matter,
        ' only that the stored picture loads.
        Using bmp As New System.Drawing.Bitmap(8, 8), ms As New MemoryStream
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            png = ms.ToArray()
        End Using
        Db.Exec("MyChildren", "INSERT INTO ButtonPictures (ButtonPictureID, ButtonPicture) VALUES (7, ?)", png)
        ' Both ButtonPictureID and StatusStrip1PictureID point at row 7 while the tool strip's
        ' picture is left as it was, so the expected result is no tool strip image, a button
        ' image, and a status bar background.
        Db.Exec("MyChildren", "UPDATE FormSetUp SET ButtonPictureID = 7, StatusStrip1PictureID = 7")
        Ui.Run(Sub()
                   Dim f As frmMyChildren = Main()
                   Assert.Null(f.picToolstripBackPicture.Image)
                   Assert.NotNull(f.picButtonBackPicture.Image)
                   ' Assert.Same checks reference identity: the status bar's background is the
                   ' very Image object held by picStatusbackPicture.
                   Assert.Same(f.picStatusbackPicture.Image, f.StatusBar1.BackgroundImage)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_ReopensTheFormClosedLast()
        Db.Fresh()
        ' LastForm names the form to reopen at start; with 'frmTerm' the main window must hold an
        ' frmTerm among its MDI children.
        Db.Exec("MyChildren", "UPDATE MyRecord SET LastForm='frmTerm'")
        Ui.Run(Sub()
                   Dim f As frmMyChildren = Main()
                   Assert.Contains(f.MdiChildren, Function(c) TypeOf c Is frmTerm)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheReminderDueTomorrowOnly()
        Db.Fresh()
        ' A reminder two days ahead, written as yyyy-MM-dd HH:mm:ss from Today at midnight, must
        ' not bring up the alarm at start.
        Db.Exec("MyChildren", "INSERT INTO ToRemember (ChildNo, WhenToRember, Purpose, ToRemember) VALUES (1, ?, 'Later', 'not yet')", Today.AddDays(2).ToString("yyyy-MM-dd HH:mm:ss"))
        Ui.Run(Sub()
                   Main()
                   ' Reading frmAlarm through My.Forms creates the default instance if none
                   ' exists, so False here means it was never shown.
                   Assert.False(Global.MyChildren.My.MyProject.Forms.frmAlarm.Visible)
               End Sub)
        ' The second case starts from Db.Fresh again and runs in its own Ui.Run, whose closing
        ' disposed every form the first case opened.
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO ToRemember (ChildNo, WhenToRember, Purpose, ToRemember) VALUES (1, ?, 'Doctor', 'Bring the card')", Today.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss"))
        Ui.Run(Sub()
                   Main()
                   Dim alarm As frmAlarm = Global.MyChildren.My.MyProject.Forms.frmAlarm
                   Assert.True(alarm.Visible)
                   Assert.Equal("Doctor", alarm.txtPurpose.Text)
                   ' The alarm shows only the date, in the current culture's short date format.
                   Assert.Equal(Today.AddDays(1).ToShortDateString, alarm.txtDateAlarm.Text)
               End Sub)
    End Sub
End Class
