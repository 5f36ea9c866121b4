Imports System.Data.OleDb

''' <summary>
''' Keeps one FirstPram record per child, keyed by ChildNo: when, where and for how much the first
''' pram was bought, a description and its picture. Texts, colours and children are loaded once, on
''' first activation.
''' </summary>
Public Class frmFirstPram
    ''' <summary>
    ''' Every query method here assigns strSql before use, so its value after a call is only the
    ''' last SQL text built.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' Set False at the end of the first Activated, so later activations skip all loading. Each of
    ''' the four load steps catches its own errors, so one failing step still lets it be set.
    ''' </summary>
    Dim boolFirst As Boolean = True
    Private dsLanguage As DataSet
    ''' <summary>
    ''' Filled by LoadMyRec. LoadKids reads its first MyRecord row, so LoadMyRec has to run before
    ''' LoadKids.
    ''' </summary>
    Private dsMyRec As DataSet
    ''' <summary>
    ''' Holds the rows in ChildCallingName order, the order in which cboChild and lstChild are
    ''' filled.
    ''' </summary>
    Private dsChildren As DataSet
    ''' <summary>
    ''' Stays Nothing until SelectPram first gets past reading txtChild. UpdateFields saves nothing
    ''' while it is Nothing.
    ''' </summary>
    Private dsFirstPram As DataSet

    ''' <summary>
    ''' Returns True only when the child in txtChild has a FirstPram row. Any error, such as an
    ''' empty txtChild, also returns False.
    ''' </summary>
    Private Function SelectPram() As Boolean
        Try
            ' CLng on the column makes the comparison numeric. OleDb fills each ? by position, so
            ' the parameter name is only a label.
            strSql = "SELECT * FROM FirstPram WHERE CLng(ChildNo) = ?"
            Dim adpt As New OleDbDataAdapter(strSql, ConKids)
            ' An empty or non-numeric txtChild makes CLng throw here, so the Catch returns False
            ' before dsFirstPram is replaced.
            adpt.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            ' A fresh DataSet on each call ensures no rows of the previous child remain.
            dsFirstPram = New DataSet()
            adpt.Fill(dsFirstPram, "FirstPram")
            Return dsFirstPram.Tables("FirstPram").Rows.Count > 0
        Catch
            Return False
        End Try
    End Function

    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColor As New DataSet()
            adapt.Fill(dsColor, "FormSetUp")
            ' Only the first FormSetUp row is used.
            If dsColor.Tables("FormSetUp").Rows.Count > 0 Then
                With dsColor.Tables("FormSetUp").Rows(0)
                    ' The stored colour texts go through SelectColors to get the Color each
                    ' property takes. All five labels share the FormTextForeColor value.
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label2.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label3.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label4.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    lblName.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    ' Frame1 and Frame2 take the same frame foreground and background colours.
                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If
        Catch ex As Exception
            ' Errors are only printed to the debug output, and the form keeps its designer
            ' colours.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmFirstPram WHERE CStr(MyLanguage) = ?"
            Dim adapt As New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the parameter always
            ' has a value.
            adapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet()
            adapt.Fill(dsLanguage, "Language")
            ' Falls back to the English row when the current language has none.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                ' The English fallback is written into the SQL text itself, so this second query
                ' takes no parameter.
                strSql = "SELECT * FROM frmFirstPram WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                adapt = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet()
                adapt.Fill(dsLanguage, "Language")
            End If
            ' If neither the current language nor English has a row, Rows(0) throws and the Catch
            ' leaves the designer texts in place.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                lblName.Text = .Item("lblName").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the visible name list and the hidden ChildNo list in step, then preselects the child
    ''' stored in MyRecord.
    ''' </summary>
    Private Sub LoadKids()
        Dim count As Integer
        Dim adapt As OleDbDataAdapter
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            adapt = New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet()
            adapt.Fill(dsChildren, "Children")
            For count = 0 To dsChildren.Tables("Children").Rows.Count - 1
                ' cboChild_SelectedIndexChanged finds a name's ChildNo by copying the index
                ' across. Both Add calls must therefore stay in one loop, one per row.
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(count)("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(count)("ChildNo")))
            Next
            ' An empty ChildName in MyRecord leaves no child preselected. An empty MyRecord table,
            ' or a dsMyRec left Nothing, throws here, and the Catch skips the preselection.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                ' txtChild takes the ChildID before the combo changes. dsFirstPram is still
                ' Nothing at this point, so the UpdateFields run from the index change saves
                ' nothing.
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                ' Setting the text to a listed name selects that item. This raises
                ' SelectedIndexChanged, which loads the child's FirstPram row.
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadMyRec()
        Dim adapt As OleDbDataAdapter
        Try
            strSql = "SELECT * from MyRecord"
            adapt = New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet()
            adapt.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, so boolFirst makes the loading run once.
    ''' </summary>
    Private Sub frmFirstPram_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            If (boolFirst = False) Then Exit Sub
            ' LoadMyRec comes first because LoadKids reads dsMyRec. LoadKids comes last because
            ' selecting a child shows that child's row.
            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmFirstPram_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Typed values reach the database only through UpdateFields, which runs on close, on a
        ' child change and before New. Closing is never cancelled here.
        Call UpdateFields()
        UpdateMyRec("frmFirstPram")
    End Sub

    ''' <summary>
    ''' UpdateFields saves under the ChildNo still held in txtChild, so it runs before the switch.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChild.SelectedIndexChanged
        Call UpdateFields()
        Call ClearFields()
        Try
            ' Both lists were filled in the same order, so the same index gives the ChildNo that
            ' belongs to the chosen name.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CStr(CLng(lstChild.SelectedItem))
            ' For a child without a row, the boxes stay as ClearFields left them until cmdPramNew
            ' makes one.
            If (SelectPram() = True) Then
                ShowFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ClearFields()
        txtPurchaseDate.Text = ""
        ' The price resets to "0", which is numeric. A row saved with this box untouched therefore
        ' stores 0, not an empty value.
        txtPrice.Text = "0"
        txtWhere.Text = ""
        txtDescription.Text = ""
        Picture1.Image = Nothing
    End Sub

    Private Sub ShowFields()
        Dim bm As Bitmap
        Dim myPictureByteArray() As Byte
        Try
            ' One row per child; the first is shown.
            With dsFirstPram.Tables("FirstPram").Rows(0)
                ' Only a value that IsDate accepts is shown, as a short date in the current
                ' culture. Otherwise the box keeps the empty text ClearFields set.
                If IsDate(.Item("PurchaseDate")) Then txtPurchaseDate.Text = CDate(.Item("PurchaseDate")).ToShortDateString
                ' A null price leaves the "0" from ClearFields. Otherwise m_strNumberFormat
                ' decides how the number is shown.
                If Not IsDBNull(.Item("PurchasePrice")) Then txtPrice.Text = Format(.Item("PurchasePrice"), m_strNumberFormat)
                txtWhere.Text = .Item("PurchaseWhere").ToString & ""
                txtDescription.Text = .Item("Description").ToString & ""
                If Not IsDBNull(.Item("PramPicture")) Then
                    ' Bytes that do not decode as an image make the Bitmap constructor throw. The
                    ' Catch then leaves Picture1 as ClearFields set it.
                    myPictureByteArray = CType(.Item("PramPicture"), Byte())
                    Dim memoryStream As New System.IO.MemoryStream(myPictureByteArray)
                    bm = New Bitmap(memoryStream)
                    memoryStream.Close()
                    Picture1.Image = bm
                    Picture1.Refresh()
                    StretchSourcePictureFromPicture(bm, Picture1)
                Else
                    Picture1.Image = Nothing
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown child's row. Nothing is saved before a row has been read, so the empty boxes
    ''' of the form just opened never overwrite it. An empty date or price is stored empty.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            If dsFirstPram Is Nothing Then Return
            ' The text passed to the constructor is replaced by CommandText before the command
            ' runs.
            Dim cmdUpdate As New OleDbCommand("Select * from FirstPram")
            cmdUpdate.Connection = ConKids
            ' The five AddWithValue calls below must keep the order of the ? marks, because OleDb
            ' matches them by position, not by the @ names.
            cmdUpdate.CommandText = "UPDATE FirstPram SET [PurchaseDate] = ?,[PurchasePrice] = ?,[PurchaseWhere] = ?,[Description] = ? WHERE [ChildNo] = ?"
            cmdUpdate.Parameters.AddWithValue("@PurchaseDate", DateText(txtPurchaseDate.Text))
            ' A price of "12.50" goes in as the Double 12.5, parsed in the current culture. "" or
            ' "abc" goes in as an empty string.
            cmdUpdate.Parameters.AddWithValue("@PurchasePrice", If(IsNumeric(txtPrice.Text), CDbl(txtPrice.Text), ""))
            cmdUpdate.Parameters.AddWithValue("@PurchaseWhere", Trim(txtWhere.Text))
            cmdUpdate.Parameters.AddWithValue("@Description", Trim(txtDescription.Text))
            ' The ChildNo is taken from txtChild, so this must run before txtChild changes. If no
            ' matching row exists, the UPDATE changes nothing.
            cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmdUpdate.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPramPicLoad_Click(sender As Object, e As EventArgs) Handles cmdPramPicLoad.Click
        Dim strShort As String
        Dim strTypeExtension As String
        Dim myPicture As Byte()
        Try
            With Cmd1
                ' FileName is cleared first, so an empty FileName after the dialog means nothing
                ' was chosen.
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub
                ' The picture is shown before it is stored, so it stays visible even if the save
                ' below fails.
                Picture1.Image = Image.FromFile(.FileName)
                ' The extension without the dot: "pram.jpeg" gives "jpeg", "pram.png" gives "png".
                strTypeExtension = Strings.Right(.FileName, 4)
                strShort = Strings.Left(strTypeExtension, 1)
                ' A three-letter extension still carries its dot in the last four characters, and
                ' only that case is cut to the last three.
                If strShort = "." Then
                    strTypeExtension = Strings.Right(.FileName, 3)
                End If
                Dim myPictureFileStream As New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                ' ReDim takes the upper bound, so Length - 1 gives an array of exactly Length
                ' bytes.
                ReDim myPicture(myPictureFileStream.Length - 1)
                myPictureFileStream.Read(myPicture, 0, myPicture.Length)
                myPictureFileStream.Close()
                Dim cmdUpdate As New OleDbCommand("Select * from FirstPram")
                cmdUpdate.Connection = ConKids
                ' Only the two picture columns change. The child's row must already exist, made by
                ' cmdPramNew; otherwise no row is updated.
                cmdUpdate.CommandText = "UPDATE FirstPram SET [PramPicture] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@PramPicture", myPicture)
                cmdUpdate.Parameters.AddWithValue("@PictureType", strTypeExtension)
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPramPicDelete_Click(sender As Object, e As EventArgs) Handles cmdPramPicDelete.Click
        Dim intResponse As Integer
        ' Only Yes deletes. No and Cancel both leave the picture as it is.
        intResponse = MessageBox.Show("Do you really want to delete this pram Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intResponse = vbYes Then
                Dim cmdUpdate As New OleDbCommand("Select * from FirstPram")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE FirstPram SET [PramPicture] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                ' The picture and its type are set to empty strings, not to null.
                cmdUpdate.Parameters.AddWithValue("@PramPicture", "")
                cmdUpdate.Parameters.AddWithValue("@PictureType", "")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
                Picture1.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPramPicCopy_Click(sender As Object, e As EventArgs) Handles cmdPramPicCopy.Click
        ' Clearing first means a copy with no picture shown leaves the clipboard empty rather than
        ' holding an older item.
        My.Computer.Clipboard.Clear()
        If Picture1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Picture1.Image)
        End If
    End Sub

    Private Sub cmdPramPicPaste_Click(sender As Object, e As EventArgs) Handles cmdPramPicPaste.Click
        Dim myPicture As Byte()
        Try
            If My.Computer.Clipboard.ContainsImage() Then
                Picture1.Image = My.Computer.Clipboard.GetImage
                ' Stored as JPEG bytes.
                Dim myPictureStream As New System.IO.MemoryStream
                Picture1.Image.Save(myPictureStream, Imaging.ImageFormat.Jpeg)
                myPicture = myPictureStream.ToArray
                Dim cmdUpdate As New OleDbCommand("Select * from FirstPram")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE FirstPram SET [PramPicture] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@PramPicture", myPicture)
                ' The type is always "jpeg", whatever format was on the clipboard, which matches
                ' the re-encoded bytes.
                cmdUpdate.Parameters.AddWithValue("@PictureType", "jpeg")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' The clipboard is cleared both after a paste and after the no-image message.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPramPicShow_Click(sender As Object, e As EventArgs) Handles cmdPramPicShow.Click
        Try
            If Picture1.Image Is Nothing Then
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
            ' Opened with whatever program the system links to .jpg files. Path.Combine, because
            ' Image.Save writes through the native picture library, which would take a backslash
            ' on Linux as part of the file name.
            Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpg"))
            ' Each click overwrites the same TempPicture.jpg in m_Path.
            Dim myProcess As New Process
            myProcess.StartInfo.FileName = IO.Path.Combine(m_Path, "TempPicture.jpg")
            myProcess.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Saves and clears the shown child, inserts the child's row and reads it back, so what is
    ''' typed next is saved into it.
    ''' </summary>
    Private Sub cmdPramNew_Click(sender As Object, e As EventArgs) Handles cmdPramNew.Click
        Call UpdateFields()
        Call ClearFields()
        Try
            ' Only ChildNo is given, so every other column of the new row starts empty or at the
            ' table's default.
            Dim cmdInsert As New OleDbCommand("Select * from FirstPram")
            cmdInsert.Connection = ConKids
            cmdInsert.CommandText = "INSERT INTO FirstPram ([ChildNo]) VALUES (?)"
            ' An empty txtChild makes CLng throw here, so no row is inserted and the Catch ends
            ' the handler.
            cmdInsert.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmdInsert.ExecuteNonQuery()
            If SelectPram() Then ShowFields()
            txtPurchaseDate.Focus()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdPramDelete_Click(sender As Object, e As EventArgs) Handles cmdPramDelete.Click
        Dim intResponse As Integer
        intResponse = MessageBox.Show("Do you really want to delete this first pram information ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intResponse = vbYes Then
                ' This removes every FirstPram row of the child, not only the one shown.
                strSql = "DELETE * from FirstPram WHERE CLng(ChildNo) = ?"
                Dim cmdDelete As New OleDbCommand(strSql, ConKids)
                cmdDelete.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdDelete.ExecuteNonQuery()
                ' dsFirstPram still holds the deleted row afterwards. A later UpdateFields then
                ' runs an UPDATE that matches no row and changes nothing.
                Call ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub txtPurchaseDate_MouseDown(sender As Object, e As MouseEventArgs) Handles txtPurchaseDate.MouseDown
        ' The text box and the picker swap places, so the picker is visible only while a date is
        ' being edited.
        txtPurchaseDate.Visible = False
        dpPurchaseDate.Visible = True
        ' If the box holds no valid date, the picker keeps its last value.
        If IsDate(txtPurchaseDate.Text) Then dpPurchaseDate.Value = CDate(txtPurchaseDate.Text)
    End Sub

    Private Sub dpPurchaseDate_LostFocus(sender As Object, e As EventArgs) Handles dpPurchaseDate.LostFocus
        ' Leaving the picker always writes a date back. Clicking an empty box and then leaving it
        ' fills in the picker's current value.
        txtPurchaseDate.Text = dpPurchaseDate.Value.ToShortDateString
        dpPurchaseDate.Visible = False
        txtPurchaseDate.Visible = True
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmFirstPram"
            .Show()
        End With
    End Sub
End Class
