' Edits the per-child book set-up rows in the BookSetUp table: upload and web folder paths, login,
' report name, front and second page fonts, colours and a front page picture. On load, Me_Activate
' reads MyRecord, fills the child combo box with a parallel list of child numbers, fills the
' colour lists, then applies localized captions and stored form colours. txtChild holds the
' current child number and is the key for every update, insert and delete, while dsBookSetUp holds
' the rows whose first row ShowBook displays. Text edits are saved implicitly by UpdateFields
' before a child switch, before a new book and on closing. Picture buttons write image bytes
' straight to the row.
Imports System.Data
Imports System.Data.OleDb
Imports System.Linq
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Public Class frmCompleteBookSetUp
    ''' <summary>
    ''' Scratch SQL text shared by the query methods; each method rebuilds it before use, so no
    ''' value carries from one call to the next.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' dsMyRec is read at row 0 by LoadKids to preselect a child; dsBookSetUp is replaced by
    ''' Selectbook and by the insert path and read by ShowBook.
    ''' </summary>
    Private dsMyRec, dsBookSetUp, dsChildren As DataSet
    Private dsLanguage As DataSet

    ''' <summary>
    ''' Loads captions for the language in m_FileExt and falls back to the English rows when none
    ''' match. The first row of whichever result was found supplies every label and tab caption.
    ''' </summary>
    Private Sub ReadText()
        Try
            strSql = "SELECT * FROM frmCompleteBookSetUp " & _
                     "WHERE CStr(MyLanguage) ="
            strSql = strSql & "'" & m_FileExt & "'"
            Dim adapt As New OleDbDataAdapter(strSql, ConKidLang)
            dsLanguage = New DataSet
            adapt.Fill(dsLanguage, "Language")
            ' Parsed as (Count > 0) = False, so this branch runs only when no row matched the
            ' chosen language.
            If dsLanguage.Tables("Language").Rows.Count > 0 = False Then
                strSql = "SELECT * FROM frmCompleteBookSetUp " & _
                "WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                adapt = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adapt.Fill(dsLanguage, "Language")
            End If
            ' If even the English query returns no row, Rows(0) throws and the catch only prints,
            ' leaving the designer captions. A missing column stops the rest of the assignments in
            ' the same way.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Me.Label1.Text = .Item("label1").ToString
                Me.Label2.Text = .Item("label2").ToString
                Me.Label3.Text = .Item("label3").ToString
                Me.Label4.Text = .Item("label4").ToString
                Me.Label5.Text = .Item("label5").ToString
                Me.Label6.Text = .Item("label6").ToString
                Me.Label7.Text = .Item("label7").ToString
                Me.Label8.Text = .Item("label8").ToString

                Me.Label14.Text = .Item("label14").ToString

                Me.Label22.Text = .Item("label22").ToString
                Me.Label24.Text = .Item("label24").ToString
                Me.Label25.Text = .Item("label25").ToString
                Me.Label26.Text = .Item("label26").ToString

                Me.TabPage1.Text = .Item("TabPage1").ToString
                Me.TabPage2.Text = .Item("TabPage2").ToString
                Me.TabPage3.Text = .Item("TabPage3").ToString
                Me.TabPage4.Text = .Item("TabPage4").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first FormSetUp row and turns each stored colour text into a Color through
    ''' SelectColors. With no row, every control keeps its designer colours.
    ''' </summary>
    Private Sub ShowColors()
        Try
            Dim mForm, mFore As String
            strSql = "SELECT * FROM FormSetUp"
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adapt.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    mForm = .Item("FormBackColor").ToString
                    mFore = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(mForm)
                    Me.Label1.ForeColor = SelectColors(mFore)
                    Me.Label2.ForeColor = SelectColors(mFore)
                    Me.Label3.ForeColor = SelectColors(mFore)
                    Me.Label4.ForeColor = SelectColors(mFore)
                    Me.Label5.ForeColor = SelectColors(mFore)
                    Me.Label6.ForeColor = SelectColors(mFore)
                    Me.Label7.ForeColor = SelectColors(mFore)
                    Me.Label8.ForeColor = SelectColors(mFore)
                    Me.Label14.ForeColor = SelectColors(mFore)
                    Me.Label22.ForeColor = SelectColors(mFore)
                    Me.Label23.ForeColor = SelectColors(mFore)
                    Me.Label24.ForeColor = SelectColors(mFore)
                    Me.Label25.ForeColor = SelectColors(mFore)
                    Me.Label26.ForeColor = SelectColors(mFore)
                    ' The frame colours are read from the row again for each group box, so all
                    ' four boxes always match each other.
                    Me.GroupBox1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.GroupBox1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.GroupBox2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.GroupBox2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.GroupBox3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.GroupBox3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Me.GroupBox4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Me.GroupBox4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    ' The tab pages take the form back colour rather than the frame colour.
                    Me.TabPage1.BackColor = SelectColors(mForm)
                    Me.TabPage2.BackColor = SelectColors(mForm)
                    Me.TabPage3.BackColor = SelectColors(mForm)
                    Me.TabPage4.BackColor = SelectColors(mForm)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Process.Start hands the text to the shell, so a web address opens in the default browser;
    ''' the call is not inside a Try.
    ''' </summary>
    Private Sub cmdPing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPing.Click
        System.Diagnostics.Process.Start(txtHttp.Text)
    End Sub
    ''' <summary>
    ''' Resets the editing controls before another child's row is shown or a new book is started.
    ''' txtChild is left as it is, so the child key survives for the following insert.
    ''' </summary>
    Private Sub ClearFields()
        txtFtp.Text = ""
        txtHttp.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtFrontPage.Text = ""
        txtFrontTextFont.Text = ""
        numFrontText.Text = "0"
        cboFrontTextColor.Text = ""
        txtOtherTextFont.Text = ""
        numOtherText.Text = "0"
        cboOtherTextColor.Text = ""
        picFrontPicture.Image = Nothing
    End Sub
    ''' <summary>
    ''' Copies row 0 of dsBookSetUp into the controls, so dsBookSetUp must be filled first, by
    ''' Selectbook or by the insert path. Null columns come through ToString as empty text.
    ''' </summary>
    Private Sub ShowBook()
        Try
            With dsBookSetUp.Tables("BookSetUp").Rows(0)
                'page 1
                txtFtp.Text = .Item("FtpFolderPath").ToString & ""
                txtHttp.Text = .Item("HtmlFolderPath").ToString & ""
                txtUserName.Text = .Item("UserName").ToString & ""
                txtPassword.Text = .Item("PassWord").ToString & ""
                txtFrontPage.Text = .Item("ReportName").ToString & ""
                txtFrontTextFont.Text = .Item("FrontPageFontName").ToString & ""
                cboBackColor.Text = .Item("ReportBackColor").ToString & ""
                ' Value must stay within the designer range of 8 to 72, so a stored 0, or no size
                ' yet (a new row), is shown as the minimum, 8.
                If Val(.Item("FrontPageFontSize").ToString) = 0 Then
                    numFrontText.Value = 8
                Else
                    numFrontText.Value = CInt(.Item("FrontPageFontSize"))
                End If
                cboFrontTextColor.Text = .Item("FrontPageFontColor").ToString & ""
                txtOtherTextFont.Text = .Item("SecondPageFontName").ToString & ""
                If Val(.Item("SecondPageFontSize").ToString) = 0 Then
                    numOtherText.Value = 8
                Else
                    numOtherText.Value = CInt(.Item("SecondPageFontSize"))
                End If
                cboOtherTextColor.Text = .Item("SecondPageFontColor").ToString & ""
                ' A DBNull picture gives "" from ToString, so only a stored byte array reaches the
                ' decoding branch.
                If .Item("FrontPagePicture").ToString = "" = False Then
                    Dim rb() As Byte = CType(.Item("FrontPagePicture"), Byte())
                    Dim m As New IO.MemoryStream(rb)
                    ' An Image from FromStream needs its stream for as long as it lives, so it is
                    ' copied into a Bitmap. That lets the MemoryStream be closed and the first
                    ' image be disposed while the copy stays on screen.
                    Dim mimg As System.Drawing.Image = Image.FromStream(m)
                    picFrontPicture.Image = mimg
                    Dim b As New Bitmap(mimg)
                    m.Close()
                    picFrontPicture.Image = b
                    mimg.Dispose()
                    picFrontPicture.Refresh()
                    StretchSourcePictureFromPicture(b, picFrontPicture)
                Else
                    picFrontPicture.Image = Nothing
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the text fields back to the BookSetUp row keyed by txtChild. It is skipped when the
    ''' report name is empty, so a cleared form or a new book not yet inserted is never written.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            If Len(Me.txtFrontPage.Text) = 0 Then Exit Sub
            strSql = "UPDATE BookSetUp " & _
                     "SET FtpFolderPath = ?, " & _
                         "HtmlFolderPath = ?, " & _
                         "[UserName] = ?, " & _
                         "[PassWord] = ?, " & _
                         "ReportName = ?, " & _
                         "FrontPageFontName = ?, " & _
                         "FrontPageFontSize = ?, " & _
                         "FrontPageFontColor = ?, " & _
                         "ReportBackColor = ?, " & _
                         "SecondPageFontName = ?, " & _
                         "SecondPageFontSize = ?, " & _
                         "SecondPageFontColor = ? " & _
                     "WHERE ChildNo = ?"
            Dim cmdUpdate As New OleDbCommand(strSql)
            cmdUpdate.Connection = ConKids

            'page 1
            cmdUpdate.Parameters.AddWithValue("@FtpFolderPath", Me.txtFtp.Text)
            cmdUpdate.Parameters.AddWithValue("@HtmlFolderPath", Me.txtHttp.Text)
            cmdUpdate.Parameters.AddWithValue("@[UserName]", Me.txtUserName.Text)
            cmdUpdate.Parameters.AddWithValue("@[PassWord]", Me.txtPassword.Text)
            cmdUpdate.Parameters.AddWithValue("@ReportName", Trim(Me.txtFrontPage.Text))
            cmdUpdate.Parameters.AddWithValue("@FrontPageFontName", Me.txtFrontTextFont.Text)
            ' NumericUpDown.Value is Decimal and CInt rounds half to even, so a font size of 10.5
            ' is stored as 10 and 11.5 as 12.
            cmdUpdate.Parameters.AddWithValue("@FrontPageFontSize", CInt(Me.numFrontText.Value))
            cmdUpdate.Parameters.AddWithValue("@FrontPageFontColor", Me.cboFrontTextColor.Text)
            cmdUpdate.Parameters.AddWithValue("@ReportBackColor", Me.cboBackColor.Text)
            cmdUpdate.Parameters.AddWithValue("@SecondPageFontName", Me.txtOtherTextFont.Text)
            cmdUpdate.Parameters.AddWithValue("@SecondPageFontSize", CInt(Me.numOtherText.Value))
            cmdUpdate.Parameters.AddWithValue("@SecondPageFontColor", Me.cboOtherTextColor.Text)
            ' When called from cboChild_SelectedIndexChanged, txtChild still holds the child being
            ' left, so the edits go to that child's row.
            cmdUpdate.Parameters.AddWithValue("@ChildNo", Me.txtChild.Text)
            ' ExecuteNonQuery needs an open connection. The data adapters open ConKids themselves
            ' when it is closed, but commands do not, and this form never opens or closes ConKids.
            cmdUpdate.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' LoadKids reads row 0 of this table, so this must run before it, as Me_Activate does.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            adapt.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: save the shown fields under the old child number, clear, switch txtChild
    ''' to the new number, then load that child's row.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            ' lstChild is filled in step with cboChild in LoadKids, so the same index gives the
            ' ChildNo for the chosen name.
            Me.lstChild.SelectedIndex = Me.cboChild.SelectedIndex
            ' CLng then CStr turns the stored number into plain text, for example item 7 becomes
            ' "7".
            Me.txtChild.Text = CStr(CLng(Me.lstChild.SelectedItem))
            'set record
            If Selectbook() Then
                ShowBook()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboChild with names sorted by calling name and lstChild with the matching ChildNo
    ''' values at the same indexes.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children " & _
             "ORDER BY ChildCallingName"
            Dim ds As New DataSet
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            adapt.Fill(ds, "Children")
            If ds.Tables("Children").Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To ds.Tables("Children").Rows.Count - 1
                    cboChild.Items.Add(ds.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                    lstChild.Items.Add(CLng(ds.Tables("Children").Rows(i).Item("ChildNo")))

                Next
            End If
            ' If MyRecord has no row, Rows(0) throws here and is caught after both lists are
            ' already filled, so no child is preselected.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString = "" = False Then
                ' txtChild is set directly from MyRecord's ChildID, so the saved child's key is in
                ' place even if the name matches no list item.
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Closing saves the shown fields without asking. It does nothing when the report name is
    ''' empty.
    ''' </summary>
    Private Sub frmCompleteBookSetUp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
    End Sub

    ''' <summary>
    ''' Any error that reaches this handler is shown to the user and the form closes.
    ''' </summary>
    Private Sub frmCompleteBookSetUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me_Activate()
        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Load Form")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' LoadMyRec must come before LoadKids because LoadKids reads dsMyRec. LoadColors fills the
    ''' colour lists that ShowBook later sets by text.
    ''' </summary>
    Private Sub Me_Activate()
        Try
            LoadMyRec()
            LoadKids()
            LoadColors()
            ReadText()
            ShowColors()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one row exists for the child in txtChild. Any error returns
    ''' False, such as txtChild being empty or not numeric so that CLng throws.
    ''' </summary>
    Private Function Selectbook() As Boolean
        Try
            strSql = "SELECT * FROM BookSetUp " & _
           "WHERE CLng(ChildNo) ="
            ' For txtChild "7" the filter reads WHERE CLng(ChildNo) ="7" ORDER BY ChildName.
            ' ShowBook uses only the first row returned.
            strSql = strSql & """" & CStr(CLng(Me.txtChild.Text)) & """"
            strSql = strSql & " ORDER BY ChildName"
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            dsBookSetUp = New DataSet
            adapt.Fill(dsBookSetUp, "BookSetUp")
            If dsBookSetUp.Tables("BookSetUp").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Passes this form's name through frmHelp.Label1 before showing the shared help form.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmCompleteBookSetUp"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' With no picture, SetImage gets Nothing and throws; the exception is only printed, after the
    ''' clipboard has already been cleared.
    ''' </summary>
    Private Sub cmdCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPic.Click
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(picFrontPicture.Image)
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Only Yes clears the stored picture; No and Cancel leave both the row and the display
    ''' unchanged.
    ''' </summary>
    Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
        Dim lReturn As Integer
        lReturn = MessageBox.Show("Do you really want to delete this Front Page Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If lReturn = vbYes Then
                ' The SELECT text is replaced by CommandText before the command runs.
                Dim cmd As New OleDbCommand("Select * from BookSetUp")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE BookSetUp " & _
                    "SET FrontPagePicture = ?" & _
                    " WHERE ChildNo = ?"

                ' DBNull empties the column, so ShowBook later takes its no-picture branch for
                ' this child.
                cmd.Parameters.AddWithValue("@FrontPagePicture", DBNull.Value)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                picFrontPicture.Image.Dispose()
                picFrontPicture.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a copy of the chosen file and stores the file's raw bytes, not a re-encoded image.
    ''' </summary>
    Private Sub cmdNewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPic.Click
        Try
            With Cmd1
                ' FileName is reset before the dialog, so Cancel leaves it empty and the length
                ' test below skips everything.
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
            End With

            If Len(Cmd1.FileName) <> 0 Then
                ' Using disposes the file-backed image, which releases the file lock. The Bitmap
                ' copy keeps the picture on screen.
                Using fileImg As System.Drawing.Image = System.Drawing.Image.FromFile(Cmd1.FileName)
                    picFrontPicture.Image = New Bitmap(fileImg)
                End Using
                Dim stream As New System.IO.FileStream(Cmd1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' VB array bounds are upper indexes, so a 1000-byte file gives data(999), which
                ' holds 1000 elements.
                Dim data(CInt(stream.Length) - 1) As Byte
                stream.Read(data, 0, data.Length)
                stream.Close()
                Dim cmd As New OleDbCommand("Select * from BookSetUp")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE BookSetUp " & _
                    "SET FrontPagePicture = ?" & _
                    " WHERE ChildNo = ?"

                cmd.Parameters.AddWithValue("@FrontPagePicture", data)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Collects the names of the KnownColor values that are not system colours, such as Control or
    ''' WindowText, and sorts them. The same sorted names go into all three colour lists.
    ''' </summary>
    Private Sub LoadColors()
        Dim ColorList As New List(Of String)
        Dim ColorItem As KnownColor
        Dim SelectedColor As Color
        Dim ClrName As String
        Try
            For Each Clr As KnownColor In [Enum].GetValues(GetType(KnownColor))
                ColorItem = Clr
                SelectedColor = System.Drawing.Color.FromKnownColor(ColorItem)
                If Not SelectedColor.IsSystemColor Then
                    ColorList.Add(ColorItem.ToString)
                End If
            Next
            ColorList.Sort()
            For Each ClrName In ColorList
                Me.cboFrontTextColor.Items.Add(ClrName)
                Me.cboOtherTextColor.Items.Add(ClrName)
                Me.cboBackColor.Items.Add(ClrName)
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Re-encodes the clipboard image as JPEG in TempPicture.jpeg under m_Path, overwriting any
    ''' earlier file. It then reads those bytes back and stores them for the current child.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePic.Click
        Dim iData() As Byte
        Try
            If My.Computer.Clipboard.ContainsImage Then
                picFrontPicture.Image = My.Computer.Clipboard.GetImage
                picFrontPicture.Image.Save(System.IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim stream As New System.IO.FileStream(m_Path & "\TempPicture.jpeg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim reader As New System.IO.StreamReader(stream)
                ' The buffer is sized to the file length, the same way as in cmdNewPic_Click.
                ReDim iData(CInt(stream.Length) - 1)
                stream.Read(iData, 0, CInt(stream.Length))
                stream.Close()

                Dim cmd As New OleDbCommand("Select * from BookSetUp")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE BookSetUp " & _
                    "SET FrontPagePicture = ?" & _
                    " WHERE ChildNo = ?"

                cmd.Parameters.AddWithValue("@FrontPagePicture", iData)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' The clipboard is cleared after both branches, including when it held no image.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the shown picture to the same temporary file used by paste, then opens it through the
    ''' shell's default viewer.
    ''' </summary>
    Private Sub cmdShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPic.Click
        Try
            If picFrontPicture.Image Is Nothing = False Then
                picFrontPicture.Image.Save(System.IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                Dim filePath As String = m_Path & "\TempPicture.jpeg"
                Dim pic2show As New Process()
                pic2show.StartInfo.FileName = filePath
                pic2show.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only the font name and size are taken from the dialog; style and colour are not kept.
    ''' </summary>
    Private Sub cmdFrontText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFrontText.Click
        Try
            FontDialog1.ShowApply = True
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.txtFrontTextFont.Text = FontDialog1.Font.Name
                ' The size goes in as text, and UpdateFields later rounds the control's value to a
                ' whole number.
                Me.numFrontText.Text = CStr(FontDialog1.Font.Size)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdOtherText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOtherText.Click
        Try
            FontDialog1.ShowApply = True
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.txtOtherTextFont.Text = FontDialog1.Font.Name
                Me.numOtherText.Text = CStr(FontDialog1.Font.Size)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown book and clears the fields. It then sets the shared m_NewRecord flag so the
    ''' row is inserted when the report name field loses focus. txtChild is left unchanged, so the
    ''' new book belongs to the currently selected child.
    ''' </summary>
    Private Sub cmdNewBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBook.Click
        UpdateFields()
        ClearFields()
        m_NewRecord = True
        Me.txtFrontPage.Focus()
    End Sub
    ''' <summary>
    ''' Inserts only while m_NewRecord is set and the report name is not empty. Leaving the field
    ''' empty keeps the flag, so a later focus loss with text still inserts.
    ''' </summary>
    Private Sub txtFrontPage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrontPage.LostFocus
        Try
            If m_NewRecord Then
                If Len(Me.txtFrontPage.Text) = 0 Then Exit Sub
                Dim cmdInsert As New OleDbCommand("INSERT INTO BookSetUp (ChildNo, ChildName, ReportName) " & _
                                    "VALUES (?, ?, ?)", ConKids)
                cmdInsert.Parameters.AddWithValue("@ChildNo", CLng(Me.txtChild.Text))
                cmdInsert.Parameters.AddWithValue("@ChildName", Me.cboChild.Text)
                cmdInsert.Parameters.AddWithValue("@ReportName", Me.txtFrontPage.Text)
                cmdInsert.ExecuteNonQuery()
                'get the new record
                strSql = "SELECT * FROM BookSetUp " & _
                 "WHERE CLng(ChildNo) ="
                strSql = strSql & """" & CStr(CLng(Me.txtChild.Text)) & """"
                Dim adapt As New OleDbDataAdapter(strSql, ConKids)
                dsBookSetUp = New DataSet
                adapt.Fill(dsBookSetUp, "BookSetUp")
                ShowBook()
                ' Clearing the flag stops later focus changes from inserting another row for the
                ' same child.
                m_NewRecord = False
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' On Yes, deletes every BookSetUp row for the child number, not only the one shown. The fields
    ''' keep their values, so a later UpdateFields for this child matches no row.
    ''' </summary>
    Private Sub cmdDeleteBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBook.Click
        Dim Result As Integer
        Result = MessageBox.Show("Do you really want to delete this Book Set-Up ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If Result = vbYes Then
                strSql = "DELETE * from BookSetUp" & _
                    " WHERE CLng(ChildNo) = '" & CStr(CLng(Me.txtChild.Text)) & "'"
                Dim cmd As New OleDbCommand(strSql, ConKids)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
