Imports MyChildren

''' <summary>First run, the 21-day trial and registration: the licence check stays in force.</summary>
<Collection("Windows")>
Public Class RegistrationTests

    ''' <summary>
    ''' Stores the install date as midnight the given number of days back, in the same text format
    ''' the other tests write.
    ''' </summary>
    Private Shared Sub Installed(ByVal daysAgo As Integer)
        Db.Exec("MyChildren", "UPDATE MyRecord SET DateInstalled = ?", Today.AddDays(-daysAgo).ToString("yyyy-MM-dd HH:mm:ss"))
    End Sub

    <Fact>
    Public Sub FirstRun_ConfirmingTheFirstScreenStartsTheTrial()
        Db.Fresh()
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   Dim first As frmFirstScreen = Forms.frmFirstScreen
                   ' A fresh database shows the first screen and not the registration window.
                   Assert.True(first.Visible)
                   Assert.False(Forms.frmRegister.Visible)
                   first.cmdOK.PerformClick()
               End Sub)
        ' Confirming the first screen stores today as the install date, which starts the trial
        ' from that day.
        Assert.Equal(Today, CDate(Db.Scalar("MyChildren", "SELECT DateInstalled FROM MyRecord")))
    End Sub

    <Fact>
    Public Sub Trial_Day21IsStillTrialAndDay22HasEnded()
        Db.Fresh()
        ' Installed 21 days ago: 21 − 21 leaves 0 days, yet the trial has not ended.
        Installed(21)
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   Dim reg As frmRegister = Forms.frmRegister
                   Assert.True(reg.Visible, "a1")
                   Assert.Equal("0", reg.txtDaysLeft.Text)
                   Assert.False(m_TrialEnd)
                   reg.Close()
                   Ui.Pump()
                   ' Closing the register window during the trial leaves the main window usable.
                   Assert.True(Forms.frmMyChildren.Enabled, "a2")
                   Assert.True(Forms.frmMyChildren.Visible, "a3")
               End Sub)
        ' The database is reset between the two starts, so the second start sees only the 22-day
        ' date.
        Db.Fresh()
        Installed(22)
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Forms.frmMyChildren
                   main.Show()
                   Ui.Pump()
                   ' On day 22 the trial has ended, and the main window is disabled behind the
                   ' register window.
                   Assert.True(m_TrialEnd, "a4")
                   Assert.True(Forms.frmRegister.Visible, "a5")
                   Assert.False(main.Enabled, "a6")
                   Forms.frmRegister.Close()
                   Ui.Pump()
                   ' Closing the register window then either disposes the main window or hides it;
                   ' both count as the program not going on.
                   Assert.True(main.IsDisposed OrElse Not main.Visible, "a7")
               End Sub)
    End Sub

    <Fact>
    Public Sub Register_RefusesAWrongKeyAndKeepsItOut()
        Db.Fresh()
        Installed(3)
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   Dim reg As frmRegister = Forms.frmRegister
                   ' The software key shown is 16 characters long; the wrong key below has the
                   ' same length, so only its value is refused.
                   Assert.Equal(16, reg.txtSoftwareKey.Text.Length)
                   reg.txtKey.Text = "0123456789ABCDEF"
                   reg.cmdRegister.PerformClick()
                   Assert.True(reg.Visible)
                   Assert.NotEmpty(Ui.Answered)
               End Sub)
        ' The refused key is never written, and RegistrationKey stays empty.
        Assert.Equal("", Db.Scalar("MyChildren", "SELECT RegistrationKey FROM MyRecord").ToString)
    End Sub

    <Fact>
    Public Sub Start_WithAStoredWrongKeyDisablesTheMainWindow()
        Db.Fresh()
        Installed(3)
        ' A stored key of the right length but the wrong value is checked again at start-up.
        Db.Exec("MyChildren", "UPDATE MyRecord SET RegistrationKey = 'FEDCBA9876543210'")
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   ' The main window stays disabled while the register window asks for a key.
                   Assert.False(Forms.frmMyChildren.Enabled)
                   Assert.True(Forms.frmRegister.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationMail_ReachesTheSmtpServerWithTheDetails()
        Db.Fresh()
        Installed(3)
        ' The record's server name matches the address SmtpSink listens on, so the mail reaches
        ' the sink.
        Db.Exec("MyChildren", "UPDATE MyRecord SET SMPTServerName = '127.0.0.2'")
        Dim sink As New SmtpSink
        Dim code As String = ""
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   Forms.frmRegister.cmdMail.PerformClick()
                   Dim mail As frmRegistration = Forms.frmRegistration
                   code = mail.txtCode.Text
                   ' The code in the mail form is the same software key that the register window
                   ' shows.
                   Assert.Equal(Forms.frmRegister.txtSoftwareKey.Text, code)
                   Assert.NotEqual("", mail.txtSerial.Text)
                   mail.txtFirstName.Text = "Kari"
                   mail.txtLastName.Text = "Nordmann"
                   mail.txtMail.Text = "kari@example.org"
                   mail.btnSend.PerformClick()
               End Sub)
        Dim text As String = sink.Received()
        Assert.Contains("Kari Nordmann", text)
        Assert.Contains(code, text)
        ' Sending also saves the entered last name in the record.
        Assert.Equal("Nordmann", Db.Scalar("MyChildren", "SELECT LastName FROM MyRecord"))
    End Sub

    <Fact>
    Public Sub RegistrationMail_AFailedSendIsShown_AnEmptyServerUsesTheSuppliers()
        Db.Fresh()
        Installed(3)
        Db.Exec("MyChildren", "UPDATE MyRecord SET SMPTServerName = ''")
        Db.Exec("MyChildren", "UPDATE Supplier SET SupplierSMTPServer = '127.0.0.3'")
        Dim sink As New SmtpSink
        Ui.Run(Sub()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   Forms.frmRegister.cmdMail.PerformClick()
                   Dim mail As frmRegistration = Forms.frmRegistration
                   mail.txtFirstName.Text = "Kari"
                   mail.btnSend.PerformClick()
                   ' The failure produces exactly one answered message and leaves the mail form
                   ' open for another try.
                   Assert.Single(Ui.Answered)
                   Assert.True(mail.Visible)
                   ' Pointing the supplier at the sink's address lets the second send arrive; the
                   ' sink is still unused, because the failed send went elsewhere.
                   Db.Exec("MyChildren", "UPDATE Supplier SET SupplierSMTPServer = '127.0.0.2'")
                   mail.btnSend.PerformClick()
               End Sub)
        Assert.Contains("Kari", sink.Received())
    End Sub
End Class
