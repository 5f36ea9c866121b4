' Main MDI window of the program. On load it opens three Access databases in the application
' folder through the ACE OLE DB provider, then runs Me_Activate, which reads the MyRecord row
' (language, child, registration), copies every menu caption from the language database, applies
' stored background pictures and colours, and picks the trial, registration or update path. Menu
' handlers then open child forms in one of two ways: they close all MDI children and create a
' fresh form parented to this one, or they close the active children and show a default form
' instance on a chosen tab. State is shared through variables declared outside this class, such as
' the connections, m_Path and m_FileExt, and through this form's DataSet fields. Because of that,
' LoadMyRec must run before ReadText and MatchRegistration, and ReadText must run before anything
' reads dsLanguage.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Win32
Friend Class frmMyChildren
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, so each assignment in DownloadUpdate moves the Handles-bound size,
    ''' progress, completion and failure handlers below onto the new instance.
    ''' </summary>
    Private WithEvents _Downloader As WebFileDownloader

    ''' <summary>
    ''' Computed once when the form is constructed, by asking MasterKid.identifier for the
    ''' Win32_DiskDrive Signature value. MatchRegistration builds the expected registration key from
    ''' this text, so the comparison depends on the value read on the running machine.
    ''' </summary>
    Private hdSerial As String = MasterKid.identifier("Win32_DiskDrive", "Signature")
    Private boolFirst As Boolean = True

    ''' <summary>
    ''' Scratch buffer reused for every SQL statement and, in MyChildren_Load, for the connection
    ''' strings. Each method assigns it before use, so it carries nothing meaningful between calls.
    ''' </summary>
    Private strSql As String = ""

    Private curPicture As Bitmap

    Private abBytes() As Byte
    Private memStream As MemoryStream

    ''' <summary>
    ''' Holds the MyRecord table filled by LoadMyRec. Me_Activate and MatchRegistration read row 0
    ''' from it, so both drop into their catch blocks if LoadMyRec has not filled it with at least
    ''' one row.
    ''' </summary>
    Private dsMyRec As DataSet
    Private daMyRec As OleDbDataAdapter
    ''' <summary>
    ''' Replaced by each SelectBackPicture call and read straight afterwards by ShowColors, which
    ''' always takes row 0 of the most recent query.
    ''' </summary>
    Private dsButtonPictures As DataSet
    ''' <summary>
    ''' Localised caption row set by ReadText. CheckForUpdates reads its MsgUpdate column and
    ''' Me_Activate its Form column, so ReadText has to run before either of them.
    ''' </summary>
    Private dsLanguage As DataSet

    ''' <summary>
    ''' Downloads a three-line version file (major, minor and revision, one per line) from the
    ''' address in My.Settings.UpdateAddress into the program folder, then compares it with this
    ''' assembly's version. Any failure, such as an unreachable server or a line that does not
    ''' convert to Integer, lands in the catch block. That block deletes the local copy and only
    ''' prints to the debug output, so the user sees nothing.
    ''' </summary>
    Private Sub CheckForUpdates()
        Dim ok As Boolean = False
        Dim dbURL As String = m_Path & "\MyChildren_updates.txt"
        ' Removes a copy left by an earlier run, so the File.Exists test after the download only
        ' succeeds when a fresh file was written.
        If File.Exists(dbURL) Then Kill(dbURL)
        Try
            ' Passes the user name anonymous with an empty password. The target path is the same
            ' path held in dbURL.
            My.Computer.Network.DownloadFile(My.Settings.UpdateAddress & "MyChildren_updates.txt", m_Path & "\MyChildren_updates.txt", "anonymous", "")
            If File.Exists(dbURL) Then
                Dim MajorOwn As Integer
                Dim MinorOwn As Integer
                Dim RevisionOwn As Integer
                Dim NetMajor As Integer
                Dim NetMinor As Integer
                Dim NetRevision As Integer

                Dim objReader As New StreamReader(dbURL)
                ' Each ReadLine result is converted implicitly to Integer. A missing line (Nothing
                ' becomes 0) leaves that part at zero, while non-numeric text throws and is
                ' handled by the catch.
                NetMajor = objReader.ReadLine
                NetMinor = objReader.ReadLine
                NetRevision = objReader.ReadLine

                MajorOwn = My.Application.Info.Version.Major
                MinorOwn = My.Application.Info.Version.Minor
                RevisionOwn = My.Application.Info.Version.Revision

                ' Lexicographic comparison: a higher major version wins outright, minor only
                ' counts when the majors tie, and revision only when both tie. Example: remote
                ' 2.1.0 against own 2.0.9 is an update because minor 1 > 0, despite the lower
                ' revision. Remote 2.1.3 against own 2.1.5 is not an update.
                If NetMajor > MajorOwn Then
                    ok = True
                ElseIf NetMajor = MajorOwn Then
                    If NetMinor > MinorOwn Then
                        ok = True
                    ElseIf NetMinor = MinorOwn Then
                        If NetRevision > RevisionOwn Then
                            ok = True
                        End If
                    End If
                End If
                If ok Then
                    ' The prompt text comes from the MsgUpdate column of the current language row,
                    ' and the form's title is reused as the caption.
                    Dim result As Integer = MessageBox.Show(dsLanguage.Tables("Language").Rows(0).Item("MsgUpdate").ToString, Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    ' No and Cancel both skip the update window.
                    If result = DialogResult.Yes Then
                        ' Uses the default frmUpdate instance and appends both version triples to
                        ' its text. The download button is disabled and chkFromfrmMyChildren is
                        ' checked to mark the opening path; ToolStripMenuItem3_Click sets the same
                        ' box to False.
                        With frmUpdate
                            .Text1.Text = .Text1.Text & vbCrLf & vbCrLf & "Yours MyChildren_Net edition data:" & vbCrLf & "Major: " & MajorOwn & "     Minor: " & MinorOwn & "     Revision: " & RevisionOwn & vbCrLf & vbCrLf & "The net MyChildren edition data:" & vbCrLf & "Major: " & NetMajor & "     Minor: " & NetMinor & "     Revision: " & NetRevision & vbCrLf
                            .btnDownload.Enabled = False
                            .chkFromfrmMyChildren.Checked = True
                            .Show()
                        End With

                    End If
                End If

            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            ' Removes whatever was written before the failure, so the next run starts without a
            ' stale file.
            If File.Exists(dbURL) Then Kill(dbURL)
        End Try
    End Sub

    ''' <summary>
    ''' Scans the ToRemember rows and shows the alarm window for the first row whose date is
    ''' tomorrow. It subtracts one day from WhenToRember and compares that result's day, month and
    ''' year with today's. Example: a row stored for the 10th gives the 9th, so the alarm appears
    ''' when the program loads on the 9th. A row for the 1st of a month matches on the last day of
    ''' the previous month, because DateAdd rolls the month and year. Returns True after the first
    ''' match, so later matching rows are not shown. Returns False when nothing matches, the table
    ''' is empty or the query fails.
    ''' </summary>
    Private Function CheckToRemember() As Boolean
        Dim DayAdd As Date
        Dim intDay As Integer
        Dim intMonth As Integer
        Dim intYear As Integer
        Dim strDateTypeDate As String
        Dim strDateTypeStr As String
        Try
            strSql = "SELECT * FROM ToRemember"
            Dim dsRemember As New DataSet
            Dim daRemember As New OleDbDataAdapter(strSql, ConKids)
            daRemember.Fill(dsRemember, "ToRemember")
            If dsRemember.Tables("ToRemember").Rows.Count > 0 Then
                For x As Integer = 0 To dsRemember.Tables("ToRemember").Rows.Count - 1
                    ' A null or non-date WhenToRember cannot be converted for DateAdd. The
                    ' resulting exception ends the whole scan through the catch, returning False.
                    DayAdd = DateAdd(DateInterval.Day, -1, dsRemember.Tables("ToRemember").Rows(x).Item("WhenToRember"))
                    intDay = DateAndTime.Day(DayAdd)
                    intMonth = DateAndTime.Month(DayAdd)
                    intYear = DateAndTime.Year(DayAdd)

                    ' Today's parts are read again on each iteration. Comparing the three parts
                    ' separately ignores the time of day on both sides.
                    Dim Nowday As Integer = DateAndTime.Day(Now)
                    Dim Nowmonth As Integer = DateAndTime.Month(Now)
                    Dim NowYear As Integer = DateAndTime.Year(Now)

                    If intYear = NowYear Then
                        If intMonth = Nowmonth Then
                            If intDay = Nowday Then
                                ' Fills the default frmAlarm instance with the row's key,
                                ' formatted date, purpose and reminder text before showing it.
                                With frmAlarm
                                    .txtAlarmID.Text = CLng(dsRemember.Tables("ToRemember").Rows(x).Item("LineCounter"))
                                    .txtDateAlarm.Text = CDate(dsRemember.Tables("ToRemember").Rows(x).Item("WhenToRember")).ToShortDateString
                                    .txtPurpose.Text = dsRemember.Tables("ToRemember").Rows(x).Item("Purpose").ToString
                                    .txtEvent.Text = dsRemember.Tables("ToRemember").Rows(x).Item("ToRemember").ToString
                                    .Show()
                                End With
                                Return True
                            End If
                        End If
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Loads the ButtonPictures row with the given ID into the shared dsButtonPictures field and
    ''' reports whether a row came back. The ID is written into the SQL text between double quotes,
    ''' and the column is converted with CLng on the database side. Any error returns False instead
    ''' of throwing, so ShowColors treats a failed query like a missing picture.
    ''' </summary>
    Private Function SelectBackPicture(ByVal PicId As Long) As Boolean
        Try
            strSql = "SELECT * FROM ButtonPictures WHERE CLng(ButtonPictureID) ="
            strSql = strSql & """" & PicId & """"
            dsButtonPictures = New DataSet
            Dim da As New OleDbDataAdapter(strSql, ConKids)
            da.Fill(dsButtonPictures, "ButtonPictures")
            If dsButtonPictures.Tables("ButtonPictures").Rows.Count > 0 Then Return True

            Return False
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads row 0 of FormSetUp and applies up to three stored pictures: one behind the main menu,
    ''' one kept in picButtonBackPicture, and one behind the status strip. A picture ID of 0 means
    ''' none. For each non-zero ID, the bytes come through SelectBackPicture, are decoded, copied
    ''' into a Bitmap, passed to StretchSourcePictureFromPicture, and written as a file in the
    ''' application folder. The menu and status text colours from FormTextForeColor are applied only
    ''' when the matching picture loads. Failures are only printed to the debug output.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim da As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            da.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    Dim strBackgroundcolor As String = .Item("FormBackColor").ToString
                    Dim strForecolor As String = .Item("FormTextForeColor").ToString
                    Dim bolImage As Boolean
                    ' CLng on a null ID throws, which skips all remaining sections through the
                    ' outer catch. Unlike the other two sections, a zero ID here has no Else
                    ' branch, so the menu picture box keeps whatever image it already had.
                    If CLng(.Item("ToolStrip1PictureID")) <> 0 Then

                        bolImage = SelectBackPicture(.Item("ToolStrip1PictureID"))
                        If bolImage Then
                            Dim dr As DataRow
                            dr = dsButtonPictures.Tables("ButtonPictures").Rows(0)
                            Dim ab As Byte()
                            Dim ms As IO.MemoryStream
                            Dim img As Image
                            ' Image.FromStream needs its stream for as long as the image is used.
                            ' Copying into a new Bitmap before ms.Close gives a picture that no
                            ' longer depends on the stream, which is why the copy is assigned to
                            ' the box.
                            ab = CType(dr("ButtonPicture"), Byte())
                            ms = New IO.MemoryStream(ab)
                            img = Image.FromStream(ms)
                            picToolstripBackPicture.Image = img
                            Dim curPicture As Bitmap
                            curPicture = New Bitmap(img)
                            ms.Close()
                            picToolstripBackPicture.Image = curPicture
                            picToolstripBackPicture.Refresh()
                            ' StretchSourcePictureFromPicture runs after the copy is assigned. The
                            ' saved file and the menu background are then taken from the box's
                            ' Image, so they reflect whatever that call left there.
                            StretchSourcePictureFromPicture(curPicture, picToolstripBackPicture)
                            ' Overwrites ToolStripPicture.jpg in the application folder on every
                            ' call that finds a picture.
                            picToolstripBackPicture.Image.Save(IO.Path.Combine(My.Application.Info.DirectoryPath, "ToolStripPicture.jpg"))
                            Me.MainMenu1.BackgroundImage = picToolstripBackPicture.Image
                            ' SelectColors turns the stored colour text into the colour given to
                            ' each top-level menu, so every listed menu receives the same
                            ' foreground colour.
                            Me.mnuFiles.ForeColor = SelectColors(strForecolor)
                            mnuPregnancy.ForeColor = SelectColors(strForecolor)
                            mnuBirth.ForeColor = SelectColors(strForecolor)
                            mnuBaptism.ForeColor = SelectColors(strForecolor)
                            mnuInfant.ForeColor = SelectColors(strForecolor)
                            mnuChildhood.ForeColor = SelectColors(strForecolor)
                            mnuDatabase.ForeColor = SelectColors(strForecolor)
                            ToolStripMenuItem48.ForeColor = SelectColors(strForecolor)
                            mnuHelp.ForeColor = SelectColors(strForecolor)

                        Else
                            picToolstripBackPicture.Image = Nothing
                        End If
                    End If
                    ' The button picture is kept only in picButtonBackPicture and
                    ' ButtonPicture.jpg. A zero ID or a missing row clears the box.
                    If CLng(.Item("ButtonPictureID")) <> 0 Then

                        bolImage = SelectBackPicture(.Item("ButtonPictureID"))
                        If bolImage Then
                            Dim dr As DataRow
                            dr = dsButtonPictures.Tables("ButtonPictures").Rows(0)
                            Dim ab As Byte()
                            Dim ms As IO.MemoryStream
                            Dim img As Image
                            ab = CType(dr("ButtonPicture"), Byte())
                            ms = New IO.MemoryStream(ab)
                            img = Image.FromStream(ms)
                            picButtonBackPicture.Image = img
                            Dim curPicture As Bitmap
                            curPicture = New Bitmap(img)
                            ms.Close()
                            picButtonBackPicture.Image = curPicture
                            picButtonBackPicture.Refresh()
                            StretchSourcePictureFromPicture(curPicture, picButtonBackPicture)
                            picButtonBackPicture.Image.Save(IO.Path.Combine(My.Application.Info.DirectoryPath, "ButtonPicture.jpg"))
                        Else
                            picButtonBackPicture.Image = Nothing
                        End If
                    Else
                        picButtonBackPicture.Image = Nothing
                    End If
                    ' The stretched status picture becomes the background of the strip and both
                    ' status labels. Their text then takes the stored foreground colour.
                    If CLng(.Item("StatusStrip1PictureID")) <> 0 Then

                        bolImage = SelectBackPicture(.Item("StatusStrip1PictureID"))
                        If bolImage Then
                            Dim dr As DataRow
                            dr = dsButtonPictures.Tables("ButtonPictures").Rows(0)
                            Dim ab As Byte()
                            Dim ms As IO.MemoryStream
                            Dim img As Image
                            ab = CType(dr("ButtonPicture"), Byte())
                            ms = New IO.MemoryStream(ab)
                            img = Image.FromStream(ms)
                            picStatusbackPicture.Image = img
                            Dim curPicture As Bitmap
                            curPicture = New Bitmap(img)
                            ms.Close()
                            picStatusbackPicture.Image = curPicture
                            picStatusbackPicture.Refresh()
                            StretchSourcePictureFromPicture(curPicture, picStatusbackPicture)
                            picStatusbackPicture.Image.Save(IO.Path.Combine(My.Application.Info.DirectoryPath, "StatusStripPicture.jpg"))
                            StatusBar1.BackgroundImage = picStatusbackPicture.Image
                            ToolStripStatusLabel1.BackgroundImage = picStatusbackPicture.Image
                            StatusBar1_Panel1.BackgroundImage = picStatusbackPicture.Image

                            ToolStripStatusLabel1.ForeColor = SelectColors(strForecolor)
                            StatusBar1_Panel1.ForeColor = SelectColors(strForecolor)

                        Else
                            picStatusbackPicture.Image = Nothing
                        End If
                    Else
                        picStatusbackPicture.Image = Nothing
                    End If
                End With
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the caption row for the language in m_FileExt from the frmMyChildren table of the
    ''' language database. It copies one column into the form title and into each menu item, with
    ''' column names matching control names. If a column is missing, Item throws and the captions
    ''' after it keep their current text.
    ''' </summary>
    Public Sub ReadText()
        Try
            strSql = "SELECT * FROM frmMyChildren WHERE CStr(MyLanguage) = ?"
            Dim da As New OleDbDataAdapter(strSql, ConKidLang)
            ' OLE DB parameters are matched by position to the ? placeholder, so the @MyLanguage
            ' name is only a label. A Nothing m_FileExt is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", If(m_FileExt, ""))
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")
            ' When no row matches the language, the query is repeated for English. If that also
            ' returns nothing, Rows(0) below throws and the catch leaves every caption unchanged.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmMyChildren WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                da = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")
            End If
            With dsLanguage.Tables("Language").Rows(0)
                ' Me_Activate later replaces this title with one that also includes the revision
                ' number.
                Me.Text = .Item("Form").ToString & " - " & "Version.: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

                mnuFiles.Text = .Item("mnuFiles").ToString
                Me.ToolStripMenuItem1.Text = .Item("ToolStripMenuItem1").ToString
                Me.ToolStripMenuItem2.Text = .Item("ToolStripMenuItem2").ToString
                Me.ToolStripMenuItem3.Text = .Item("ToolStripMenuItem3").ToString
                Me.ToolStripMenuItem4.Text = .Item("ToolStripMenuItem4").ToString
                Me.ToolStripMenuItem5.Text = .Item("ToolStripMenuItem5").ToString
                Me.ToolStripMenuItem6.Text = .Item("ToolStripMenuItem6").ToString
                mnuExit.Text = .Item("mnuExit").ToString
                mnuPregnancy.Text = .Item("mnuPregnancy").ToString
                mnuIamPregnant.Text = .Item("mnuIamPregnant").ToString
                mnuPregnancyControl.Text = .Item("mnuPregnancyControl").ToString
                mnuPregnancyNotes.Text = .Item("mnuPregnancyNotes").ToString
                mnuAntenatal.Text = .Item("mnuAntenatal").ToString
                mnuTerm.Text = .Item("mnuTerm").ToString
                mnuPregToRemember.Text = .Item("mnuPregToRemember").ToString
                mnuPregFaNotes.Text = .Item("mnuPregFaNotes").ToString
                mnuBirth.Text = .Item("mnuBirth").ToString
                mnuBirthRem.Text = .Item("mnuBirthRem").ToString
                mnuBirthThe.Text = .Item("mnuBirthThe").ToString
                mnuBirthDairy.Text = .Item("mnuBirthDairy").ToString
                mnuBirthAcq.Text = .Item("mnuBirthAcq").ToString
                mnuBirthLeaving.Text = .Item("mnuBirthLeaving").ToString
                mnuHome.Text = .Item("mnuHome").ToString
                mnuBirthPic.Text = .Item("mnuBirthPic").ToString
                mnuBirthVideo.Text = .Item("mnuBirthVideo").ToString
                mnuBirthPram.Text = .Item("mnuBirthPram").ToString
                mnuBirthWhenBorne.Text = .Item("mnuBirthWhenBorne").ToString
                mnuBirthFaNotes.Text = .Item("mnuBirthFaNotes").ToString
                mnuBaptism.Text = .Item("mnuBaptism").ToString
                mnuBapNames.Text = .Item("mnuBapNames").ToString
                mnuBapChrist.Text = .Item("mnuBapChrist").ToString
                mnuBapGodmother.Text = .Item("mnuBapGodmother").ToString
                mnuBapPic.Text = .Item("mnuBapPic").ToString
                mnuBapVideo.Text = .Item("mnuBapVideo").ToString
                mnuBapFaNotes.Text = .Item("mnuBapFaNotes").ToString
                mnuInfant.Text = .Item("mnuInfant").ToString
                mnuInfWeight.Text = .Item("mnuInfWeight").ToString
                mnuTeeth.Text = .Item("mnuTeeth").ToString
                mnuInfFirst.Text = .Item("mnuInfFirst").ToString
                mnuInfFood.Text = .Item("mnuInfFood").ToString
                mnuInfHealth.Text = .Item("mnuInfHealth").ToString
                mnuInfBooks.Text = .Item("mnuInfBooks").ToString
                mnuInfToys.Text = .Item("mnuInfToys").ToString
                mnuInfPic.Text = .Item("mnuInfPic").ToString
                mnuInfVideo.Text = .Item("mnuInfVideo").ToString
                mnuInfFaNotes.Text = .Item("mnuInfFaNotes").ToString
                mnuChildhood.Text = .Item("mnuChildhood").ToString
                mnuChildBirthDays.Text = .Item("mnuChildBirthDays").ToString
                mnuChildHealth.Text = .Item("mnuChildHealth").ToString
                mnuChildBooks.Text = .Item("mnuChildBooks").ToString
                mnuChildToys.Text = .Item("mnuChildToys").ToString
                mnuChildPic.Text = .Item("mnuChildPic").ToString
                mnuChildVideo.Text = .Item("mnuChildVideo").ToString
                mnuChildFaNotes.Text = .Item("mnuChildFaNotes").ToString
                mnuDatabase.Text = .Item("mnuDatabase").ToString
                mnuChildren.Text = .Item("mnuChildren").ToString
                mnuMidwife.Text = .Item("mnuMidwife").ToString
                mnuHoroscope.Text = .Item("mnuHoroscope").ToString
                ToolStripMenuItem7.Text = .Item("ToolStripMenuItem7").ToString
                ToolStripMenuItem8.Text = .Item("ToolStripMenuItem8").ToString
                mnuDatabaseCompact.Text = .Item("mnuDatabaseCompact").ToString
                ToolStripMenuItem48.Text = .Item("ToolStripMenuItem48").ToString
                ToolStripMenuItem49.Text = .Item("ToolStripMenuItem49").ToString
                ToolStripMenuItem50.Text = .Item("ToolStripMenuItem50").ToString
                CompleteMemoryBookToolStripMenuItem.Text = .Item("CompleteMemoryBookToolStripMenuItem").ToString
                CompleteMemoruBookSetUpToolStripMenuItem.Text = .Item("CompleteMemoruBookSetUpToolStripMenuItem").ToString
                mnuHelp.Text = .Item("mnuHelp").ToString
                mnuAbove.Text = .Item("mnuAbove").ToString
                mnuHelpFile.Text = .Item("mnuHelpFile").ToString
            End With
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills dsMyRec from MyRecord and copies row 0's screen language, child ID and child name into
    ''' the shared m_FileExt, m_ChildNo and m_ChildName variables. ReadText and other parts of the
    ''' program read these. The adapter stays in daMyRec. An empty table makes Rows(0) throw; the
    ''' catch only prints it, so any variable not yet assigned keeps its previous value.
    ''' </summary>
    Friend Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            daMyRec = New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            daMyRec.Fill(dsMyRec, "MyRecord")
            ' Trim removes stray spaces around the language name so it matches the MyLanguage
            ' values in ReadText's query and the names tested in mnuHelpFile_Click.
            m_FileExt = Trim(dsMyRec.Tables("MyRecord").Rows(0).Item("LanguageScreen").ToString)
            m_ChildNo = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")
            m_ChildName = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Derives the expected key from hdSerial in two rounds. Each round appends the fixed suffix,
    ''' passes the text to Hash and keeps only the first 16 characters; the second round starts from
    ''' the first round's result. Any exception, for example dsMyRec having no row, returns False,
    ''' which Me_Activate treats the same as a wrong key.
    ''' </summary>
    Friend Function MatchRegistration() As Boolean
        Try
            Dim strMatch As String = ""
            Dim strCode As String = ""
            strCode = hdSerial & "MyChildren_Net"
            strMatch = Strings.Left(Hash(strCode), 16)
            strCode = strMatch & "MyChildren_Net"
            strMatch = Strings.Left(Hash(strCode), 16)

            ' Both sides are trimmed before comparing, so spaces stored around the key do not
            ' cause a mismatch. An empty stored key never reaches this method from Me_Activate.
            If Trim(strMatch) = Trim(dsMyRec.Tables("MyRecord").Rows(0).Item("RegistrationKey").ToString) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function

	''' <summary>
	''' These handlers open a fresh form by first closing every open MDI child, then creating a new
	''' instance parented to this window, so only one section is open inside it at a time.
	''' MdiChildren returns an array, so closing forms inside the loop does not disturb the
	''' iteration. frm is the loop variable first and is then reassigned to the new form. Any
	''' exception is only written to the debug output.
	''' </summary>
	Public Sub mnuBirthPram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthPram.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFirstPram
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBirthWhenBorne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthWhenBorne.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmWhenIWasBorn
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	''' <summary>
	''' These handlers reuse a form: CloseActiveForm closes the open MDI children, then the default
	''' instance of the target form is switched to a given tab and shown. No MdiParent is assigned
	''' here. frmHealth is shared with mnuInfHealth_Click, which selects TabPage1 instead of
	''' TabPage2.
	''' </summary>
	Public Sub mnuChildHealth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildHealth.Click
		Me.CloseActiveForm()
		With frmHealth
			.Tab1.SelectedTab = .TabPage2
			.Show()
		End With
	End Sub
	Public Sub mnuChildren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildren.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmKids
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	''' <summary>
	''' frmHospital serves several Birth menu entries through its tabs: TabPage2 for mnuBirthAcq,
	''' TabPage3 for mnuBirthLeaving and TabPage4 here. mnuBirthDairy instead creates a new
	''' frmHospital on whichever tab it starts with.
	''' </summary>
	Public Sub mnuHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHome.Click
		Me.CloseActiveForm()
		With frmHospital
			.Tab1.SelectedTab = .TabPage4
			.Show()
		End With
	End Sub
	Public Sub mnuHoroscope_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHoroscope.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmHoroscope
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuInfHealth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfHealth.Click
		Me.CloseActiveForm()
		With frmHealth
			.Tab1.SelectedTab = .TabPage1
			.Show()
		End With
	End Sub
	''' <summary>
	''' The about window opens as a new MDI child, like the data forms, so it also closes whatever
	''' section was open.
	''' </summary>
	Public Sub mnuAbove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbove.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmAbout
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuAntenatal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAntenatal.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmAntenatal
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBapChrist_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapChrist.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmBaptism
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBapFaNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapFaNotes.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFathersNotesBaptism
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	''' <summary>
	''' Selects the tab by zero-based index, so index 1 is the second page in frmBaptism's tab
	''' order. mnuBapChrist_Click creates a separate new frmBaptism, while this handler uses the
	''' default instance.
	''' </summary>
	Public Sub mnuBapGodmother_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapGodmother.Click
		Me.CloseActiveForm()
		frmBaptism.Tab1.SelectedIndex = 1
		frmBaptism.Show()

	End Sub
	Public Sub mnuBapNames_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapNames.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmNames
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBapPic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapPic.Click
		Me.CloseActiveForm()
		With frmBaptism
			.Tab1.SelectedTab = .TabPage7
			.Show()
		End With
	End Sub
	''' <summary>
	''' frmVideo has one page per menu section: TabPage1 from mnuBirthVideo, TabPage2 here, TabPage3
	''' from mnuInfVideo and TabPage4 from mnuChildVideo.
	''' </summary>
	Public Sub mnuBapVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBapVideo.Click
		Me.CloseActiveForm()
		With frmVideo
			.Tab1.SelectedTab = .TabPage2
			.Show()
		End With
	End Sub
	Public Sub mnuBirthAcq_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthAcq.Click
		Me.CloseActiveForm()
		With frmHospital
			.Tab1.SelectedTab = .TabPage2
			.Show()
		End With
	End Sub
	Public Sub mnuBirthDairy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthDairy.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmHospital
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBirthFaNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthFaNotes.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFathersNotesBirth
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBirthLeaving_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthLeaving.Click
		Me.CloseActiveForm()
		With frmHospital
			.Tab1.SelectedTab = .TabPage3
			.Show()
		End With
	End Sub
	''' <summary>
	''' frmPictures pages: TabPage1 here, TabPage2 from mnuInfPic and TabPage3 from mnuChildPic.
	''' </summary>
	Public Sub mnuBirthPic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthPic.Click
		Me.CloseActiveForm()
		With frmPictures
			.Tab1.SelectedTab = .TabPage1
			.Show()
		End With
	End Sub
	''' <summary>
	''' mnuPregToRemember_Click opens the same frmRemember form through an identical handler, so
	''' both menus lead to one form.
	''' </summary>
	Public Sub mnuBirthRem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthRem.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmRemember
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBirthThe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthThe.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmBirth
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuBirthVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirthVideo.Click
		Me.CloseActiveForm()
		With frmVideo
			.Tab1.SelectedTab = .TabPage1
			.Show()
		End With
	End Sub
	''' <summary>
	''' Shows the default frmBirthDates without selecting any tab.
	''' </summary>
	Public Sub mnuChildBirthDays_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildBirthDays.Click
		Me.CloseActiveForm()
		frmBirthDates.Show()

	End Sub
	''' <summary>
	''' frmBooks is shared with mnuInfBooks_Click, which selects TabPage1 instead of TabPage2.
	''' </summary>
	Public Sub mnuChildBooks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildBooks.Click
		Me.CloseActiveForm()
		With frmBooks
			.Tab1.SelectedTab = .TabPage2
			.Show()
		End With
	End Sub
	Public Sub mnuChildFaNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildFaNotes.Click
		Me.CloseActiveForm()
		frmFathersNotesChild.Show()

	End Sub
	Public Sub mnuChildPic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildPic.Click
		Me.CloseActiveForm()
		With frmPictures
			.Tab1.SelectedTab = .TabPage3
			.Show()
		End With
	End Sub
	''' <summary>
	''' frmToys names its tab control TabControl1 rather than Tab1. TabPage2 is chosen here and
	''' TabPage1 from mnuInfToys_Click.
	''' </summary>
	Public Sub mnuChildToys_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildToys.Click
		Me.CloseActiveForm()
		With frmToys
			.TabControl1.SelectedTab = .TabPage2
			.Show()
		End With
	End Sub
	Public Sub mnuChildVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChildVideo.Click
		Me.CloseActiveForm()
		With frmVideo
			.Tab1.SelectedTab = .TabPage4
			.Show()
		End With
	End Sub
	Public Sub mnuIamPregnant_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuIamPregnant.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmIamPregnant
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuInfBooks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfBooks.Click
		Me.CloseActiveForm()
		With frmBooks
			.Tab1.SelectedTab = .TabPage1
			.Show()
		End With
	End Sub
	Public Sub mnuInfFaNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfFaNotes.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFathersNotesInfancy
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuInfFirst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfFirst.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFirstTimes
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuInfFood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfFood.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFoodHabits
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuInfToys_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfToys.Click
		Me.CloseActiveForm()
		With frmToys
			.TabControl1.SelectedTab = .TabPage1
			.Show()
		End With
	End Sub
	Public Sub mnuInfVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfVideo.Click
		Me.CloseActiveForm()
		With frmVideo
			.Tab1.SelectedTab = .TabPage3
			.Show()
		End With
	End Sub
	Public Sub mnuInfWeight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfWeight.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmWeightLength
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	''' <summary>
	''' Closes MDI children one at a time through ActiveMdiChild until none is active. When
	''' ActiveMdiChild is Nothing, the Close call throws a NullReferenceException, and the catch
	''' ends the loop. Any other exception thrown by Close also ends the loop, leaving the remaining
	''' children open.
	''' </summary>
	Public Sub CloseActiveForm()
		Dim boolMdiChild As Boolean
		boolMdiChild = True
		Do While boolMdiChild
			Try
				Me.ActiveMdiChild.Close()
			Catch
				boolMdiChild = False
			End Try
		Loop 
	End Sub
    ''' <summary>
    ''' Startup sequence run from MyChildren_Load: LoadMyRec, ReadText and ShowColors in that order,
    ''' because ReadText needs m_FileExt from LoadMyRec. It then sets the number format, rewrites
    ''' the title with the full version, and picks the licensing path from the MyRecord row. An
    ''' empty key with a valid install date shows frmRegister. An empty key without a date shows
    ''' frmFirstScreen. A stored key that fails MatchRegistration disables this window and shows
    ''' frmRegister. A matching key disables the register menu entry and checks for updates.
    ''' </summary>
    Private Sub Me_Activate()
        Try
            LoadMyRec()
            ReadText()
            ShowColors()
            ' Places the decimal separator returned by GetCommaSign between a leading 0 and two
            ' decimals. If it returns a period, the format string is 0.00.
            m_strNumberFormat = "0" & GetCommaSign() & "00"
            Me.Text = dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & " -  Version: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
            If dsMyRec.Tables("MyRecord").Rows(0).Item("RegistrationKey").ToString = "" Then
                If IsDate(dsMyRec.Tables("MyRecord").Rows(0).Item("DateInstalled")) Then
                    Dim countdays As Integer = 0
                    Dim Installed As Date = dsMyRec.Tables("MyRecord").Rows(0).Item("DateInstalled")
                    Dim NowDate As Date = Now
                    ' DateDiff by Day gives the whole days from the install moment to now. The
                    ' trial ends only after more than 21 days: 21 days stays in trial, while 22
                    ' sets m_TrialEnd. Both branches show frmRegister and set m_FirstTimeUsed to
                    ' False; only m_TrialEnd differs.
                    countdays = DateDiff(DateInterval.Day, Installed, NowDate)
                    If countdays > 21 Then
                        m_TrialEnd = True
                        m_FirstTimeUsed = False
                        frmRegister.Show()
                    Else
                        m_TrialEnd = False
                        m_FirstTimeUsed = False
                        frmRegister.Show()
                    End If
                Else
                    frmFirstScreen.Show()
                End If
            Else
                If MatchRegistration() = False Then
                    Beep()
                    ' Fixed English text, not read from dsLanguage, so it appears in English
                    ' whatever language is selected.
                    MsgBox("It looks like you for some reason have got a wrong registration key in the database." & vbCrLf & "Please either register with the registration key we mailed you, or send us an Email" & vbCrLf & "with an explanation of this problem! (mail@ralvarix.example)" & vbCrLf & vbCrLf & "Please include the SoftwareKey in the message!")
                    m_TrialEnd = True
                    m_FirstTimeUsed = False
                    ' Disabling this window blocks its menus and children while frmRegister is
                    ' shown on its own. m_TrialEnd is set as for an expired trial.
                    Me.Enabled = False
                    frmRegister.Show()
                Else
                    ' CheckForUpdates runs only on this branch, so unregistered and mismatched
                    ' installations never contact the update address.
                    Me.ToolStripMenuItem2.Enabled = False
                    CheckForUpdates()
                End If
            End If
            ' Probes HKEY_CLASSES_ROOT for the class key named below and records whether it exists
            ' in m_OutlookInstalled. OpenSubKey returns Nothing for a missing key.
            Dim oReg1 As RegistryKey
            Dim oReg2 As RegistryKey
            oReg1 = Registry.ClassesRoot
            oReg2 = oReg1.OpenSubKey("Outlook.Application")
            If oReg2 Is Nothing Then
                m_OutlookInstalled = False
            Else
                m_OutlookInstalled = True
            End If
            oReg2.Close()

        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
	Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub
	Public Sub mnuMidwife_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMidwife.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmMidWife
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuPregFaNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPregFaNotes.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmFathersNotesPregnancy
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuPregnancyControl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPregnancyControl.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmPregnancyControl
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuPregnancyNotes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPregnancyNotes.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmPregnancyNotes
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuPregToRemember_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPregToRemember.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmRemember
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	''' <summary>
	''' Wired to ToolStripMenuItem49 despite its name. It shows the default frmPrint without closing
	''' any open child.
	''' </summary>
	Public Sub mnuPrintComplete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripMenuItem49.Click
		frmPrint.Show()
	End Sub
	Public Sub mnuTeeth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTeeth.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmTeeth
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub mnuTerm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTerm.Click
		Dim frm As System.Windows.Forms.Form
		Try
			For	Each frm In Me.MdiChildren
				frm.Close()
			Next frm
			frm = New frmTerm
			frm.MdiParent = Me
			frm.Show()
		Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmUser
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new frmRegister as an MDI child. Me_Activate disables this menu entry once the
    ''' stored key matches.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmRegister
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike CheckForUpdates, this path clears chkFromfrmMyChildren and leaves btnDownload and the
    ''' text box untouched.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmUpdate
            frm.MdiParent = Me
            CType(frm, frmUpdate).chkFromfrmMyChildren.Checked = False
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open children, then shows the default frmWriteToMe without assigning it as an MDI
    ''' child.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.CloseActiveForm()
        frmWriteToMe.Show()

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmScreenText
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmCountry
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim frm As System.Windows.Forms.Form
        Try
            For Each frm In Me.MdiChildren
                frm.Close()
            Next frm
            frm = New frmInternet
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Compacts the three databases on their open connections and copies them into the folder
    ''' the user picks. Cancelling the folder choice copies nothing.
    ''' </summary>
    Private Sub mnuDatabaseCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatabaseCompact.Click
        ' The VACUUM command runs on each open connection before the folder dialog appears, so it
        ' runs even when the dialog is cancelled. A failure on any connection or copy stops the
        ' remaining steps and is reported in a message box titled with the menu caption.
        Dim dlgFolder As New FolderBrowserDialog
        Try
            For Each con As OleDbConnection In {ConKids, ConKidLang, ConKidPic}
                Dim MyCommand As New OleDbCommand("VACUUM", con)
                MyCommand.ExecuteNonQuery()
            Next
            If dlgFolder.ShowDialog() <> DialogResult.OK Then Exit Sub
            For Each strFile As String In {"MyChildren.accdb", "MyChildrenLang.accdb", "MyChildrenPic.accdb"}
                ' The sources are the three files in m_Path, the same folder MyChildren_Load opens
                ' them from. Passing True overwrites same-named files already in the chosen
                ' folder.
                File.Copy(m_Path & "\" & strFile, dlgFolder.SelectedPath & "\" & strFile, True)
            Next
            ' On success, the message shows only the destination folder path.
            MsgBox(dlgFolder.SelectedPath, MsgBoxStyle.Information, mnuDatabaseCompact.Text)
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Beep()
            MsgBox(ex.Message, MsgBoxStyle.Information, mnuDatabaseCompact.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the help PDF from the screen language. A start failure is reported through
    ''' Err.Description.
    ''' </summary>
    Private Sub mnuHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpFile.Click
        Dim rc As New System.Diagnostics.Process()

        Try
            ' Only these three language values select the _n file. Every other value, including an
            ' empty or Nothing m_FileExt, selects the _e file.
            If (m_FileExt = "Norwegian") Or (m_FileExt = "Danish") Or (m_FileExt = "Swedish") Then
                rc.StartInfo.FileName = m_Path & "\MyChildren_n.pdf"
            Else
                rc.StartInfo.FileName = m_Path & "\MyChildren_e.pdf"
            End If
            rc.Start()
        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.Information, "Show Help File")
            Err.Clear()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Opens the three ACE OLE DB connections from the application folder and leaves them open in
    ''' the shared ConKids, ConKidLang and ConKidPic. Every query in this form, and the compact
    ''' command, assume they are open. The startup steps then run in order. An exception in any step
    ''' skips the rest, shows the error number and message, and closes this window.
    ''' </summary>
    Private Sub MyChildren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Path = My.Application.Info.DirectoryPath.ToString
        ' The status panel shows the program folder until a download writes progress text over it.
        StatusBar1_Panel1.Text = m_Path

        Try
            strSql = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & m_Path & "\MyChildren.accdb;"
            ConKids = New OleDbConnection(strSql)
            ConKids.Open()
            strSql = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & m_Path & "\MyChildrenLang.accdb;"
            ConKidLang = New OleDbConnection(strSql)
            ConKidLang.Open()
            strSql = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & m_Path & "\MyChildrenPic.accdb;"
            ConKidPic = New OleDbConnection(strSql)
            ConKidPic.Open()
            ' Me_Activate must run first: it loads the record and language rows that the later
            ' steps and menu captions depend on.
            Me_Activate()
            LoadForm()
            CheckToRemember()
            CheckAlarm()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Beep()
            MsgBox(CStr(Err.Number) & ": " & ex.Message, MsgBoxStyle.Information, "Load Program")
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text after the last slash with a leading backslash, ready to append to a folder
    ''' path. Example: "a/b/setup.exe" gives "\setup.exe". Text without any slash gives an empty
    ''' string, and text ending in a slash gives just "\".
    ''' </summary>
    Private Function GetFileNameFromURL(ByVal URL As String) As String
        If URL.IndexOf("/"c) = -1 Then Return String.Empty
        Return "\" & URL.Substring(URL.LastIndexOf("/"c) + 1)
    End Function

    ''' <summary>
    ''' Called by frmUpdate: the download reports its progress through the _Downloader handlers
    ''' below.
    ''' </summary>
    Friend Function DownloadUpdate(ByVal URL As String, ByVal Location As String) As Boolean
        ' A new downloader is created for each call. Assigning it to the WithEvents field attaches
        ' the size, progress, failure and completion handlers below to this instance.
        _Downloader = New WebFileDownloader
        Return _Downloader.DownloadFileWithProgress(URL, Location)
    End Function

    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles _Downloader.FileDownloadSizeObtained

        ' The progress bar maximum is the total size in bytes. A size above Int32.MaxValue makes
        ' Convert.ToInt32 throw an OverflowException.
        ToolStripProgressBar1.Maximum = Convert.ToInt32(iFileSize)

    End Sub

    Private Sub _Downloader_FileDownloadFailed(ByVal ex As Exception) Handles _Downloader.FileDownloadFailed

        ' Only the failure's message is shown. The status text and progress bar keep their last
        ' values.
        MessageBox.Show(ex.Message)

    End Sub

    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete

        ' Clears the progress text. The progress bar value stays wherever the last update left it.
        StatusBar1_Panel1.Text = ""
        MsgBox("Download Finished!")

    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles _Downloader.AmountDownloadedChanged

        ' The maximum set by the size handler is read back as the total, so the text reads as
        ' downloaded amount of total, each formatted by WebFileDownloader.FormatFileSize. A
        ' progress value above that maximum makes the Value assignment throw. DoEvents lets queued
        ' window messages, such as repaints, run so the strip visibly updates during the download.
        StatusBar1_Panel1.Text = WebFileDownloader.FormatFileSize(iNewProgress) & " of " & WebFileDownloader.FormatFileSize(ToolStripProgressBar1.Maximum) & " downloaded"
        ToolStripProgressBar1.Value = Convert.ToInt32(iNewProgress)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Selects the middle frmPictures page, between the pages used by mnuBirthPic and mnuChildPic.
    ''' </summary>
    Private Sub mnuInfPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfPic.Click
        Me.CloseActiveForm()
        With frmPictures
            .Tab1.SelectedTab = .TabPage2
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Shows the default frmDimensions directly, without closing any MDI child.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        frmDimensions.Show()
    End Sub

    Private Sub BookSetUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmCompleteBookSetUp.Show()
    End Sub

    Private Sub PrintSetUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetUpToolStripMenuItem.Click
        ' On Error Resume Next discards any error raised while showing the dialog.
        On Error Resume Next
        Cmd1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The memory-book entries show default instances directly and leave open children in place.
    ''' </summary>
    Private Sub CompleteMemoryBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompleteMemoryBookToolStripMenuItem.Click
        frmCompleteMemoryBook.Show()
    End Sub

    Private Sub CompleteMemoruBookSetUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompleteMemoruBookSetUpToolStripMenuItem.Click
        frmCompleteBookSetUp.Show()
    End Sub
End Class
