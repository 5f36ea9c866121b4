' Implements a registration window that shows its captions in the user's language, falling back to
' English, and takes its colours from the single FormSetUp row. On load, ReadText fills the
' captions from the language connection, then ShowColors applies the colours from the main
' connection. When Send is clicked, the entered details become a plain-text mail that goes through
' SMTP to the supplier's system-response address. Only after the mail is sent does it write the
' name and address into MyRecord row 1 and close the form.
Imports System.Net.Mail
Imports System.Data.OleDb

Public Class frmRegistration
    ''' <summary>
    ''' Shared scratch SQL text that ShowColors, ReadText and btnSend_Click each overwrite before
    ''' use, so it holds no state between calls.
    ''' </summary>
    Dim strSql As String
    Dim intLanguage As Integer
    Dim daMyRec As OleDbDataAdapter
    ''' <summary>
    ''' dsMyRec stays Nothing until the first Send click loads MyRecord, then later clicks reuse
    ''' that cached copy.
    ''' </summary>
    Dim dsSupplier, dsMyRec, dsLanguage As DataSet


    Private Sub frmRegistration_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Any dataset that was never created is still Nothing, and Resume Next lets the remaining
        ' Dispose calls run after such a failure.
        On Error Resume Next
        dsMyRec.Dispose()
        dsSupplier.Dispose()
        dsLanguage.Dispose()
    End Sub
    ''' <summary>
    ''' Reads only the first FormSetUp row; SelectColors turns each stored colour string into a
    ''' control colour.
    ''' </summary>
    Private Sub ShowColors()
        Dim dsMyRecColor As DataSet
        Dim daMyRecColor As OleDbDataAdapter
        Dim strKidsForeColor, strTextForeColor As String
        Try

            strSql = "SELECT * FROM FormSetUp"
            daMyRecColor = New OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsMyRecColor = New DataSet()

            daMyRecColor.Fill(dsMyRecColor, "FormSetUp")
            ' With no FormSetUp row, every control keeps the colours set in the designer.
            If dsMyRecColor.Tables("FormSetUp").Rows.Count > 0 Then
                'FormBack color 
                strKidsForeColor = dsMyRecColor.Tables("FormSetUp").Rows(0).Item("FormBackColor").ToString
                strTextForeColor = dsMyRecColor.Tables("FormSetUp").Rows(0).Item("FormTextForeColor").ToString
                Me.BackColor = SelectColors(strKidsForeColor)
                Label1.ForeColor = SelectColors(strTextForeColor)
                Label2.ForeColor = SelectColors(strTextForeColor)
                Label3.ForeColor = SelectColors(strTextForeColor)
                Label4.ForeColor = SelectColors(strTextForeColor)
                Label5.ForeColor = SelectColors(strTextForeColor)
                Label6.ForeColor = SelectColors(strTextForeColor)
                Label7.ForeColor = SelectColors(strTextForeColor)
                Label8.ForeColor = SelectColors(strTextForeColor)
                Label9.ForeColor = SelectColors(strTextForeColor)
                Label10.ForeColor = SelectColors(strTextForeColor)
                Label11.ForeColor = SelectColors(strTextForeColor)
                Label12.ForeColor = SelectColors(strTextForeColor)
                Label13.ForeColor = SelectColors(strTextForeColor)
                Label14.ForeColor = SelectColors(strTextForeColor)
                Label15.ForeColor = SelectColors(strTextForeColor)

                Frame1.ForeColor = SelectColors(dsMyRecColor.Tables("FormSetUp").Rows(0).Item("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(dsMyRecColor.Tables("FormSetUp").Rows(0).Item("FrameBackgroundColor").ToString)
                btnSend.ForeColor = SelectColors(dsMyRecColor.Tables("FormSetUp").Rows(0).Item("ButtonForeColor").ToString & "")
                ' The button picture comes from the main form's picture box, so this form depends
                ' on frmMyChildren existing.
                btnSend.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the caption row whose MyLanguage, compared as text, equals MasterKid.m_FileExt, and
    ''' copies its columns into the form title, labels, frame and button.
    ''' </summary>
    Private Sub ReadText()

        Dim daLang As OleDbDataAdapter
        Dim dsLang As DataSet
        Dim dtrLang As DataRow

        Try

            strSql = "SELECT * FROM frmRegistration WHERE CStr(MyLanguage) = ?"
            daLang = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
            ' OleDb binds parameters by position to the ? placeholders, so the name given here
            ' plays no part in the match.
            daLang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt)
            dsLang = New DataSet()

            daLang.Fill(dsLang, "Language")
            ' A language with no row falls back to the row whose MyLanguage is "English", written
            ' as a double-quoted literal in the SQL.
            If dsLang.Tables("Language").Rows.Count <= 0 Then
                'Try the English one
                strSql = "SELECT * FROM frmRegistration WHERE CStr(MyLanguage) ="
                strSql &= Chr(34) & "English" & Chr(34)
                daLang = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                dsLang = New DataSet()
                daLang.Fill(dsLang, "Language")
            End If

            ' If neither lookup found a row, Rows(0) throws, the catch below prints it, and the
            ' captions keep their designer text.
            dtrLang = dsLang.Tables("Language").Rows(0)

            Me.Text = dtrLang.Item("Form").ToString
            Label1.Text = dtrLang.Item("label1").ToString
            Label2.Text = dtrLang.Item("label2").ToString
            Label3.Text = dtrLang.Item("label3").ToString
            Label4.Text = dtrLang.Item("label4").ToString
            Label5.Text = dtrLang.Item("label5").ToString
            Label6.Text = dtrLang.Item("label6").ToString
            Label7.Text = dtrLang.Item("label7").ToString
            Label8.Text = dtrLang.Item("label8").ToString
            Label9.Text = dtrLang.Item("label9").ToString
            Label10.Text = dtrLang.Item("label10").ToString
            Label11.Text = dtrLang.Item("label11").ToString
            Label12.Text = dtrLang.Item("label12").ToString
            Label13.Text = dtrLang.Item("label13").ToString
            Label14.Text = dtrLang.Item("label14").ToString
            Label15.Text = dtrLang.Item("label15").ToString
            Frame1.Text = dtrLang.Item("Frame1").ToString

            btnSend.Text = dtrLang.Item("btnSend").ToString

            dtrLang = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Captions are set before colours; each helper catches and prints its own errors, so a failure
    ''' in one does not stop the other.
    ''' </summary>
    Private Sub frmRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReadText()
            ShowColors()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The mail is built first, then sent, then MyRecord is updated, so a failed send leaves the
    ''' database unchanged.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim strMessage As String
        Dim dsSupplier As DataSet
        Dim daSupplier As OleDbDataAdapter
        Dim objMail As MailMessage
        Dim objSMTP As SmtpClient
        Dim cmdUpdate As OleDb.OleDbCommand
        Dim strSMTPserver As String
        Try

            ' Each field label is padded with spaces to a common width so the values line up in a
            ' fixed-width mail reader.
            strMessage = "The MyChildren_Net registration form" & vbNewLine & vbNewLine
            strMessage = strMessage & "User Name:                   " & _
             Microsoft.VisualBasic.ControlChars.Tab & Microsoft.VisualBasic.ControlChars.Tab & _
             Trim(txtFirstName.Text) & " " & Trim(txtLastName.Text) & ControlChars.CrLf
            strMessage = strMessage & "Address:                     " & _
             Trim(txtAddress1.Text) & ControlChars.CrLf
            strMessage = strMessage & "                             " & _
             Trim(txtAddress2.Text) & ControlChars.CrLf
            strMessage = strMessage & "Zip Code:                    " & _
             Trim(txtZip.Text) & ControlChars.CrLf
            strMessage = strMessage & "Town:                        " & _
             Trim(txtTown.Text) & ControlChars.CrLf
            strMessage = strMessage & "County:                      " & _
             Trim(txtCounty.Text) & ControlChars.CrLf
            strMessage = strMessage & "Country:                     " & _
             Trim(txtCountry.Text) & ControlChars.CrLf
            strMessage = strMessage & "Email address:               " & _
             Trim(txtMail.Text) & ControlChars.CrLf & ControlChars.CrLf
            strMessage = strMessage & "Program Installation Date:   " & _
             txtDate.Text & ControlChars.CrLf
            strMessage = strMessage & "Disk Serial No.:             " & _
             Trim(txtSerial.Text) & ControlChars.CrLf
            strMessage = strMessage & "Software Code:               " & _
             Trim(txtCode.Text) & ControlChars.CrLf
            strMessage = strMessage & "Windows OS Version:          " & _
             Trim(txtOS.Text) & ControlChars.CrLf & ControlChars.CrLf

            strMessage = strMessage & "Any extra information you wish to submit:" & _
             ControlChars.CrLf
            ' The extra text goes in untrimmed, so any line breaks the user typed are kept in the
            ' mail.
            strMessage = strMessage & txtExtra.Text & ControlChars.CrLf & ControlChars.CrLf

            ' The checkbox state is reported as a literal Yes or No line at the end of the body.
            If chkInfo.Checked Then
                strMessage = strMessage & "Send me regular E-mail information: Yes" & ControlChars.CrLf
            Else
                strMessage = strMessage & "Send me regular E-mail information: No" & ControlChars.CrLf
            End If
            'Get the supplier info
            strSql = "SELECT * FROM Supplier"
            daSupplier = New OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsSupplier = New DataSet()

            daSupplier.Fill(dsSupplier, "Supplier")

            objMail = New MailMessage

            ' MyRecord is loaded once per form instance and kept in the field, which FormClosed
            ' later disposes.
            If dsMyRec Is Nothing Then
                daMyRec = New OleDbDataAdapter("SELECT * FROM MyRecord", MasterKid.ConKids)
                dsMyRec = New DataSet()
                daMyRec.Fill(dsMyRec, "MyRecord")
            End If

            ' An empty or null SMTPserver falls back to the supplier's server.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("SMPTServerName").ToString <> "" Then
                strSMTPserver = dsMyRec.Tables("MyRecord").Rows(0).Item("SMPTServerName").ToString
            Else
                strSMTPserver = CStr(dsSupplier.Tables("Supplier").Rows(0).Item("SupplierSMTPServer"))
            End If
            ' Sender and recipient are the same supplier address, so the mail is addressed to the
            ' supplier itself.
            objMail.From = New MailAddress( _
            dsSupplier.Tables("Supplier").Rows(0).Item("SupplierEmailSysResponse").ToString)
            objMail.To.Add(New MailAddress(dsSupplier.Tables("Supplier").Rows(0).Item("SupplierEmailSysResponse").ToString))


            objMail.Subject = "MyChildren_Net Registration"
            objMail.Body = strMessage
            objMail.IsBodyHtml = False
            objMail.Priority = MailPriority.Normal


            ' The SmtpClient is given only a host name, so it uses its default port and settings.
            objSMTP = New SmtpClient(strSMTPserver)

            ' If Send throws, control jumps to the catch, the UPDATE is skipped and the form stays
            ' open for another try.
            objSMTP.Send(objMail)

            cmdUpdate = New OleDb.OleDbCommand("Select * from MyRecord")
            cmdUpdate.Connection = MasterKid.ConKids
            ' The placeholder order here must match the order of the AddWithValue calls below,
            ' since OleDb matches parameters by position.
            cmdUpdate.CommandText = "UPDATE MyRecord SET FirstName = ?,[LastName] = ?,[Adress1] = ?,[Adress2] = ?,[Zip] = ?,[Town] = ?,[County] = ?,[Country] = ?,[MailAdresse] = ? " & _
                                           "WHERE [RecID] = ?"
            cmdUpdate.Parameters.AddWithValue("@FirstName", Trim(txtFirstName.Text))
            cmdUpdate.Parameters.AddWithValue("@LastName", Trim(txtLastName.Text))
            cmdUpdate.Parameters.AddWithValue("@Adress1", Trim(txtAddress1.Text))
            cmdUpdate.Parameters.AddWithValue("@Adress2", Trim(txtAddress2.Text))
            cmdUpdate.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
            cmdUpdate.Parameters.AddWithValue("@Town", Trim(txtTown.Text))
            cmdUpdate.Parameters.AddWithValue("@County", Trim(txtCounty.Text))
            cmdUpdate.Parameters.AddWithValue("@Country", Trim(txtCountry.Text))
            cmdUpdate.Parameters.AddWithValue("@MailAdresse", Trim(txtMail.Text))
            ' Only the MyRecord row with RecID 1 is updated; if that row is missing,
            ' ExecuteNonQuery changes nothing and raises no error.
            cmdUpdate.Parameters.AddWithValue("@RecID", 1)
            cmdUpdate.ExecuteNonQuery()

            ' The form closes only after both the mail and the update succeed; any exception shows
            ' a message box and leaves the entered data in place.
            Me.Close()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
    End Sub
End Class
