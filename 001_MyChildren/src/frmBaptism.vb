' Shows and edits one child's baptism record and that child's list of baptism pictures, kept in
' OLE DB databases reached through the shared connections ConKids, ConKidPic and ConKidLang. On
' load it reads MyRecord, the captions for the current language (falling back to English) and the
' colors from FormSetUp, then fills a child combo together with a hidden parallel list of ChildNo
' values. Choosing a child first saves the previous child's edits, then loads its Baptism row into
' the first fields and its BaptismPictures rows into three parallel lists, with List2_1 holding
' the RecordID keys. Edits reach the database only when UpdateFields and UpdatePictureFields run:
' on a change of child or picture, on New, and when the form closes. New rows are inserted when a
' date picker loses focus while a New flag is set, and the church picture lives as bytes in the
' Baptism row while other pictures are stored as bytes or as a file path in BaptismPictures.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb

Partial Friend Class frmBaptism

    ''' <summary>
    ''' Scratch SQL text shared by every query method; each one sets it before use, so its value
    ''' between calls carries no meaning.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' The current child's Baptism rows, filled by SelectBaptism, SelectThisBaptism and
    ''' dpDate1_LostFocus; ShowFields and cmdShowPic_Click read only row 0.
    ''' </summary>
    Private dsBaptism As DataSet
    ''' <summary>
    ''' Filled by SelectPicture with one row by RecordID, or by SelectPictures with all of the
    ''' child's rows; ShowPictureFields reads row 0 and LoadList2 lists every row.
    ''' UpdatePictureFields and dpPicDate_LostFocus declare a local of the same name, so they never
    ''' replace this one.
    ''' </summary>
    Private dsBaptismPictures As DataSet
    Private dsChildren As DataSet
    ''' <summary>
    ''' Filled by LoadMyRec; LoadKids reads ChildID and ChildName from its first row, so LoadMyRec
    ''' has to run first.
    ''' </summary>
    Private dsMyRec As DataSet
    ''' <summary>
    ''' Holds the single caption row chosen by ShowText, either for the current language or for
    ''' English.
    ''' </summary>
    Private dsLanguage As DataSet
    ' The picture tab's own New flag, so a new picture never reaches the Baptism insert.
    Private boolNewPicture As Boolean

    ''' <summary>
    ''' Reads the whole MyRecord table into dsMyRec. If the query fails, dsMyRec keeps its previous
    ''' value, which is Nothing on first load, and LoadKids later fails inside its own Try after the
    ''' child lists are filled.
    ''' </summary>
    Private Sub LoadMyRec()
        ' ==================================
        ' LOAD MyRecord
        ' ==================================
        Dim adChildren As OleDbDataAdapter

        Try

            strSql = "SELECT * from MyRecord"
            adChildren = New OleDbDataAdapter(strSql, ConKids)

            dsMyRec = New DataSet
            adChildren.Fill(dsMyRec, "MyRecord")


        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills cboChild with names and lstChild with ChildNo values in the same loop, so index i in
    ''' both comes from row i. cboChild_SelectedIndexChanged relies on this to turn a chosen name
    ''' into a child number.
    ''' </summary>
    Private Sub LoadKids()
        Dim adChildren As OleDbDataAdapter
        Dim dsChildren As DataSet
        Dim I As Integer

        Try
            ' The name order set here is the order of both lists.
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"

            dsChildren = New DataSet
            adChildren = New OleDbDataAdapter(strSql, ConKids)
            adChildren.Fill(dsChildren, "Children")

            ' Items are appended to whatever the lists already hold; with no rows both lists stay
            ' as they are.
            If dsChildren.Tables("Children").Rows.Count > 0 Then

                ' SORT - Load in the right order !!!!!!!!!!!!

                For I = 0 To dsChildren.Tables("Children").Rows.Count - 1

                    cboChild.Items.Add(dsChildren.Tables("Children").Rows(I)("ChildCallingName").ToString)

                    ' A DBNull ChildNo makes CLng throw, which stops the loop and leaves that
                    ' child and all later children out of both lists.
                    lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(I)("ChildNo")))

                Next

            End If

            ' A nonzero ChildID in MyRecord's first row preselects that child's number and name;
            ' zero leaves both empty. An empty MyRecord table makes Rows(0) throw, and the catch
            ' below handles it after the lists are already filled.
            If Not CLng(dsMyRec.Tables("MyRecord").Rows(0)("ChildID")) = 0 Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0)("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0)("ChildName").ToString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Loads every Baptism row of the child in txtChild into dsBaptism and returns True when there
    ''' is at least one. It returns False on no rows or on any exception; an empty txtChild makes
    ''' CLng throw before dsBaptism is replaced, so the previous DataSet stays.
    ''' </summary>
    Public Function SelectBaptism() As Boolean

        Try

            strSql = "SELECT * FROM Baptism WHERE CLng(ChildNo) = ?"
            Dim adBaptism As OleDbDataAdapter
            adBaptism = New OleDbDataAdapter(strSql, ConKids)
            ' OleDb binds "?" placeholders by position, and the "@ChildNo" name is only a label.
            ' Example: txtChild "7" gives WHERE CLng(ChildNo) = 7.
            adBaptism.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsBaptism = New DataSet
            adBaptism.Fill(dsBaptism, "Baptism")
            If dsBaptism.Tables("Baptism").Rows.Count > 0 Then
                SelectBaptism = True
            Else
                SelectBaptism = False
            End If

        Catch ex As Exception
            SelectBaptism = False
        End Try

    End Function

    ''' <summary>
    ''' One FormSetUp row supplies every color. FormBackColor goes to the form and the tab pages,
    ''' FormTextForeColor to the labels and the check box, the frame colors to the frames, and
    ''' ButtonForeColor to cmdLoadAll. With no row the designer colors stay, and an exception from
    ''' any SelectColors call skips all later assignments.
    ''' </summary>
    Private Sub ShowColors()

        Dim dsFormSetUp As DataSet
        Dim adFormSetUp As OleDbDataAdapter
        Dim strForm As String
        Dim strFormText As String

        Try

            strSql = "SELECT * FROM FormSetUp"
            adFormSetUp = New OleDbDataAdapter(strSql, ConKids)
            dsFormSetUp = New DataSet
            adFormSetUp.Fill(dsFormSetUp, "FormSetUp")
            If dsFormSetUp.Tables("FormSetUp").Rows.Count > 0 Then
                With dsFormSetUp.Tables("FormSetUp").Rows(0)
                    strForm = .Item("FormBackColor").ToString
                    strFormText = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(strForm)
                    Me.Label1.ForeColor = SelectColors(strFormText)
                    Me.Label2.ForeColor = SelectColors(strFormText)
                    Me.Label3.ForeColor = SelectColors(strFormText)
                    Me.Label4.ForeColor = SelectColors(strFormText)
                    Me.Label5.ForeColor = SelectColors(strFormText)
                    Me.Label6.ForeColor = SelectColors(strFormText)
                    Me.Label7.ForeColor = SelectColors(strFormText)
                    Me.Label8.ForeColor = SelectColors(strFormText)
                    Me.Label9.ForeColor = SelectColors(strFormText)
                    Me.Label10.ForeColor = SelectColors(strFormText)
                    Me.Label11.ForeColor = SelectColors(strFormText)
                    Me.Label12.ForeColor = SelectColors(strFormText)
                    Me.Label13.ForeColor = SelectColors(strFormText)
                    Me.Label14.ForeColor = SelectColors(strFormText)
                    Me.chkInDatabase.ForeColor = SelectColors(strFormText)
                    Me.Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.Frame2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.Frame3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.Frame4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.Frame5.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame5.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.Frame6.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.Frame6.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.TabPage1.BackColor = SelectColors(strForm)
                    Me.TabPage2.BackColor = SelectColors(strForm)
                    Me.TabPage3.BackColor = SelectColors(strForm)
                    Me.TabPage4.BackColor = SelectColors(strForm)
                    Me.TabPage5.BackColor = SelectColors(strForm)
                    Me.TabPage6.BackColor = SelectColors(strForm)
                    Me.TabPage7.BackColor = SelectColors(strForm)
                    Me.cmdLoadAll.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ' The button background image is taken from
                    ' frmMyChildren.picButtonBackPicture, so it changes whenever that picture
                    ' does.
                    Me.cmdLoadAll.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                End With
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up this form's caption row in the frmBaptism table of the language database by
    ''' m_FileExt, and falls back to the English row. If neither query returns a row, Rows(0) throws
    ''' and every caption keeps its design-time text. Frame1 and Frame6 get no caption here.
    ''' </summary>
    Private Sub ShowText()

        Dim adLanguage As OleDbDataAdapter

        Try

            strSql = "SELECT * FROM frmBaptism WHERE CStr(MyLanguage) = ?"
            adLanguage = New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" binds the parameter as a string even when m_FileExt is Nothing.
            adLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            adLanguage.Fill(dsLanguage, "Language")

            ' Runs only when the language lookup found no row. The literal is inlined because no
            ' user input is involved.
            If Not dsLanguage.Tables("Language").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBaptism WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                adLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adLanguage.Fill(dsLanguage, "Language")

            End If

            With dsLanguage.Tables("Language").Rows(0)


                Me.Text = .Item("Form").ToString
                Me.Label1.Text = .Item("Label1").ToString
                Me.Label2.Text = .Item("Label2").ToString
                Me.Label3.Text = .Item("Label3").ToString
                Me.Label4.Text = .Item("Label4").ToString
                Me.Label5.Text = .Item("Label5").ToString
                Me.Label6.Text = .Item("Label6").ToString
                Me.Label7.Text = .Item("Label7").ToString
                Me.Label8.Text = .Item("Label8").ToString
                Me.Label9.Text = .Item("Label9").ToString
                Me.Label10.Text = .Item("Label10").ToString
                Me.Label11.Text = .Item("Label11").ToString
                Me.Label12.Text = .Item("Label12").ToString
                Me.Label13.Text = .Item("Label13").ToString
                Me.Label14.Text = .Item("Label14").ToString
                Me.chkInDatabase.Text = .Item("chkInDatabase").ToString
                Me.Frame2.Text = .Item("Frame2").ToString
                Me.Frame3.Text = .Item("Frame3").ToString
                Me.Frame4.Text = .Item("Frame4").ToString
                Me.Frame5.Text = .Item("Frame5").ToString
                Me.TabPage1.Text = .Item("TabPage1").ToString
                Me.TabPage2.Text = .Item("TabPage2").ToString
                Me.TabPage3.Text = .Item("TabPage3").ToString
                Me.TabPage4.Text = .Item("TabPage4").ToString
                Me.TabPage5.Text = .Item("TabPage5").ToString
                Me.TabPage6.Text = .Item("TabPage6").ToString
                Me.TabPage7.Text = .Item("TabPage7").ToString
                Me.cmdLoadAll.Text = .Item("cmdLoadAll").ToString

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' LoadMyRec must come before LoadKids because LoadKids reads dsMyRec. Each of the four loaders
    ''' catches its own errors, so one failing loader never stops the next one.
    ''' </summary>
    Private Sub Me_Activate()
        ' =========================================
        '   Set the form colors and size, font size
        ' =========================================

        Try

            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    Private Sub frmBaptism_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            ' Me_Activate catches every exception itself, so errors from the loaders end in
            ' Debug.Print and never reach this message box and Close.
            Me_Activate()

        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Load Form")
            Me.Close()
        End Try

    End Sub

    Private Sub frmBaptism_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saves the shown baptism and picture before the form closes; an empty Date1 skips the
        ' baptism's save.
        UpdateFields()
        UpdatePictureFields()
        UpdateMyRec("frmBaptism")

    End Sub

    ''' <summary>
    ''' Empties only the baptism text fields and keeps txtChild, cboChild and Image1, so a following
    ''' insert still uses the current child number. Emptying Date1 also makes UpdateFields do
    ''' nothing until a date is chosen again.
    ''' </summary>
    Private Sub ClearFields()
        ' ==================================
        ' CLEANUP Baptism
        ' ==================================

        Date1.Text = ""
        txtTime.Text = ""
        txtWhere.Text = ""
        txtMinister.Text = ""
        txtGoodMother.Text = ""
        txtAttendee.Text = ""
        txtGifts.Text = ""
        txtNotes.Text = ""
        txtNamed.Text = ""
        txtChosenBy.Text = ""
        txtGotName.Text = ""

    End Sub

    ''' <summary>
    ''' Writes the shown fields to every Baptism row whose ChildNo equals txtChild. It never
    ''' inserts, so for a child without a row the UPDATE affects zero rows and the edits are lost.
    ''' </summary>
    Private Sub UpdateFields()
        ' ==================================
        ' SAVE Baptism
        ' ==================================
        Dim cmdBaptism As OleDbCommand

        Try
            ' An empty Date1 means there is nothing to save, as after ClearFields or before a new
            ' record's date is picked.
            If Len(Date1.Text) = 0 Then Exit Sub

            ' CHILDNO AND CHILDNAME ALREADY OK

            cmdBaptism = New OleDbCommand("Select * from Baptism")
            ' The command text passed to the constructor is replaced below before anything runs.
            cmdBaptism.Connection = ConKids

            ' The eleven SET values are added below in this same order, followed by ChildNo for
            ' the WHERE. Because OleDb binds by position, reordering the columns here requires
            ' reordering the AddWithValue calls too.
            cmdBaptism.CommandText = "UPDATE Baptism SET [BaptismWhere] = ?," & _
                            "[BaptismMinisterName] = ?,[GodFatherGodMother] = ?,[BaptismAttendees] = ?,[BaptismGifts] = ?," & _
                            "[BaptismNotes] = ?,[IWasCalled] = ?,[NameChosenBy] = ?,[GotTheNameBecause] = ?," & _
                             "[BaptismDate] = ?,[BaptismTime] = ? WHERE [ChildNo] = ?"
            cmdBaptism.Parameters.AddWithValue("@BaptismWhere", CStr(txtWhere.Text))
            cmdBaptism.Parameters.AddWithValue("@BaptismMinisterName", CStr(txtMinister.Text))
            cmdBaptism.Parameters.AddWithValue("@GodFatherGodMother", CStr(txtGoodMother.Text))
            cmdBaptism.Parameters.AddWithValue("@BaptismAttendees", CStr(txtAttendee.Text))
            cmdBaptism.Parameters.AddWithValue("@BaptismGifts", CStr(txtGifts.Text))
            cmdBaptism.Parameters.AddWithValue("@BaptismNotes", CStr(txtNotes.Text))
            cmdBaptism.Parameters.AddWithValue("@IWasCalled", CStr(txtNamed.Text))
            cmdBaptism.Parameters.AddWithValue("@NameChosenBy", CStr(txtChosenBy.Text))
            cmdBaptism.Parameters.AddWithValue("@GotTheNameBecause", CStr(txtGotName.Text))
            ' Date and time are written as short strings in the current culture's format; an
            ' empty or unreadable time is written empty.
            cmdBaptism.Parameters.AddWithValue("@BaptismDate", CDate(Date1.Text).ToShortDateString)
            cmdBaptism.Parameters.AddWithValue("@BaptismTime", TimeText(txtTime.Text))
            cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            ' An unreadable Date1 makes CDate throw while the parameters are built, so this line
            ' is never reached and nothing is saved.
            cmdBaptism.ExecuteNonQuery()


        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Copies row 0 of dsBaptism into the baptism fields and Image1. An empty dsBaptism makes
    ''' Rows(0) throw, which leaves every field as it was.
    ''' </summary>
    Private Sub ShowFields()
        ' ==============================================================
        '   Show Baptism
        ' ==============================================================

        Dim bytPicture() As Byte
        Dim RcdImage As System.Drawing.Image
        Dim stmImage As System.IO.MemoryStream
        Dim bmpImage As System.Drawing.Bitmap
        Dim datTemp As Date

        Try

            With dsBaptism.Tables("Baptism").Rows(0)
                cboChild.Text = .Item("ChildName").ToString & ""
                ' ChildID kan inte vara null, alltid ett värde
                txtChild.Text = CLng(.Item("ChildNo"))

                ' Date and time are set only when readable, and otherwise keep their prior text.
                ' The cboChild path clears them first, and the dpDate1 path has just set Date1
                ' itself.
                If IsDate(.Item("BaptismDate")) = True Then
                    datTemp = CDate(.Item("BaptismDate"))
                    Date1.Text = datTemp.ToShortDateString
                End If
                If IsDate(.Item("BaptismTime")) = True Then
                    datTemp = CDate(.Item("BaptismTime"))
                    txtTime.Text = datTemp.ToShortTimeString
                End If

                txtWhere.Text = .Item("BaptismWhere").ToString & ""
                txtMinister.Text = .Item("BaptismMinisterName").ToString & ""
                txtGoodMother.Text = .Item("GodFatherGodMother").ToString & ""
                txtAttendee.Text = .Item("BaptismAttendees").ToString & ""
                txtGifts.Text = .Item("BaptismGifts").ToString & ""
                txtNotes.Text = .Item("BaptismNotes").ToString & ""
                txtNamed.Text = .Item("IWasCalled").ToString & ""
                txtChosenBy.Text = .Item("NameChosenBy").ToString & ""
                txtGotName.Text = .Item("GotTheNameBecause").ToString & ""

                ' DBNull and the "" written by cmdDeletePic_Click both give "", meaning no
                ' picture. A stored byte array passes this test because its ToString is its type
                ' name.
                If Not .Item("ChurchPicture").ToString = "" Then
                    ' GET PICTURE
                    bytPicture = .Item("ChurchPicture")
                    If bytPicture Is Nothing Then
                        Picture1.Image = Nothing
                    Else
                        ' Image1 first gets the image decoded by FromStream and is then given a
                        ' Bitmap built from the same stream. bmpImage is what stays shown and is
                        ' what StretchSourcePictureFromPicture receives.
                        stmImage = New System.IO.MemoryStream(bytPicture)
                        RcdImage = Drawing.Image.FromStream(stmImage)
                        Image1.Image = RcdImage
                        bmpImage = New System.Drawing.Bitmap(stmImage)
                        stmImage.Close()
                        ' SHOW PICTURE
                        Image1.Image = bmpImage
                        Image1.Refresh()
                        StretchSourcePictureFromPicture(bmpImage, Image1)
                    End If
                Else
                    Image1.Image = Nothing
                End If

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Clearing first means that, when no image is shown, the clipboard ends up empty instead of
    ''' keeping older content.
    ''' </summary>
    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click

        My.Computer.Clipboard.Clear()
        If Image1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Image1.Image)
        End If

    End Sub

    ''' <summary>
    ''' Only a Yes answer changes anything; No and Cancel leave the database and Image1 as they are.
    ''' The UPDATE blanks the picture columns in every Baptism row of the child but keeps the rows.
    ''' </summary>
    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        ' ======================================================
        ' DELETE CHURCH PICTURE
        ' ====================================================== 
        Dim intMsg As Integer
        Dim cmdBaptism As OleDbCommand

        intMsg = MsgBox("Do you really want to delete this Church Picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)

        Try
            If intMsg = MsgBoxResult.Yes Then

                cmdBaptism = New OleDbCommand("Select * from Baptism")
                cmdBaptism.Connection = ConKids

                cmdBaptism.CommandText = "UPDATE Baptism SET ChurchPicture = ?, PictureType = ? WHERE ChildNo = ?"
                ' Empty strings are stored so that ShowFields' empty-text test later treats the
                ' row as having no picture.
                cmdBaptism.Parameters.AddWithValue("@ChurchPicture", CStr(""))
                cmdBaptism.Parameters.AddWithValue("@PictureType", CStr(""))
                cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdBaptism.ExecuteNonQuery()

                ' If Image1 has no image, Dispose throws after the UPDATE has already run, and the
                ' catch leaves Image1 as it was.
                Image1.Image.Dispose()
                Image1.Image = Nothing

            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a picture file in Image1 and stores its bytes and extension in the child's Baptism
    ''' row. The UPDATE never inserts, so a child without a Baptism row sees the picture but nothing
    ''' is stored.
    ''' </summary>
    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click

        Dim File As String
        Dim Typ As String
        Dim bytPicture() As Byte
        Dim fileInfo As IO.FileStream
        Dim lngBytes As Long
        Dim cmdBaptism As OleDbCommand

        Try

            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()

                ' FileName is reset to "" before ShowDialog, so a cancelled dialog leaves it empty
                ' and the method exits here.
                If Len(.FileName) = 0 Then Exit Sub

                Image1.Image = Drawing.Image.FromFile(.FileName)
                ' CHECK Type
                Typ = ""
                ' Takes the last four characters and keeps only three when the first of them is a
                ' dot. For example, "photo.jpg" gives ".jpg", which becomes "jpg", while
                ' "photo.jpeg" gives "jpeg" unchanged.
                Typ = VB.Right(.FileName, 4)
                File = VB.Left(Typ, 1)
                If File = "." Then
                    Typ = VB.Right(.FileName, 3)
                End If

                ' The whole file is read into an array sized to its length, and that array is what
                ' the database stores.
                fileInfo = New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                lngBytes = fileInfo.Length
                ReDim bytPicture(CInt(lngBytes - 1))
                fileInfo.Read(bytPicture, 0, CInt(lngBytes))


                cmdBaptism = New OleDbCommand("Select * from Baptism")
                cmdBaptism.Connection = ConKids

                cmdBaptism.CommandText = "UPDATE Baptism SET [ChurchPicture] = ?,[PictureType] = ?" & _
                                " WHERE [ChildNo] = ?"
                cmdBaptism.Parameters.AddWithValue("@ChurchPicture", bytPicture)
                ' OleDb binds by position, so this second value fills PictureType whatever its
                ' name says.
                cmdBaptism.Parameters.AddWithValue("@ChurchPicture", Typ)
                cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdBaptism.ExecuteNonQuery()


            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Puts a clipboard image into Image1 and stores it in the child's Baptism row. It is
    ''' re-encoded as JPEG through a temporary file in m_Path, so the stored bytes are always JPEG
    ''' and the type is always "jpeg", whatever format the clipboard held.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        ' =======================================================
        '  PASTE A PICTURE FROM THE CLIPBORAD AND SAVE IN DB
        ' =======================================================
        Dim strType As String
        Dim datFile As IO.FileStream
        Dim datReader As IO.StreamReader
        Dim bytPicture() As Byte
        Dim cmdBaptism As OleDbCommand

        Try

            If My.Computer.Clipboard.ContainsImage = True Then
                'get the picture from the Clipboard
                Image1.Image = My.Computer.Clipboard.GetImage
                'temporarily save the Picture to the App path 
                Image1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                ' TempPicture.jpeg is shared with the other paste and show handlers and is
                ' overwritten each time.
                datFile = New IO.FileStream(m_Path & "\TempPicture.jpeg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                datReader = New IO.StreamReader(datFile)
                ReDim bytPicture(CInt(datFile.Length - 1))
                datFile.Read(bytPicture, 0, CInt(datFile.Length))
                datFile.Close()

                cmdBaptism = New OleDbCommand("Select * from Baptism")
                cmdBaptism.Connection = ConKids
                cmdBaptism.CommandText = "UPDATE Baptism SET [ChurchPicture] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdBaptism.Parameters.AddWithValue("@ChurchPicture", bytPicture)
                cmdBaptism.Parameters.AddWithValue("@PictureType", CStr("jpeg"))
                cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdBaptism.ExecuteNonQuery()

            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' The clipboard is cleared in both branches, so a pasted image is gone from the
            ' clipboard afterwards.
            My.Computer.Clipboard.Clear()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the image currently in Image1, not the stored bytes, to the temporary file and starts
    ''' that path as a process, so the system opens it in its associated viewer. An empty Image1
    ''' makes Save throw, and the catch handles it.
    ''' </summary>
    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click
        Dim PictureToShow As String
        Try


            ' ===================================================================
            '  SHOW THE PICTUE IN NATURAL FORMAT
            ' ===================================================================
            If Not dsBaptism.Tables("Baptism").Rows(0)("ChurchPicture") Is Nothing Then

                Image1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                PictureToShow = m_Path & "\TempPicture.jpeg"

                Dim ProcessPictureShow As New Process
                ProcessPictureShow.StartInfo.FileName = PictureToShow
                ProcessPictureShow.Start()

            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same query as SelectBaptism with the same result rule, filling the same dsBaptism
    ''' field.
    ''' </summary>
    Private Function SelectThisBaptism() As Boolean

        Try
            strSql = "SELECT * FROM Baptism WHERE CLng(ChildNo) = ?"
            Dim adBaptism As OleDbDataAdapter
            adBaptism = New OleDbDataAdapter(strSql, ConKids)
            adBaptism.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsBaptism = New DataSet
            adBaptism.Fill(dsBaptism, "Baptism")
            If dsBaptism.Tables("Baptism").Rows.Count > 0 Then
                SelectThisBaptism = True
            Else
                SelectThisBaptism = False
            End If

        Catch ex As Exception
            SelectThisBaptism = False
        End Try

    End Function

    ''' <summary>
    ''' Swaps the date text box for the date picker. The picker is seeded only from a readable date;
    ''' otherwise it keeps the value it last held.
    ''' </summary>
    Private Sub Date1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Date1.MouseDown

        Date1.Visible = False
        dpDate1.Visible = True
        If IsDate(Date1.Text) Then dpDate1.Value = CDate(Date1.Text)

    End Sub

    ''' <summary>
    ''' Copies the picked date back into Date1 in every mode. Outside new-record mode this date is
    ''' saved later by UpdateFields.
    ''' </summary>
    Private Sub dpDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDate1.LostFocus

        Date1.Text = dpDate1.Value.ToShortDateString
        dpDate1.Visible = False
        Date1.Visible = True

        Dim adBaptism As OleDbDataAdapter
        Dim cmdBaptism As OleDbCommand

        Try
            ' **************************************************
            ' Create New Baptism - FOR NEW RECORD OR ID NUMBER !
            ' **************************************************
            If m_NewRecord = True Then
                ' Without a child name it returns focus to the combo and leaves m_NewRecord set,
                ' so the next time the picker loses focus the insert is tried again. Date1 already
                ' holds the picked date.
                If Len(cboChild.Text) = 0 Then cboChild.Focus() : Exit Sub

                cmdBaptism = New OleDbCommand("Select * from Baptism")
                cmdBaptism.Connection = ConKids
                ' The insert writes only ChildNo, ChildName and BaptismDate. The other columns are
                ' filled by UpdateFields once Date1 is non-empty. An empty txtChild makes CLng
                ' throw, so nothing is inserted and m_NewRecord stays set.
                cmdBaptism.CommandText = "INSERT INTO Baptism ([ChildNo],[ChildName],[BaptismDate]) VALUES (?,?,?)"
                cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdBaptism.Parameters.AddWithValue("@ChildName", Trim(cboChild.Text))
                cmdBaptism.Parameters.AddWithValue("@BaptismDate", CDate(Date1.Text).ToShortDateString)
                cmdBaptism.ExecuteNonQuery()

                ' Select THIS Baptism !!! 20060215
                strSql = "SELECT * FROM Baptism WHERE CLng(ChildNo) = ?"
                ' The reload has no ORDER BY, so when the child has more than one Baptism row,
                ' ShowFields shows whichever row the database returns first.
                dsBaptism = New DataSet
                adBaptism = New OleDbDataAdapter(strSql, ConKids)
                adBaptism.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                adBaptism.Fill(dsBaptism, "Baptism")

                ShowFields()

                ' Cleared only after the insert and the reload succeed; any exception above leaves
                ' new-record mode on.
                m_NewRecord = False
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the picked time as short text; UpdateFields saves it later through TimeText.
    ''' </summary>
    Private Sub dpTime_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpTime.LostFocus

        txtTime.Text = dpTime.Value.ToShortTimeString
        dpTime.Visible = False
        txtTime.Visible = True

    End Sub

    Private Sub txtTime_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTime.MouseDown

        txtTime.Visible = False
        dpTime.Visible = True
        ' A DateTimePicker holds a full DateTime, so only the time of day is carried over. For
        ' example, "14:30" becomes today at 14:30.
        If IsDate(txtTime.Text) Then dpTime.Value = Today.Add(CDate(txtTime.Text).TimeOfDay)

    End Sub

    ''' <summary>
    ''' Sets frmHelp.Label1 to this form's name before showing it, so the help form can tell which
    ''' form asked for help.
    ''' </summary>
    Private Sub cmdHelp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        With frmHelp
            .Label1.Text = "frmBaptism"
            .Show()
        End With

    End Sub

    ''' <summary>
    ''' Saves the shown record before ClearFields empties the fields, so switching to a new record
    ''' does not lose edits.
    ''' </summary>
    Private Sub cmdNewBaptism_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBaptism.Click
        ' =======================================================
        '  PREPARE TO INSERT A NEW RECORD
        ' =======================================================

        UpdateFields()
        ClearFields()
        ' dpDate1_LostFocus checks this flag. The row is inserted when the date picker, opened
        ' from Date1, loses focus, and until then UpdateFields does nothing because Date1 is
        ' empty.
        m_NewRecord = True
        Date1.Focus() ' Forces the INSERT - RECORD part

    End Sub

    ''' <summary>
    ''' Deletes every Baptism row of the child, which removes the church picture stored in it as
    ''' well. BaptismPictures rows on ConKidPic and the image in Image1 are left untouched.
    ''' </summary>
    Private Sub cmdDeleteBaptism_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBaptism.Click

        Dim cmdBaptism As OleDbCommand
        Dim intMsg As Integer

        intMsg = MsgBox("Do you really want to delete this Baptism record ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)

        Try
            If intMsg = MsgBoxResult.Yes Then

                strSql = "DELETE * from Baptism WHERE CLng(ChildNo) = ?"
                cmdBaptism = New OleDbCommand(strSql, ConKids)
                cmdBaptism.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdBaptism.ExecuteNonQuery()

            End If

            ' Runs for any answer. Because the cleared Date1 makes UpdateFields do nothing, a No
            ' answer keeps the database row even though the fields are now empty.
            ClearFields()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Works like cmdShowPic_Click but for PictureBox1. The field dataset holds the row chosen in
    ''' List2 by SelectPicture; if nothing has been loaded yet, the exception goes to the catch.
    ''' </summary>
    Private Sub cmdShowBapPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowBapPic.Click

        Dim PictureToShow As String

        Try

            ' ===================================================================
            '  SHOW THE PICTUE IN NATURAL FORMAT
            ' ===================================================================
            If Not dsBaptismPictures.Tables("BaptismPictures").Rows(0)("BabtismPicture") Is Nothing Then

                PictureBox1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                PictureToShow = m_Path & "\TempPicture.jpeg"

                Dim ProcessPictureShow As New Process
                ProcessPictureShow.StartInfo.FileName = PictureToShow
                ProcessPictureShow.Start()

            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a picture file in PictureBox1 and stores its bytes and extension in the
    ''' BaptismPictures row that is selected in List2_1.
    ''' </summary>
    Private Sub cmdLoadBapPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadBapPic.Click
        ' ==================================================================
        '  SAVE PICTURE TO DATABASE
        ' ==================================================================
        Dim File As String
        Dim Typ As String
        Dim bytPicture() As Byte
        Dim fileInfo As IO.FileStream
        Dim lngBytes As Long

        Dim cmdBaptismPictures As OleDbCommand

        Try

            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()

                If Len(.FileName) = 0 Then Exit Sub

                ' CHECK Type
                Typ = ""
                ' Uses the same extension rule as cmdNewPic_Click: "a.png" gives "png" and
                ' "a.jpeg" gives "jpeg".
                Typ = VB.Right(.FileName, 4)
                File = VB.Left(Typ, 1)
                If File = "." Then
                    Typ = VB.Right(.FileName, 3)
                End If

                ' IMAGE
                PictureBox1.Image = Drawing.Image.FromFile(.FileName)
                ' BYTE ARRAY
                fileInfo = New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                lngBytes = fileInfo.Length
                ReDim bytPicture(CInt(lngBytes - 1))
                fileInfo.Read(bytPicture, 0, CInt(lngBytes))

                ' SAVE
                cmdBaptismPictures = New OleDbCommand("Select * from BaptismPictures")
                cmdBaptismPictures.Connection = ConKidPic
                cmdBaptismPictures.CommandText = "UPDATE BaptismPictures SET [BabtismPicture] = ?,[PictureType] = ?" & _
                                  " WHERE [RecordID] = ?"
                cmdBaptismPictures.Parameters.AddWithValue("@BabtismPicture", bytPicture)
                cmdBaptismPictures.Parameters.AddWithValue("@PictureType", Typ)
                ' List2_SelectedIndexChanged keeps List2_1 on the same index as List2, and
                ' dpPicDate_LostFocus selects a newly inserted picture, so this RecordID is the
                ' picture currently shown.
                cmdBaptismPictures.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                cmdBaptismPictures.ExecuteNonQuery()

                ' These form fields reach the database when UpdatePictureFields runs: on the next
                ' picture selection, on New Picture or when the form closes.
                txtPicturePath.Text = ""
                txtType.Text = Typ
                chkInDatabase.Checked = True

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Removes only the picture content and keeps the BaptismPictures row with its name, date and
    ''' note; cmdDeletePicture_Click removes the row itself.
    ''' </summary>
    Private Sub cmdDeleteBapPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBapPic.Click
        ' ==================================================================
        '  DELETE PICTURE 
        ' ==================================================================
        Dim intMsg As Integer
        Dim cmdBaptismPictures As OleDbCommand

        intMsg = MsgBox("Do you really want to delete this Baptism Picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)

        Try
            If intMsg = MsgBoxResult.Yes Then

                ' The check box tells whether the picture lives as bytes in the row or only as a
                ' file path.
                If chkInDatabase.Checked = True Then

                    ' SAVE
                    cmdBaptismPictures = New OleDbCommand("Select * from BaptismPictures")
                    cmdBaptismPictures.Connection = ConKidPic
                    cmdBaptismPictures.CommandText = "UPDATE BaptismPictures SET [BabtismPicture] = ?,[PictureType] = ?" & _
                                      " WHERE [RecordID] = ?"
                    cmdBaptismPictures.Parameters.AddWithValue("@BabtismPicture", CStr(""))
                    cmdBaptismPictures.Parameters.AddWithValue("@PictureType", CStr(""))
                    cmdBaptismPictures.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                    cmdBaptismPictures.ExecuteNonQuery()

                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                    txtPicturePath.Text = ""
                    chkInDatabase.Checked = False

                Else
                    ' No DB picture delete: Path only
                    txtPicturePath.Text = ""
                    ' PictureBox1 keeps the image loaded from the path, and the emptied path
                    ' reaches the row only when UpdatePictureFields runs.
                    chkInDatabase.Checked = False
                End If


            End If


        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Clipboard.SetImage throws ArgumentNullException when PictureBox1 has no image. The clipboard
    ''' has already been cleared at that point, so it ends up empty.
    ''' </summary>
    Private Sub cmdCopyBapPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyBapPic.Click

        Try

            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(PictureBox1.Image)

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace & " - frmBaptism: cmdCopyBapPic")
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same JPEG re-encoding path as cmdPastePic_Click, but stores the bytes in the
    ''' BaptismPictures row selected in List2_1 and updates the picture tab fields to match.
    ''' </summary>
    Private Sub cmdPasteBapPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteBapPic.Click
        ' ==================================================================
        '  PASTE PICTURE TO DATABASE
        ' ==================================================================
        Dim strType As String
        Dim datFile As IO.FileStream
        Dim datReader As IO.StreamReader
        Dim bytPicture() As Byte
        Dim cmdBaptismPictures As OleDbCommand

        Try
            ' =======================================================
            '  PASTE A PICTURE FROM THE CLIPBORAD AND SAVE IN DB
            ' =======================================================

            If My.Computer.Clipboard.ContainsImage = True Then
                'get the picture from the Clipboard
                PictureBox1.Image = My.Computer.Clipboard.GetImage
                'temporarily save the Picture to the App path 
                PictureBox1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                ' This is the same TempPicture.jpeg that the other paste and show handlers
                ' overwrite.
                datFile = New IO.FileStream(m_Path & "\TempPicture.jpeg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                datReader = New IO.StreamReader(datFile)
                ReDim bytPicture(CInt(datFile.Length - 1))
                datFile.Read(bytPicture, 0, CInt(datFile.Length))
                datFile.Close()
                ' SAVE
                cmdBaptismPictures = New OleDbCommand("Select * from BaptismPictures")
                cmdBaptismPictures.Connection = ConKidPic
                cmdBaptismPictures.CommandText = "UPDATE BaptismPictures SET [BabtismPicture] = ?,[PictureType] = ?" & _
                                  " WHERE [RecordID] = ?"
                cmdBaptismPictures.Parameters.AddWithValue("@BabtismPicture", bytPicture)
                cmdBaptismPictures.Parameters.AddWithValue("@PictureType", CStr("jpeg"))
                cmdBaptismPictures.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                cmdBaptismPictures.ExecuteNonQuery()

                ' NO PATH - ONLY DATABASE PICTURE !
                txtPicturePath.Text = ""
                txtType.Text = "jpeg"
                chkInDatabase.Checked = True

            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            My.Computer.Clipboard.Clear()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' UpdatePictureFields runs while List2_1 still points at the shown picture, so its edits go to
    ''' that row before the fields are cleared.
    ''' </summary>
    Private Sub cmdNewPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPicture.Click
        ' =======================================================
        '  PREPARE TO INSERT A NEW RECORD
        ' =======================================================

        UpdatePictureFields()
        ClearPictureFields()
        ' No picture stays selected, so the new name or picture never reaches the one shown before.
        List2.SelectedIndex = -1
        ' Changing List2's index raises List2_SelectedIndexChanged. Its UpdatePictureFields call
        ' does nothing here because ClearPictureFields has already emptied txtPicName.
        boolNewPicture = True
        txtPicName.Focus() ' Forces the INSERT - RECORD part


    End Sub

    ''' <summary>
    ''' Writes the picture tab's text fields back to the BaptismPictures row selected in List2_1. It
    ''' loads that row into a local dataset, edits it, and lets a command builder produce the
    ''' UPDATE.
    ''' </summary>
    Private Sub UpdatePictureFields()


        Dim adBaptismPictures As OleDbDataAdapter
        Dim cmdBuilder As OleDbCommandBuilder
        Dim dsBaptismPictures As DataSet

        ' An empty name means nothing to save, so calls after ClearPictureFields do nothing until
        ' a name is typed.
        If Len(txtPicName.Text) = 0 Then
            ' No update !!
        Else

            Try

                ' ====================================================
                '  SAVE BAPTISM PICTURE - Dynamic recordset
                ' ====================================================
                strSql = "SELECT * FROM BaptismPictures WHERE CLng(RecordID) = ?"

                dsBaptismPictures = New DataSet
                adBaptismPictures = New OleDbDataAdapter(strSql, ConKidPic)
                ' List2_SelectedIndexChanged calls this before it moves List2_1, so the edits land
                ' on the picture shown before the change.
                adBaptismPictures.SelectCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                adBaptismPictures.Fill(dsBaptismPictures, "BaptismPictures")

                If dsBaptismPictures.Tables("BaptismPictures").Rows.Count > 0 Then
                    Dim dsrBaptismPictures As DataRow
                    dsrBaptismPictures = dsBaptismPictures.Tables("BaptismPictures").Rows(0)
                    ' POPULATE Baptism Picture FIELDS !!!
                    dsrBaptismPictures.Item("PictureName") = txtPicName.Text
                    ' An empty or unreadable date makes CDate throw, and the catch skips the whole
                    ' save.
                    dsrBaptismPictures.Item("BabtismPictureDate") = CDate(txtPicDate.Text).ToShortDateString
                    If chkInDatabase.Checked = True Then
                        dsrBaptismPictures.Item("PictureInDatabase") = True
                    Else
                        dsrBaptismPictures.Item("PictureInDatabase") = False
                    End If
                    dsrBaptismPictures.Item("PicturePath") = txtPicturePath.Text
                    dsrBaptismPictures.Item("PictureType") = txtType.Text
                    dsrBaptismPictures.Item("BabtismPictureNote") = txtPictureNote.Text
                    ' NO DB Save pictures here - only Paths
                    cmdBuilder = New OleDbCommandBuilder(adBaptismPictures)
                    adBaptismPictures.Update(dsBaptismPictures, "BaptismPictures")
                    dsrBaptismPictures = Nothing

                End If

            Catch ex As Exception
                Debug.Print(ex.Message & vbCr & ex.StackTrace)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Empties the picture tab fields and PictureBox1 but leaves the three lists and their
    ''' selection as they are.
    ''' </summary>
    Private Sub ClearPictureFields()
        ' ==================================
        ' CLEANUP Baptism Pictures
        ' ==================================

        txtPicName.Text = ""
        txtPicDate.Text = ""
        chkInDatabase.Checked = False
        txtPicturePath.Text = ""
        txtType.Text = ""
        txtPictureNote.Text = ""

        PictureBox1.Image = Nothing

    End Sub

    ''' <summary>
    ''' Shows row 0 of the field dataset, which SelectPicture has just filled with the chosen
    ''' picture. A DBNull date or flag makes CDate or CBool throw, leaving the remaining fields
    ''' cleared.
    ''' </summary>
    Private Sub ShowPictureFields()
        ' ==============================================================
        '   Show Baptism Pictures
        ' ==============================================================

        Dim bytPicture() As Byte
        Dim RcdImage As System.Drawing.Image
        Dim stmImage As System.IO.MemoryStream
        Dim bmpImage As System.Drawing.Bitmap

        Try

            With dsBaptismPictures.Tables("BaptismPictures").Rows(0)

                txtPicName.Text = .Item("PictureName").ToString
                txtPicDate.Text = CDate(.Item("BabtismPictureDate")).ToShortDateString

                If CBool(.Item("PictureInDatabase")) = True Then
                    chkInDatabase.Checked = True
                Else
                    chkInDatabase.Checked = False
                End If

                txtPicturePath.Text = .Item("PicturePath").ToString & ""
                txtType.Text = .Item("PictureType").ToString & ""
                txtPictureNote.Text = .Item("BabtismPictureNote").ToString & ""

                ' The picture comes from one of two sources: bytes in the row when
                ' PictureInDatabase is set, or otherwise the file at PicturePath. An empty value
                ' in either source leaves no image.
                If CBool(.Item("PictureInDatabase")) = True Then
                    If Not .Item("BabtismPicture").ToString = "" Then
                        ' GET PICTURE
                        bytPicture = .Item("BabtismPicture")
                        ' Decodes the bytes the same way as ShowFields; the Bitmap bmpImage is
                        ' what ends up in PictureBox1.
                        stmImage = New System.IO.MemoryStream(bytPicture)
                        RcdImage = Drawing.Image.FromStream(stmImage)
                        Picture1.Image = RcdImage
                        bmpImage = New System.Drawing.Bitmap(stmImage)
                        stmImage.Close()
                        ' SHOW PICTURE
                        PictureBox1.Image = bmpImage
                        PictureBox1.Refresh()
                        StretchSourcePictureFromPicture(bmpImage, PictureBox1)
                    Else
                        PictureBox1.Image = Nothing
                    End If
                Else
                    If Not .Item("PicturePath").ToString = "" Then
                        ' PictureBox.Load reads the file at that path; a missing file throws, and
                        ' the catch handles it.
                        PictureBox1.Load(.Item("PicturePath").ToString)
                    End If
                End If

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' In new-picture mode this moves on to the date field. The insert waits for the date picker,
    ''' which opens when txtPicDate is clicked.
    ''' </summary>
    Private Sub txtPicName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPicName.LostFocus

        ' FOR NEW RECORDS - ENTER PICDATE
        If boolNewPicture = True Then
            txtPicDate.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Copies the picked date into txtPicDate. In new-picture mode it also inserts the new row,
    ''' reloads the child's pictures into the lists and selects the new one.
    ''' </summary>
    Private Sub dpPicDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpPicDate.LostFocus

        Dim adBaptismPictures As OleDbDataAdapter
        Dim dsrBaptismPictures As DataRow
        Dim dsBaptismPictures As DataSet

        Dim cmdBuilder As OleDbCommandBuilder

        Dim ix As Integer

        txtPicDate.Text = dpPicDate.Value.ToShortDateString
        dpPicDate.Visible = False
        txtPicDate.Visible = True

        Try
            ' **************************************************
            ' Create New Baptism - FOR NEW RECORD
            ' **************************************************
            ' TRY INSERT rec for DIRECT DATA ENTRY !!!!!!!!
            If boolNewPicture = True Then

                ' Every BaptismPictures row, for all children, is read so that the adapter has the
                ' table schema and a DataTable to add to; the command builder then generates the
                ' INSERT.
                strSql = "SELECT * FROM BaptismPictures"

                adBaptismPictures = New OleDbDataAdapter(strSql, ConKidPic)
                dsBaptismPictures = New DataSet
                adBaptismPictures.Fill(dsBaptismPictures, "BaptismPictures")
                dsrBaptismPictures = dsBaptismPictures.Tables("BaptismPictures").NewRow()
                ' Create NEW DB Baptism Picture RECORD 
                dsrBaptismPictures("ChildNo") = CLng(txtChild.Text)
                dsrBaptismPictures("ChildName") = cboChild.Text
                dsrBaptismPictures("BabtismPictureDate") = CDate(txtPicDate.Text).ToShortDateString
                dsrBaptismPictures("PictureName") = Trim(txtPicName.Text)
                ' DO ADD
                dsBaptismPictures.Tables("BaptismPictures").Rows.Add(dsrBaptismPictures)
                ' DO INSERT RECORD
                cmdBuilder = New OleDbCommandBuilder(adBaptismPictures)
                adBaptismPictures.Update(dsBaptismPictures, "BaptismPictures")

                ' RELOAD AND SHOW FIELDS
                strSql = "SELECT * FROM BaptismPictures WHERE CLng(ChildNo) = ?"
                ' This reload orders by RecordID, while SelectPictures orders by
                ' BabtismPictureDate, so the list order can change the next time a child is
                ' selected.
                strSql = strSql & " ORDER BY RecordID"
                adBaptismPictures = New OleDbDataAdapter(strSql, ConKidPic)
                adBaptismPictures.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                dsBaptismPictures = New DataSet
                adBaptismPictures.Fill(dsBaptismPictures, "BaptismPictures")

                ' POPULATE LIST
                List2.Items.Clear()
                List2_1.Items.Clear()
                List3.Items.Clear()

                ' Fills the three lists in parallel, as LoadList2 does, so one index refers to the
                ' same picture in each list.
                For ix = 0 To dsBaptismPictures.Tables("BaptismPictures").Rows.Count - 1
                    List3.Items.Add(dsBaptismPictures.Tables("BaptismPictures").Rows(ix)("PictureName").ToString)
                    List2_1.Items.Add(CLng(dsBaptismPictures.Tables("BaptismPictures").Rows(ix)("RecordID")))
                    List2.Items.Add(CDate(dsBaptismPictures.Tables("BaptismPictures").Rows(ix)("BabtismPictureDate")).ToShortDateString)
                Next ix

                boolNewPicture = False
                ' The new picture is the last by RecordID; selecting it shows it, and a picture
                ' loaded or pasted next is saved into it.
                List2.SelectedIndex = List2.Items.Count - 1

            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Swaps the date text box for its picker, seeding the picker only from a readable date.
    ''' </summary>
    Private Sub txtPicDate_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPicDate.MouseDown

        txtPicDate.Visible = False
        dpPicDate.Visible = True
        If IsDate(txtPicDate.Text) Then dpPicDate.Value = CDate(txtPicDate.Text)

    End Sub

    ''' <summary>
    ''' Loads the row whose RecordID is selected in List2_1 into the field dataset and returns True
    ''' when it exists. It returns False when the row is missing or on any exception.
    ''' </summary>
    Private Function SelectPicture() As Boolean

        Try
            strSql = "SELECT * FROM BaptismPictures WHERE CLng(RecordID) = ?"
            Dim adBaptismPictures As OleDbDataAdapter
            adBaptismPictures = New OleDbDataAdapter(strSql, ConKidPic)
            adBaptismPictures.SelectCommand.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
            dsBaptismPictures = New DataSet
            adBaptismPictures.Fill(dsBaptismPictures, "BaptismPictures")
            If dsBaptismPictures.Tables("BaptismPictures").Rows.Count > 0 Then
                SelectPicture = True
            Else
                SelectPicture = False
            End If


        Catch ex As Exception
            SelectPicture = False
        End Try

    End Function

    ''' <summary>
    ''' Loads all pictures of the child in txtChild into the field dataset, ordered by picture date.
    ''' It returns False when there are none or on any exception; if CLng fails first, the previous
    ''' dataset stays.
    ''' </summary>
    Public Function SelectPictures() As Boolean

        Dim adBaptismPictures As OleDbDataAdapter

        Try
            strSql = "SELECT * FROM BaptismPictures WHERE CLng(ChildNo) = ?"
            strSql = strSql & " ORDER BY BabtismPictureDate"

            adBaptismPictures = New OleDbDataAdapter(strSql, ConKidPic)
            adBaptismPictures.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsBaptismPictures = New DataSet
            adBaptismPictures.Fill(dsBaptismPictures, "BaptismPictures")
            If dsBaptismPictures.Tables("BaptismPictures").Rows.Count > 0 Then
                SelectPictures = True
            Else
                SelectPictures = False
            End If


        Catch ex As Exception
            SelectPictures = False
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the three lists from the field dataset: List3 gets names, List2_1 gets RecordIDs
    ''' and List2 gets dates, with row i at index i in each. A DBNull date makes CDate throw after
    ''' List3 and List2_1 already have that row, so List2 ends one item shorter.
    ''' </summary>
    Public Sub LoadList2()
        ' ==================================
        ' Load LIST2 AND LIST2_1 AND LIST3
        ' ==================================
        Dim I As Integer

        Try

            List2.Items.Clear()
            List2_1.Items.Clear()
            List3.Items.Clear()

            For I = 0 To dsBaptismPictures.Tables("BaptismPictures").Rows.Count - 1

                List3.Items.Add(dsBaptismPictures.Tables("BaptismPictures").Rows(I)("PictureName").ToString)
                List2_1.Items.Add(CLng(dsBaptismPictures.Tables("BaptismPictures").Rows(I)("RecordID")))
                List2.Items.Add(CDate(dsBaptismPictures.Tables("BaptismPictures").Rows(I)("BabtismPictureDate")).ToShortDateString)

            Next I

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Saves, clears, syncs and loads, in that order. For example, moving from index 0 (RecordID
    ''' 12) to index 1 (RecordID 15) saves the edits to 12 while List2_1 still points there, then
    ''' loads and shows 15.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        Try
            UpdatePictureFields()
            ClearPictureFields()

            ' An index of -1 deselects the other two lists as well.
            List2_1.SelectedIndex = List2.SelectedIndex
            List3.SelectedIndex = List2.SelectedIndex

            ' When the row is not found, the picture fields stay cleared.
            If SelectPicture() = True Then
                ShowPictureFields()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the BaptismPictures row whose RecordID is selected in List2_1.
    ''' </summary>
    Private Sub cmdDeletePicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePicture.Click

        Dim cmdBaptismPictures As OleDbCommand
        Dim intMsg As Integer

        intMsg = MsgBox("Do you really want to delete this Baptism picture ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Me.Text)

        Try
            If intMsg = MsgBoxResult.Yes Then

                strSql = "DELETE * from BaptismPictures WHERE CLng(RecordID) = ?"
                cmdBaptismPictures = New OleDbCommand(strSql, ConKidPic)
                cmdBaptismPictures.Parameters.AddWithValue("@RecordID", CLng(List2_1.SelectedItem))
                cmdBaptismPictures.ExecuteNonQuery()

                ' If PictureBox1 is empty, Dispose throws after the DELETE has run, and the catch
                ' then skips the reload below.
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing

            End If

            ' Reload the pictures and id-list.

            SelectPictures()
            LoadList2()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Only records a file path in txtPicturePath. It does not load the image or change
    ''' chkInDatabase, and the path reaches the database when UpdatePictureFields runs.
    ''' </summary>
    Private Sub cmdLoadReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadReceipt.Click
        ' ==================================================================
        '  LOAD PICTURE PATH
        ' ==================================================================

        With Cmd1
            .FileName = ""
            .Title = "Find Picture Path"
            .FilterIndex = 1
            .ShowDialog()
            If Len(.FileName) = 0 Then Exit Sub
            txtPicturePath.Text = Cmd1.FileName
        End With

    End Sub

    ''' <summary>
    ''' Passes the child's number and name to frmCopyAllPictures with only chkBaptism checked, then
    ''' shows that form. An empty child name does nothing; a name with an empty txtChild makes CLng
    ''' throw, and the catch handles it.
    ''' </summary>
    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        ' =======================================================================
        '   LOAD ALL PICTURES - Upload pictures with PictureType and PicturePath
        ' =======================================================================

        Try

            If Len(cboChild.Text) = 0 Then
                ' Make sure to enter Child name !
                Exit Sub
            Else
                ' RUN COPY SCRIPT
                With frmCopyAllPictures
                    .txtChildID.Text = CLng(txtChild.Text)
                    .txtChildName.Text = cboChild.Text

                    .chkBaptism.Checked = True
                    .chkBirthPictures.Checked = False
                    .chkInfancyPictures.Checked = False
                    .chkChildPictures.Checked = False

                    .Show()
                End With

            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Switches the form to the newly chosen child, first saving the previous child's baptism and
    ''' picture edits.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Try
            ' This runs while txtChild still holds the previous child's number. The edits and the
            ' shown picture are saved to that child's rows before txtChild is overwritten below.
            UpdateFields()
            UpdatePictureFields()
            ClearFields()
            ' Clear pictures
            Image1.Image = Nothing
            List2.Items.Clear()
            List2_1.Items.Clear()
            List3.Items.Clear()
            ClearPictureFields()

            ' lstChild was filled in step with cboChild, so the same index gives the child number.
            ' For example, name index 2 maps to lstChild index 2, and a ChildNo of 9 there puts
            ' "9" in txtChild.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)

            ' Get single event
            If SelectBaptism() = True Then
                ' If the child has no Baptism row, the baptism fields stay cleared.
                ShowFields()
            End If

            ' Load pictures
            If SelectPictures() = True Then
                LoadList2()
                ' Selecting index 0 raises List2_SelectedIndexChanged, which loads and shows the
                ' earliest-dated picture. A child with no pictures keeps empty lists.
                List2.SelectedIndex = 0
            End If


        Catch ex As Exception
            Debug.Print(ex.Message & vbCr & ex.StackTrace)
        End Try

    End Sub

End Class
