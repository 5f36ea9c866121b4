' Lets the user type a message and mail it to the address stored in the MyRecord table. On load,
' the form reads MyRecord, then takes its captions from the language database and its colours from
' FormSetUp. Only the MyRecord step must succeed, or the form closes. Pressing Send picks the
' delivery path from the UseOutlook flag of the first MyRecord row. That path is either Outlook
' automation or a direct SMTP message whose server comes from MyRecord, or else from Supplier. The
' form closes after a successful send and after a failure, showing a message box either way.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmWriteToMe
	Inherits System.Windows.Forms.Form
	Dim strSql As String
	Dim dsSupplier As DataSet
    Dim dsMyRecord As DataSet
    Dim dsLanguage As DataSet
	Dim gstrSMTPserver As String
	Dim gstrCurrPath As String
	Dim gstrSenderMail As String
	Dim gstrSenderName As String
	Dim gstrSenderIP As String
	Dim gintSpamWarn As Short
	Dim gblnContactChanged As Boolean
	Dim gblnFormChange As Boolean
	Dim gstrContacts() As String 'for maillist
	Dim retVal As Short 'for mail
	Dim txtSubject As String
	Dim se_message_text As String
	Dim txtEmailTo As String
	
	
	''' <summary>
	''' Only the first FormSetUp row is used, and with no rows the designer colours stay. Any error
	''' is only printed to the debug output, so colours set before a failing line are kept and the
	''' rest stay as designed.
	''' </summary>
	Private Sub ShowColors()
		Try
			
			strSql = "SELECT * FROM FormSetUp"
			
			Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
			Dim ds As DataSet = New DataSet
			da.Fill(ds, "FormSetUp")
			
			If ds.Tables("FormSetUp").Rows.Count > 0 Then
				Dim dr As DataRow = ds.Tables("FormSetUp").Rows(0)
				
				
				Me.BackColor = SelectColors(dr("FormBackColor").ToString)
				Label1.ForeColor = SelectColors(dr("FormTextForeColor").ToString)
				Me.cmdSend.ForeColor = SelectColors(dr("ButtonForeColor").ToString & "")
				' The Send button shows the same image as picButtonBackPicture on frmMyChildren.
				Me.cmdSend.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
				
				
				
				dr = Nothing
				
			End If
			
		Catch ex As Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	
	
	Private Sub ShowText()
		Try
			
			' m_FileExt & "" turns a Nothing value into an empty string, so the parameter is never
			' null. OleDb binds ? placeholders by position, so the parameter name is not matched
			' to the column.
			strSql = "SELECT * FROM frmWriteToMe WHERE CStr(MyLanguage) = ?"
			
			Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
			da.SelectCommand.Parameters.AddWithValue("MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")
			
            ' When the current language has no caption row, the English row is fetched instead. If
            ' that is also missing, Rows(0) throws, the error is only printed, and the designer
            ' captions stay.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmWriteToMe WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
				
                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")
            End If
			
            Dim dr As DataRow = dsLanguage.Tables("Language").Rows(0)
			
			Me.Text = dr("Form").ToString
			Me.Label1.Text = dr("Label1").ToString
			Me.cmdSend.Text = dr("cmdSend").ToString
			
            dr = Nothing
			
		Catch ex As Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	
	''' <summary>
	''' LoadMyRec must run before Send can be pressed, because cmdSend_Click reads dsMyRecord. A
	''' LoadMyRec failure is passed on to the Load handler. ShowText and ShowColors catch their own
	''' errors, so a failure there keeps the designer captions and colours and the form stays open.
	''' </summary>
	Private Sub Me_Activate()
		LoadMyRec()
		ShowText()
		ShowColors()
	End Sub
	
	''' <summary>
	''' Loads every MyRecord row, although only row 0 is read later. Unlike ShowText and ShowColors
	''' it rethrows, so a database failure here reaches the Load handler and closes the form.
	''' </summary>
	Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRecord = New DataSet
            da.Fill(dsMyRecord, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Throw
        End Try
	End Sub
	
	''' <summary>
	''' LoadMyRec is the only step of Me_Activate that lets errors out, so this handler shows that
	''' message and closes the form rather than leave it open without MyRecord data.
	''' </summary>
	Private Sub frmWriteToMe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			Me_Activate()
		Catch 
			Beep()
			MsgBox(Err.Description, MsgBoxStyle.Critical, "Load Form")
			Err.Clear()
			Me.Close()
		End Try
	End Sub
	
	
	''' <summary>
	''' Every setting read here comes from row 0 of MyRecord. An empty table, or a NULL UseOutlook
	''' value that CBool cannot convert, throws and ends in the catch below. Supplier is read on
	''' every press, though only the SMTP path uses it.
	''' </summary>
	Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
		Dim dsSupplier As DataSet
		Dim da As OleDb.OleDbDataAdapter
		Dim myOutlook As Microsoft.Office.Interop.Outlook.Application
		Dim myNamespace As Microsoft.Office.Interop.Outlook.NameSpace
		Dim mySentFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
		Dim myMailItem As Microsoft.Office.Interop.Outlook._MailItem 'Declare and instance of the MailItem object
		Dim strServer As String
		
		Try
			
            'Check if the email is sent from Outlook or Direct
            strSql = "SELECT * from Supplier"
            da = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsSupplier = New DataSet
            da.Fill(dsSupplier, "Supplier")

            If CBool(dsMyRecord.Tables("MyRecord").Rows(0)("UseOutlook")) Then

                ' Outlook is made from its ProgId at run time. If it is not registered,
                ' CreateObject throws and no mail is sent.
                myOutlook = CreateObject("Outlook.Application")
                myNamespace = myOutlook.GetNamespace("MAPI")
                ' Logon arguments: no profile or password, show the profile dialog, and start a
                ' new session.
                myNamespace.Logon(, , True, True)
                myMailItem = myOutlook.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
                ' The sent copy is kept in the default Sent Mail folder of the logged-on profile.
                mySentFolder = myNamespace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderSentMail)
                myMailItem.Subject = "From a MyChildren user"
                myMailItem.Body = txtBody.Text
                myMailItem.To = dsMyRecord.Tables("MyRecord").Rows(0)("SupplierEmail").ToString
                myMailItem.SaveSentMessageFolder = mySentFolder
                myMailItem.Send()


            Else


                Using mail As New System.Net.Mail.MailMessage

                ' A server name stored in MyRecord wins. Otherwise (NULL or empty) the first
                ' Supplier row supplies it, so Supplier then needs at least one row.
                If dsMyRecord.Tables("MyRecord").Rows(0)("SMPTServerName").ToString <> "" Then
                    strServer = dsMyRecord.Tables("MyRecord").Rows(0)("SMPTServerName").ToString()
                Else
                    strServer = dsSupplier.Tables("Supplier").Rows(0)("SupplierSMTPServer").ToString
                End If

                ' MailAddress throws on an empty or malformed EMail or SupplierEmail value, so
                ' nothing is sent and control lands in the catch.
                mail.From = New System.Net.Mail.MailAddress(dsMyRecord.Tables("MyRecord").Rows(0)("EMail").ToString)
                mail.To.Add(New System.Net.Mail.MailAddress(dsMyRecord.Tables("MyRecord").Rows(0)("SupplierEmail").ToString))
                mail.Subject = "Mail from MyChildren_Net customer"
                mail.Body = txtBody.Text
                mail.IsBodyHtml = False
                mail.Priority = System.Net.Mail.MailPriority.Normal

                ' The client is built from a host name only, so no credentials are set here. The
                ' Using blocks dispose the client and the message even when Send throws.
                Using mailclient As New System.Net.Mail.SmtpClient(strServer)
                    mailclient.Send(mail)
                End Using
                End Using

            End If

            MsgBox("Mail Send !", MsgBoxStyle.Information, "")
            Me.Close()


		Catch ex As Exception
			
			' On any failure the message box shows the error text and the form still closes, so
			' the typed body is discarded and the user must reopen the form to retry.
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
			MsgBox(Err.Description, MsgBoxStyle.Information, "")
			Me.Close()
			
		End Try
	End Sub
End Class
