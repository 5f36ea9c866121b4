' Lets the user pick image files and then adds one row per file to the picture table of one
' category (birth, infancy, child, baptism or birthday) for the child in txtChildID and
' txtChildName. On load, the form fills dsMyRec from MyRecord, takes its captions for m_FileExt
' from ConKidLang and takes its colors from FormSetUp on ConKids. cmdSelectFile fills List1 with
' paths, cmdDeletePic removes one of them, and selecting an entry previews it in Picture2. cmdCopy
' walks List1 in order and derives a name and an extension from each path. It then stores either
' the image bytes (Check1 checked) or only the path, asks the owning form to reload its list, and
' closes once every entry is inserted.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Friend Class frmCopyAllPictures
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the last character of the shortened path during the name scan in cmdCopy_Click; a
    ''' backslash or slash here marks where the file name starts.
    ''' </summary>
    Dim strFirst As String
    Dim I As Long
    Dim iPos As Short
    ''' <summary>
    ''' strSql is shared by ShowColors, LoadMyRec and ReadText, and each overwrites it before
    ''' building its adapter.
    ''' </summary>
    Dim strSql, strName As String
    ''' <summary>
    ''' dsMyRec is replaced with a new DataSet by LoadMyRec on every load of the form.
    ''' </summary>
    Dim dsUser, dsMyRec As DataSet
    Dim dsBirthPictures As DataSet
    Dim dsBirthDayPictures As DataSet
    Dim dsInfancyPictures As DataSet
    Dim dsChildPictures As DataSet
    Dim dsBaptismPictures As DataSet
    ''' <summary>
    ''' Holds the caption row that ReadText picked, for either m_FileExt or the English fallback.
    ''' </summary>
    Dim dsLanguage As DataSet

    ''' <summary>
    ''' Takes the first FormSetUp row, converts each color text through SelectColors and applies it
    ''' to the form, Label1, both frames and the three buttons; with no row, the designer colors
    ''' stay.
    ''' </summary>
    Private Sub ShowColors()
        Dim Cmd As OleDbDataAdapter
        Dim dsPicture As DataSet
        Dim MyRow As DataRow

        Try
            strSql = "SELECT * FROM FormSetUp"
            Cmd = New OleDbDataAdapter(strSql, ConKids)
            dsPicture = New DataSet
            Cmd.Fill(dsPicture, "FormSetUp")

            If dsPicture.Tables("FormSetUp").Rows.Count > 0 Then
                MyRow = dsPicture.Tables("FormSetUp").Rows(0)

                BackColor = SelectColors(MyRow("FormBackColor").ToString)
                Label1.ForeColor = SelectColors(MyRow("FormTextForeColor").ToString)
                Frame1.ForeColor = SelectColors(MyRow("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(MyRow("FrameBackgroundColor").ToString)
                Frame2.ForeColor = SelectColors(MyRow("FrameForegroundColor").ToString)
                Frame2.BackColor = SelectColors(MyRow("FrameBackgroundColor").ToString)

                cmdCopy.ForeColor = SelectColors(MyRow("ButtonForeColor").ToString & "")
                ' All three buttons reuse the image currently held by
                ' frmMyChildren.picButtonBackPicture.
                cmdCopy.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

                cmdSelectFile.ForeColor = SelectColors(MyRow("ButtonForeColor").ToString & "")
                cmdSelectFile.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

                cmdDeletePic.ForeColor = SelectColors(MyRow("ButtonForeColor").ToString & "")
                cmdDeletePic.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

                MyRow = Nothing
            End If
        Catch ex As Exception
            ' A missing table or column only reaches the debug output; colors assigned before the
            ' failing line stay applied, because the assignments run in order.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills dsMyRec with every MyRecord row from ConKids; errors only reach the debug output, so
    ''' the form load continues.
    ''' </summary>
    Private Sub LoadMyRec()

        Dim Cmd As OleDbDataAdapter

        Try

            strSql = "SELECT * from MyRecord"
            Cmd = New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            Cmd.Fill(dsMyRec, "MyRecord")

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the form caption, Label1, Frame2 and the three button texts from one row of the
    ''' frmCopyAllPictures table in the language database, chosen by m_FileExt.
    ''' </summary>
    Private Sub ReadText()

        Dim Cmd1 As OleDbDataAdapter
        Dim MyRow As DataRow

        Try

            ' CStr on MyLanguage makes the comparison textual, whatever the column type is.
            strSql = "SELECT * FROM frmCopyAllPictures WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"

            Cmd1 = New OleDbDataAdapter(strSql, ConKidLang)
            ' OleDb binds each '?' by position, so the name given here is only a label; the single
            ' value is m_FileExt.
            Cmd1.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            dsLanguage = New DataSet
            Cmd1.Fill(dsLanguage, "Language")

            ' When the current language has no row, the query runs again with English as a
            ' literal, so any language without its own captions falls back to English.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmCopyAllPictures WHERE CStr(MyLanguage) ="
                strSql += "'English'"
                Cmd1 = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                Cmd1.Fill(dsLanguage, "Language")
            End If

            ' If the English query also returns nothing, Rows(0) throws before any caption is set,
            ' and the catch leaves the designer texts in place.
            MyRow = dsLanguage.Tables("Language").Rows(0)
            ' Each column is named after the control it labels; a missing column throws at its
            ' line and leaves the later captions unset.
            Me.Text = MyRow("Form").ToString
            Label1.Text = MyRow("Label1").ToString
            Frame2.Text = MyRow("Frame2").ToString
            cmdCopy.Text = MyRow("cmdCopy").ToString
            cmdSelectFile.Text = MyRow("cmdSelectFile").ToString
            cmdDeletePic.Text = MyRow("cmdDeletePic").ToString

            MyRow = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Runs LoadMyRec, then ReadText, then ShowColors, then puts today's date into txtDate. Each
    ''' helper catches its own errors, so a failing query does not close the form; only an error
    ''' outside them reaches the MsgBox and Close.
    ''' </summary>
    Private Sub frmCopyAllPictures_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            LoadMyRec()
            ReadText()
            ShowColors()

            ' Every inserted row parses this text with CDate, so it has to stay in a short-date
            ' form the current culture can read back.
            txtDate.Text = Now.ToShortDateString
        Catch
            MsgBox(Err.Description)
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row per List1 entry into the table of the first checked category, tested in the
    ''' order birth, infancy, child, baptism, birthday. With none checked, the loop still runs,
    ''' inserts nothing and the form closes. The first exception ends the batch: rows already
    ''' inserted remain, the message is shown and the form stays open with the full list.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopy.Click

        Dim aryPicture As Byte()
        Dim outPicBirth As System.IO.FileStream
        Dim outPicInfancy As System.IO.FileStream
        Dim outPicChild As System.IO.FileStream
        Dim outPicBaptism As System.IO.FileStream
        Dim outPicBirthDayPic As System.IO.FileStream
        Dim strName, strTempPath, strTemp, strTempFull As String
        strTemp = ""
        strName = ""
        strTempPath = ""
        Dim strType As String = ""
        strTempFull = ""
        Try
            For iPic As Integer = 0 To List1.Items.Count - 1
                ' Selecting the entry makes SelectedItem the current path and also fires
                ' List1_SelectedIndexChanged, which previews the file in Picture2 on every pass.
                List1.SelectedIndex = iPic
                ' One temporary file per list position, e.g. Pictures_2.jpg in m_Path for the
                ' third entry. A later batch overwrites the same names. Path.Combine, because
                ' Image.Save below writes through the native picture library, which would take a
                ' backslash on Linux as part of the file name.
                strTempFull = IO.Path.Combine(m_Path, "Pictures" & "_" & iPic & ".jpg")
                Dim blnPos As Boolean = False
                ' Walks back from the end until the character before the cut is a backslash (or
                ' the slash of a Linux path). For "C:\a\b.jpg" it stops at k = 5 with strName
                ' "b.jpg". strTempPath keeps the whole path, not the folder.
                For k As Integer = 1 To Len(List1.SelectedItem) - 1
                    strTemp = Strings.Left(List1.SelectedItem.ToString, Len(List1.SelectedItem) - k)
                    Debug.Print("strTemp = " & strTemp)
                    strFirst = Strings.Right(strTemp, 1)
                    If strFirst = "\" Or strFirst = "/" Then
                        strName = Strings.Right(List1.SelectedItem.ToString, k)
                        Debug.Print("StrName: " & strName)
                        strTempPath = List1.SelectedItem.ToString
                        Debug.Print("strPath: " & strTempPath)
                        blnPos = True
                        Exit For
                    End If
                Next
                ' An entry with no separator is stored under this placeholder; strTempPath then
                ' keeps the path of the previous entry, or stays empty for the first one.
                If Not blnPos Then strName = "No Picture Name"

                ' Get PictureType Type
                Dim blnPosType As Boolean = False
                Dim strTemp2 As String = ""
                ' Only the last six characters are searched for the dot, so an extension of more
                ' than five characters, or none at all, falls back to jpeg.
                strTemp = Strings.Right(List1.SelectedItem.ToString, 6)
                Debug.Print("strTemp_0 = " & strTemp)
                ' Each pass cuts one more character from the end. For "\b.jpg" the passes give
                ' "\b.jp", "\b.j" and "\b.", and Right of the full path by the characters cut, 3,
                ' yields "jpg" without the dot; "a.jpeg" gives "jpeg" after 4 passes.
                For k As Integer = 1 To 6
                    ' For an entry shorter than six characters with no dot, strTemp empties before
                    ' the last pass, and Left with a negative length throws and ends the batch.
                    strTemp = Strings.Left(strTemp, Len(strTemp) - 1)
                    Debug.Print("strTemp = " & strTemp)
                    strTemp2 = Strings.Right(strTemp, 1)
                    Debug.Print("strTemp2 = " & strTemp2)
                    If strTemp2 = "." Then
                        Dim lenTemp As Integer = k
                        strType = Strings.Right(List1.SelectedItem.ToString, lenTemp)
                        Debug.Print("strType = " & strType)
                        blnPosType = True
                        Exit For
                    End If
                Next
                If Not blnPosType Then strType = "jpeg"
                '==========End of Get PictureType

                If chkBirthPictures.Checked = True Then
                    ' Check1 chooses the storage: checked stores the re-saved bytes with an empty
                    ' path and the flag True; unchecked stores an empty picture value with the
                    ' full source path and the flag False.
                    If Check1.Checked = True Then
                        ' The source is decoded and saved again to strTempFull, and the bytes of
                        ' that re-saved file, not of the original, go into the table; the image is
                        ' left on Picture1.
                        Picture1.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
                        Picture1.Image.Save(strTempFull)
                        outPicBirth = New System.IO.FileStream(strTempFull, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        ' Sized to the length of the file; New Byte(n - 1) gives n elements, so
                        ' one Read fills it from offset 0.
                        aryPicture = New Byte(outPicBirth.Length - 1) {}
                        outPicBirth.Read(aryPicture, 0, aryPicture.Length)
                        outPicBirth.Close()
                        Dim PictureDB As OleDbCommand
                        ' The Select text given to the constructor is replaced by the INSERT
                        ' below, so only the INSERT runs.
                        PictureDB = New OleDbCommand("Select * from BirthPictures")
                        PictureDB.Connection = ConKidPic
                        ' Placeholders bind by position, so the AddWithValue calls must follow the
                        ' column order; the parameter names are never matched to columns.
                        PictureDB.CommandText = "INSERT INTO BirthPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[BirthPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        ' CLng throws on an empty or non-numeric txtChildID, which ends the whole
                        ' batch through the Catch.
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        ' The date goes in as short-date text after a round trip through CDate,
                        ' which throws if txtDate cannot be parsed.
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BirthPicture", aryPicture)
                        PictureDB.Parameters.AddWithValue("@PicturePath", "")
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", True)
                        ' ConKidPic must already be open, since this method never opens or closes
                        ' it.
                        PictureDB.ExecuteNonQuery()
                    Else
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from BirthPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO BirthPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[BirthPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BirthPicture", "")
                        PictureDB.Parameters.AddWithValue("@PicturePath", strTempPath)
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", False)
                        PictureDB.ExecuteNonQuery()
                    End If
                    ' frmPictures reloads its first list only when SelectPicBirth returns True,
                    ' and this happens after each insert rather than once per batch.
                    If frmPictures.SelectPicBirth() = True Then
                        frmPictures.LoadList1()
                    End If

                ElseIf chkInfancyPictures.Checked = True Then

                    If Check1.Checked = True Then
                        Picture1.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
                        Picture1.Image.Save(strTempFull)
                        outPicInfancy = New System.IO.FileStream(strTempFull, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        aryPicture = New Byte(outPicInfancy.Length - 1) {}
                        outPicInfancy.Read(aryPicture, 0, aryPicture.Length)
                        outPicInfancy.Close()
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from InfancyPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO InfancyPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[InfancyPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@InfancyPicture", aryPicture)
                        PictureDB.Parameters.AddWithValue("@PicturePath", "")
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", True)
                        PictureDB.ExecuteNonQuery()
                    Else
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from InfancyPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO InfancyPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[InfancyPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@InfancyPicture", "")
                        PictureDB.Parameters.AddWithValue("@PicturePath", strTempPath)
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", False)
                        PictureDB.ExecuteNonQuery()
                    End If

                    ' Refreshes frmPictures' second list, again only when its select call returns
                    ' True.
                    If frmPictures.SelectPicInfant() = True Then
                        frmPictures.LoadList2()
                    End If

                ElseIf chkChildPictures.Checked = True Then
                    If Check1.Checked = True Then
                        Picture1.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
                        Picture1.Image.Save(strTempFull)
                        outPicChild = New System.IO.FileStream(strTempFull, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        aryPicture = New Byte(outPicChild.Length - 1) {}
                        outPicChild.Read(aryPicture, 0, aryPicture.Length)
                        outPicChild.Close()
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from ChildPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO ChildPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[ChildPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@ChildPicture", aryPicture)
                        PictureDB.Parameters.AddWithValue("@PicturePath", "")
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", True)
                        PictureDB.ExecuteNonQuery()
                    Else
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from ChildPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO ChildPictures ([ChildNo],[ChildName],[PictureName],[PictureDate],[ChildPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@ChildPicture", "")
                        PictureDB.Parameters.AddWithValue("@PicturePath", strTempPath)
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", False)
                        PictureDB.ExecuteNonQuery()
                    End If
                    If frmPictures.SelectPicChild() = True Then
                        frmPictures.LoadList3()
                    End If

                ElseIf chkBaptism.Checked = True Then
                    If Check1.Checked = True Then
                        Picture1.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
                        Picture1.Image.Save(strTempFull)
                        outPicBaptism = New System.IO.FileStream(strTempFull, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        aryPicture = New Byte(outPicBaptism.Length - 1) {}
                        outPicBaptism.Read(aryPicture, 0, aryPicture.Length)
                        outPicBaptism.Close()
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from BaptismPictures")
                        PictureDB.Connection = ConKidPic
                        ' The date column here is BabtismPictureDate; binding is positional, so
                        ' the value added under the name @PictureDate still fills it.
                        PictureDB.CommandText = "INSERT INTO BaptismPictures ([ChildNo],[ChildName],[PictureName],[BabtismPictureDate],[BabtismPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BabtismPicture", aryPicture)
                        PictureDB.Parameters.AddWithValue("@PicturePath", "")
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", True)
                        PictureDB.ExecuteNonQuery()
                    Else
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from BaptismPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO BaptismPictures ([ChildNo],[ChildName],[PictureName],[BabtismPictureDate],[BabtismPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BabtismPicture", "")
                        PictureDB.Parameters.AddWithValue("@PicturePath", strTempPath)
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", False)
                        PictureDB.ExecuteNonQuery()
                    End If
                    ' frmBaptism reloads its list unconditionally, unlike the other branches,
                    ' which first check a select call.
                    frmBaptism.LoadList2()
                ElseIf chkBirthdayPic.Checked = True Then
                    ' The birthday date overwrites txtDate, so this row and every later row of the
                    ' batch use it; Frame2 is disabled from the first birthday entry onward.
                    txtDate.Text = txtBirthdayPicDate.Text
                    Frame2.Enabled = False
                    If Check1.Checked = True Then
                        Picture1.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
                        Picture1.Image.Save(strTempFull)
                        outPicBirthDayPic = New System.IO.FileStream(strTempFull, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        aryPicture = New Byte(outPicBirthDayPic.Length - 1) {}
                        outPicBirthDayPic.Read(aryPicture, 0, aryPicture.Length)
                        outPicBirthDayPic.Close()
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from BirthDayPictures")
                        PictureDB.Connection = ConKidPic
                        ' This table takes nine columns, with BirthdayField third, so its value
                        ' must also be added third.
                        PictureDB.CommandText = "INSERT INTO BirthDayPictures ([ChildNo],[ChildName],[BirthdayField],[PictureName],[PictureDate],[BirthdayPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        ' CLng throws on an empty or non-numeric txtBirthdayField, which ends the
                        ' batch like a bad child number.
                        PictureDB.Parameters.AddWithValue("@BirthdayField", CLng(txtBirthdayField.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BirthdayPicture", aryPicture)
                        PictureDB.Parameters.AddWithValue("@PicturePath", "")
                        PictureDB.Parameters.AddWithValue("@PictureType", strType)
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", True)
                        PictureDB.ExecuteNonQuery()
                    Else
                        Dim PictureDB As OleDbCommand
                        PictureDB = New OleDbCommand("Select * from BirthDayPictures")
                        PictureDB.Connection = ConKidPic
                        PictureDB.CommandText = "INSERT INTO BirthDayPictures ([ChildNo],[ChildName],[BirthdayField],[PictureName],[PictureDate],[BirthdayPicture],[PicturePath],[PictureType],[PictureInDatabase]) VALUES (?,?,?,?,?,?,?,?,?)"
                        PictureDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
                        PictureDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
                        PictureDB.Parameters.AddWithValue("@BirthdayField", CLng(txtBirthdayField.Text))
                        PictureDB.Parameters.AddWithValue("@PictureName", strName)
                        PictureDB.Parameters.AddWithValue("@PictureDate", CDate(txtDate.Text).ToShortDateString)
                        PictureDB.Parameters.AddWithValue("@BirthdayPicture", "")
                        PictureDB.Parameters.AddWithValue("@PicturePath", strTempPath)
                        ' A path-only birthday row gets an empty PictureType instead of strType,
                        ' unlike the path-only rows of the other categories.
                        PictureDB.Parameters.AddWithValue("@PictureType", "")
                        PictureDB.Parameters.AddWithValue("@PictureInDatabase", False)
                        PictureDB.ExecuteNonQuery()
                    End If
                    If frmBirthDates.SelectPictures() = True Then
                        frmBirthDates.LoadList2()
                    End If
                End If
            Next iPic
            ' Reached only after every entry was inserted; closing the form drops the list.
            Me.Close()
        Catch ex As Exception
            ' Shows the first failure; the entries after it are not attempted, and the ones before
            ' it are already in the database.
            MsgBox(ex.Message)
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub


    ''' <summary>
    ''' Clicking the date text swaps it for the date picker; dpDate_LostFocus swaps them back.
    ''' </summary>
    Private Sub TxtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
        txtDate.Visible = False
        dpDate.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the picked date back as short-date text, the form that cmdCopy_Click later parses
    ''' with CDate.
    ''' </summary>
    Private Sub dpDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDate.LostFocus
        txtDate.Text = dpDate.Value.ToShortDateString
        dpDate.Visible = False
        txtDate.Visible = True

    End Sub
    ''' <summary>
    ''' Appends every file chosen in the multi-select dialog to List1. Earlier entries stay, and the
    ''' same file can be added twice, which gives two rows on copy. Cancel adds nothing.
    ''' </summary>
    Private Sub cmdSelectFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectFile.Click

        Try

            ' Cmd1 here is the form's file dialog, not the local adapter of the same name inside
            ' ReadText.
            With Cmd1
                .Multiselect = True
                If .ShowDialog() = DialogResult.OK Then
                    Dim sFileName As String
                    For Each sFileName In .FileNames
                        List1.Items.Add(sFileName)
                    Next
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try

    End Sub

    Private Sub cmdDeletePic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeletePic.Click
        With List1
            ' With no selection the index is -1 and nothing is removed.
            If .SelectedIndex >= 0 Then
                .Items.RemoveAt(.SelectedIndex)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Previews the selected path in Picture2; the check skips the moment when the selection is
    ''' cleared. FromFile throws on a missing or non-image file, and nothing here catches it, so
    ''' during the copy loop that exception ends the batch in cmdCopy_Click's handler.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged

        If List1.SelectedItem IsNot Nothing Then
            Picture2.Image = System.Drawing.Image.FromFile(List1.SelectedItem.ToString)
        End If

    End Sub

End Class
