Imports System.Data.OleDb

''' <summary>
''' The trial and registration window. It shows the days used and left, this machine's
''' SoftwareKey (the first step of frmMyChildren.MatchRegistration) and takes the registration
''' key, which is kept only when MatchRegistration accepts it. When the trial has ended the main
''' window stays disabled and closing this window ends the program.
''' </summary>
Public Class frmRegister
    Dim strSql As String
    Dim dsLanguage As DataSet
    Private strSoftwareKey As String = ""
    Private strInstalled As String = ""

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmRegister WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' Concatenating with "" turns a Nothing m_FileExt into an empty string for the
            ' parameter.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            adp.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmRegister WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adp.Fill(dsLanguage, "Language")
            End If
            ' If neither the chosen language nor English has a row, Rows(0) throws and the
            ' designer texts stay.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Me.Label1.Text = .Item("Label1").ToString()
                Me.Label2.Text = .Item("Label2").ToString()
                Me.Label3.Text = .Item("Label3").ToString()
                Me.Label4.Text = .Item("Label4").ToString()
                Me.lblTrialEnd.Text = .Item("lblTrialEnd").ToString()
                Me.cmdRegister.Text = .Item("cmdRegister").ToString()
                Me.cmdMail.Text = .Item("cmdMail").ToString()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        Try
            ' The key is the first 16 characters of Hash applied to the disk signature joined with
            ' a fixed suffix, so the same disk always shows the same key.
            strSoftwareKey = Strings.Left(Hash(identifier("Win32_DiskDrive", "Signature") & "MyChildren_Net"), 16)
            txtSoftwareKey.Text = strSoftwareKey

            Dim dsMyRec As New DataSet
            Dim daMyRec As New OleDbDataAdapter("SELECT * FROM MyRecord", ConKids)
            daMyRec.Fill(dsMyRec, "MyRecord")
            ' Only the first MyRecord row is read. Without any row, Rows(0) throws and the key and
            ' day fields stay empty.
            With dsMyRec.Tables("MyRecord").Rows(0)
                txtKey.Text = .Item("RegistrationKey").ToString
                ' When DateInstalled is not a date, strInstalled stays empty and the day fields
                ' stay blank.
                If IsDate(.Item("DateInstalled")) Then
                    strInstalled = CDate(.Item("DateInstalled")).ToShortDateString
                    ' DateDiff counts day boundaries crossed. For example, installed 10 days ago
                    ' gives 10 used and 11 left; after 25 days, Math.Max keeps the days left at 0
                    ' instead of -4.
                    Dim countdays As Integer = DateDiff(DateInterval.Day, CDate(.Item("DateInstalled")), Now)
                    txtDaysUsed.Text = countdays
                    txtDaysLeft.Text = Math.Max(0, 21 - countdays)
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
        ' This runs outside the Try, so the trial-end label and the disabled main window apply
        ' even when the record could not be read.
        lblTrialEnd.Visible = m_TrialEnd
        If m_TrialEnd Then frmMyChildren.Enabled = False
    End Sub

    Private Sub StoreKey(ByVal strKey As String)
        ' Only the row with LineCounter 1 is written.
        Dim cmdUpdate As New OleDbCommand("UPDATE MyRecord SET RegistrationKey = ? WHERE LineCounter = 1", ConKids)
        cmdUpdate.Parameters.AddWithValue("@RegistrationKey", strKey)
        cmdUpdate.ExecuteNonQuery()
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        Try
            Dim dsMyRec As New DataSet
            Dim daMyRec As New OleDbDataAdapter("SELECT * FROM MyRecord", ConKids)
            daMyRec.Fill(dsMyRec, "MyRecord")
            ' The current key is kept so it can be written back if the new one is rejected.
            Dim strOldKey As String = dsMyRec.Tables("MyRecord").Rows(0).Item("RegistrationKey").ToString

            ' The typed key is stored and the main window's record reloaded before
            ' MatchRegistration is called. A rejected key is then undone by the Else branch.
            StoreKey(Trim(txtKey.Text))
            frmMyChildren.LoadMyRec()
            ' AndAlso skips MatchRegistration for an empty key, so a blank entry always takes the
            ' wrong-key path.
            If Trim(txtKey.Text) <> "" AndAlso frmMyChildren.MatchRegistration() Then
                m_TrialEnd = False
                frmMyChildren.Enabled = True
                frmMyChildren.ToolStripMenuItem2.Enabled = False
                ' The message texts come from the language row that ShowText loaded into
                ' dsLanguage.
                MsgBox(dsLanguage.Tables("Language").Rows(0).Item("MsgRegistered").ToString, MsgBoxStyle.Information, Me.Text)
                ' m_TrialEnd is already False here, so FormClosed leaves the main window open.
                Me.Close()
            Else
                ' The old key is written back and reloaded, so the main window again holds the key
                ' it had before the click.
                StoreKey(strOldKey)
                frmMyChildren.LoadMyRec()
                Beep()
                MsgBox(dsLanguage.Tables("Language").Rows(0).Item("MsgWrongKey").ToString, MsgBoxStyle.Exclamation, Me.Text)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMail.Click
        With frmRegistration
            .txtDate.Text = strInstalled
            ' The unhashed disk signature goes to frmRegistration together with the derived
            ' software key and the install date.
            .txtSerial.Text = identifier("Win32_DiskDrive", "Signature")
            .txtCode.Text = strSoftwareKey
            .txtOS.Text = FindWindows()
            .Show()
        End With
    End Sub

    Private Sub frmRegister_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Without a valid key after the trial the program cannot be used. A disabled window
        ' does not take Close, so it is enabled only to be closed at once.
        If m_TrialEnd Then
            frmMyChildren.Enabled = True
            frmMyChildren.Close()
        End If
    End Sub
End Class
