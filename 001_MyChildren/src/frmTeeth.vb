Imports System.Data.OleDb

''' <summary>
''' The date each tooth came, per child: one Teeth row with Teeth(1) to Teeth(10) for the lower
''' jaw, Teeth(11) to Teeth(20) for the upper jaw, a note and the teeth picture. Built on
''' frmWeightLength.
''' </summary>
Public Class frmTeeth

    ''' <summary>
    ''' Guards the Activated handler: Activated fires again each time the form regains focus, and
    ''' without this flag the lists would be filled a second time.
    ''' </summary>
    Dim boolFirst As Boolean = True
    Dim strSql As String
    Dim dsLanguage As DataSet
    Dim dsChildren As DataSet
    ''' <summary>
    ''' Holds MyRecord; LoadKids takes its first row to pick the child shown first.
    ''' </summary>
    Dim dsMyRec As DataSet
    ''' <summary>
    ''' Holds the Teeth rows of the child shown, filled by SelectChild, and is Nothing until a child
    ''' is first chosen. UpdateFields saves only while it holds a row, so it must always belong to
    ''' the child in txtChild.
    ''' </summary>
    Dim dsTeeth As DataSet

    ''' <summary>
    ''' LoadKids reads the first row of dsMyRec, so this has to run before it.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim daMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            daMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Captions from the frmTeeth row for m_FileExt, else the English row. Both jaws share the
    ''' Head1 and Head2 headings; Label1_0 to Label1_19 name the teeth.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmTeeth WHERE CStr(MyLanguage) = ?"
            Dim daLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            daLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmTeeth WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                daLanguage.Fill(dsLanguage, "Language")
            End If

            ' If neither the language row nor the English row exists, Rows(0) throws. The catch
            ' takes it and the designer captions stay.
            Dim drLanguage As DataRow = dsLanguage.Tables("Language").Rows(0)
            Me.Text = drLanguage.Item("Form").ToString
            lblChild.Text = drLanguage.Item("lblChild").ToString
            lblLowerTeeth.Text = drLanguage.Item("LowerTeeth").ToString
            lblUpperTeeth.Text = drLanguage.Item("UpperTeeth").ToString
            lblHead1_0.Text = drLanguage.Item("Head1").ToString
            lblHead1_1.Text = drLanguage.Item("Head1").ToString
            lblHead2_0.Text = drLanguage.Item("Head2").ToString
            lblHead2_1.Text = drLanguage.Item("Head2").ToString
            Label6.Text = drLanguage.Item("Label6").ToString
            ' Controls are found by Name among the form's direct children only. A label moved into
            ' a panel or group box would not be found, and the first miss ends the loop through
            ' the catch.
            For i As Integer = 0 To 19
                Me.Controls("Label1_" & i).Text = drLanguage.Item("Label1_" & i).ToString
            Next i
            drLanguage = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with none, the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daColors As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColors As New DataSet
            daColors.Fill(dsColors, "FormSetUp")
            If dsColors.Tables("FormSetUp").Rows.Count > 0 Then
                Dim drColors As DataRow = dsColors.Tables("FormSetUp").Rows(0)
                Me.BackColor = SelectColors(drColors.Item("FormBackColor").ToString)
                ' Each label that is a direct child gets the text colour, including the heading
                ' and tooth labels set in ShowText. Controls inside containers keep their own
                ' colour.
                For Each ctlLabel As Control In Me.Controls
                    If TypeOf ctlLabel Is Label Then ctlLabel.ForeColor = SelectColors(drColors.Item("FormTextForeColor").ToString)
                Next
                drColors = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one is index i in the
    ''' other. MyRecord's child is then chosen, which shows its row.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim daChildren As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            daChildren.Fill(dsChildren, "Children")
            For x As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                ' ChildNo is kept as Long so that cboChild_SelectedIndexChanged can read it back
                ' with the same index.
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(x).Item("ChildNo")))
            Next
            ' With an empty ChildName, no child is chosen and the boxes stay empty until the user
            ' picks one.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                ' Setting the text to a name in the list selects that entry, which raises
                ' cboChild_SelectedIndexChanged. That handler sets txtChild again from lstChild
                ' and loads the row. dsTeeth is still Nothing at that point, so its UpdateFields
                ' writes nothing.
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Teeth rows of the child in txtChild into dsTeeth; True when there is one.
    ''' </summary>
    Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM Teeth WHERE CLng(ChildNo) = ?"
            Dim daTeeth As New OleDbDataAdapter(strSql, ConKids)
            ' If txtChild is empty or not a number, CLng throws and the catch returns False. The
            ' caller then leaves the boxes as ClearFields left them.
            daTeeth.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsTeeth = New DataSet
            daTeeth.Fill(dsTeeth, "Teeth")
            ' A child can have more than one row, since cmdNewTeeth inserts without checking.
            ' ShowFields shows row 0, while UpdateFields matches by ChildNo and writes to all of
            ' them.
            Return dsTeeth.Tables("Teeth").Rows.Count > 0
        Catch
            Return False
        End Try
    End Function

    Private Sub ClearFields()
        ' The names txtTeeth1 to txtTeeth20 follow the columns Teeth(1) to Teeth(20). ShowFields
        ' and UpdateFields depend on the same numbering.
        For i As Integer = 1 To 20
            Me.Controls("txtTeeth" & i).Text = ""
        Next i
        txtNote.Text = ""
        picTeeth.Image = Nothing
    End Sub

    ''' <summary>
    ''' Shows row 0 of dsTeeth: the dates, the note and the picture bytes.
    ''' </summary>
    Private Sub ShowFields()
        Try
            With dsTeeth.Tables("Teeth").Rows(0)
                For i As Integer = 1 To 20
                    ' A Null column gives "" through ToString, so a tooth without a date shows an
                    ' empty box.
                    Me.Controls("txtTeeth" & i).Text = .Item("Teeth(" & i & ")").ToString
                Next i
                txtNote.Text = .Item("Note").ToString
                ' The picture is decoded only when the column holds something. A Null column gives
                ' "" here and leaves picTeeth empty, as ClearFields set it.
                If Not .Item("TeethPic").ToString = "" Then
                    ' The column value is cast to a byte array, the form in which cmdNewPic and
                    ' cmdPastePic write it.
                    Dim stmImage As New System.IO.MemoryStream(CType(.Item("TeethPic"), Byte()))
                    Dim bmpImage As New System.Drawing.Bitmap(stmImage)
                    stmImage.Close()
                    picTeeth.Image = bmpImage
                    StretchSourcePictureFromPicture(bmpImage, picTeeth)
                End If
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the dates and the note to the child's Teeth row. A box without a date is written
    ''' empty, so one empty box does not stop the others being saved.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            ' Only a row that is shown is written back: before the first child is shown, or for a
            ' child without a row, there is nothing to save and the boxes are empty.
            If dsTeeth Is Nothing OrElse dsTeeth.Tables("Teeth").Rows.Count = 0 Then Exit Sub
            ' The SELECT text is replaced before the command runs; only the command's connection
            ' is used.
            Dim cmd As New OleDbCommand("Select * from Teeth")
            cmd.Connection = ConKids
            strSql = "UPDATE Teeth SET "
            ' OleDb binds parameters by position, not by name. They must be added in the order of
            ' the question marks: twenty teeth, then Note, then ChildNo, 22 in all.
            For i As Integer = 1 To 20
                ' Brackets are needed because the column names contain parentheses, giving
                ' "[Teeth(1)] = ?,[Teeth(2)] = ?," and so on up to Teeth(20).
                strSql = strSql & "[Teeth(" & i & ")] = ?,"
                ' A box holding "soon" fails IsDate and is written as "". A real date is parsed
                ' and written back in the current culture's short date form, the same form the box
                ' shows.
                If IsDate(Me.Controls("txtTeeth" & i).Text) Then
                    cmd.Parameters.AddWithValue("@Teeth" & i, CDate(Me.Controls("txtTeeth" & i).Text).ToShortDateString)
                Else
                    cmd.Parameters.AddWithValue("@Teeth" & i, "")
                End If
            Next i
            cmd.CommandText = strSql & "[Note] = ? WHERE [ChildNo] = ?"
            cmd.Parameters.AddWithValue("@Note", Trim(txtNote.Text))
            ' Each row of this child is updated. When called from cboChild_SelectedIndexChanged,
            ' txtChild still holds the old child here.
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The setup runs on the first activation only.
    ''' </summary>
    Private Sub frmTeeth_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not boolFirst Then Exit Sub
            LoadMyRec()
            ShowText()
            ShowColors()
            ' LoadKids runs after LoadMyRec because it reads dsMyRec. It also runs after ShowText
            ' and ShowColors, so captions and colours are set before the first child is shown.
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmTeeth_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' UpdateFields returns at once when no row is shown, so closing with no child chosen
        ' writes nothing.
        UpdateFields()
        UpdateMyRec("frmTeeth")
    End Sub

    ''' <summary>
    ''' The shown row is saved under the old txtChild before txtChild takes the new ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            ' The combo's index is also the index in lstChild, because LoadKids fills both in one
            ' loop.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            ' For a child without a row, dsTeeth is left empty, so the next UpdateFields writes
            ' nothing for that child.
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the child's Teeth row, as frmWeightLength's New does (without checking for one
    ''' already there).
    ''' </summary>
    Private Sub cmdNewTeeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewTeeth.Click
        Try
            ' The shown row is saved first, because ClearFields then empties the boxes.
            UpdateFields()
            ClearFields()
            Dim cmd As New OleDbCommand("Select * from Teeth")
            cmd.Connection = ConKids
            ' Only ChildNo is given, so the other columns take the table's defaults. SelectChild
            ' then loads the new row so that it is shown and can be saved.
            cmd.CommandText = "INSERT INTO Teeth (ChildNo) Values(?)"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteTeeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteTeeth.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete this Teeth record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Only Yes deletes; No and Cancel both leave the row.
            If intMyMsg = MsgBoxResult.Yes Then
                ' "DELETE *" is Access SQL. Each Teeth row of the child is removed.
                strSql = "DELETE * from Teeth WHERE CLng(ChildNo) = ?"
                Dim cmd As New OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                ' dsTeeth still holds the deleted row, so a later UpdateFields runs an UPDATE that
                ' matches no row.
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmTeeth"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' The one date picker dpTeeth takes the place of the date box clicked, and gives the date
    ''' back to it when it loses focus.
    ''' </summary>
    Private Sub txtTeeth_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTeeth1.MouseDown, txtTeeth2.MouseDown, txtTeeth3.MouseDown, txtTeeth4.MouseDown, txtTeeth5.MouseDown, txtTeeth6.MouseDown, txtTeeth7.MouseDown, txtTeeth8.MouseDown, txtTeeth9.MouseDown, txtTeeth10.MouseDown, txtTeeth11.MouseDown, txtTeeth12.MouseDown, txtTeeth13.MouseDown, txtTeeth14.MouseDown, txtTeeth15.MouseDown, txtTeeth16.MouseDown, txtTeeth17.MouseDown, txtTeeth18.MouseDown, txtTeeth19.MouseDown, txtTeeth20.MouseDown
        Dim txtDate As Control = sender
        ' The picker is placed at the box's position in the same parent, covering it. The box is
        ' hidden so that only the picker takes the clicks.
        dpTeeth.Location = txtDate.Location
        dpTeeth.Tag = txtDate
        txtDate.Visible = False
        dpTeeth.Visible = True
        ' If the box holds no date, the picker keeps its last value. An empty box then shows the
        ' date of the box edited before, and LostFocus writes that date into it.
        If IsDate(txtDate.Text) Then dpTeeth.Value = CDate(txtDate.Text)
    End Sub

    Private Sub dpTeeth_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpTeeth.LostFocus
        Dim txtDate As Control = dpTeeth.Tag
        ' The date goes back in the short date form, which UpdateFields reads again with IsDate
        ' and CDate.
        txtDate.Text = dpTeeth.Value.ToShortDateString
        dpTeeth.Visible = False
        txtDate.Visible = True
    End Sub

    Private Sub cmdNewPic_Click(sender As Object, e As EventArgs) Handles cmdNewPic.Click
        Dim strShort As String
        Dim strTypeExtension As String
        Dim myPicture As Byte()
        Try
            With Cmd1
                ' FileName is emptied first, so a cancelled dialog leaves it empty and the method
                ' stops.
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub
                picTeeth.Image = Image.FromFile(.FileName)
                ' The extension without the dot: "teeth.jpeg" gives "jpeg", "teeth.png" "png".
                strTypeExtension = Strings.Right(.FileName, 4)
                strShort = Strings.Left(strTypeExtension, 1)
                If strShort = "." Then
                    strTypeExtension = Strings.Right(.FileName, 3)
                End If
                Dim myPictureFileStream As New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                ' The upper bound is Length - 1, so the array holds exactly Length bytes: a
                ' 2048-byte file gives myPicture(2047).
                ReDim myPicture(myPictureFileStream.Length - 1)
                myPictureFileStream.Read(myPicture, 0, myPicture.Length)
                myPictureFileStream.Close()
                Dim cmdUpdate As New OleDbCommand("Select * from Teeth")
                cmdUpdate.Connection = ConKids
                ' The picture is written at once, not through UpdateFields. If the child has no
                ' Teeth row, the picture is shown but nothing is stored.
                cmdUpdate.CommandText = "UPDATE Teeth SET [TeethPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@TeethPic", myPicture)
                cmdUpdate.Parameters.AddWithValue("@PictureType", strTypeExtension)
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeletePic_Click(sender As Object, e As EventArgs) Handles cmdDeletePic.Click
        Dim intResponse As Integer
        intResponse = MessageBox.Show("Do you really want to delete this teeth Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intResponse = vbYes Then
                Dim cmdUpdate As New OleDbCommand("Select * from Teeth")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE Teeth SET [TeethPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                ' Both columns are set to empty text rather than Null.
                cmdUpdate.Parameters.AddWithValue("@TeethPic", "")
                cmdUpdate.Parameters.AddWithValue("@PictureType", "")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
                picTeeth.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCopyPic_Click(sender As Object, e As EventArgs) Handles cmdCopyPic.Click
        ' The clipboard is cleared first, so with no picture it is left empty rather than holding
        ' older content.
        My.Computer.Clipboard.Clear()
        If picTeeth.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(picTeeth.Image)
        End If
    End Sub

    Private Sub cmdPastePic_Click(sender As Object, e As EventArgs) Handles cmdPastePic.Click
        Dim myPicture As Byte()
        Try
            If My.Computer.Clipboard.ContainsImage() Then
                picTeeth.Image = My.Computer.Clipboard.GetImage
                ' Saved as a JPEG file first, so the stored bytes are always a JPEG.
                picTeeth.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), Imaging.ImageFormat.Jpeg)
                ' The JPEG file just written is read back to get its bytes, in the same way
                ' cmdNewPic reads a file from disk.
                Dim myPictureFileStream As New System.IO.FileStream(m_Path & "\TempPicture.jpeg", System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                ReDim myPicture(myPictureFileStream.Length - 1)
                myPictureFileStream.Read(myPicture, 0, myPictureFileStream.Length)
                myPictureFileStream.Close()
                Dim cmdUpdate As New OleDbCommand("Select * from Teeth")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE Teeth SET [TeethPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@TeethPic", myPicture)
                cmdUpdate.Parameters.AddWithValue("@PictureType", "jpeg")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            ' The clipboard is cleared whether or not an image was pasted, so it is empty
            ' afterwards in both cases.
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdShowPic_Click(sender As Object, e As EventArgs) Handles cmdShowPic.Click
        Try
            If picTeeth.Image Is Nothing Then
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
            ' The same file in m_Path is overwritten on each click.
            picTeeth.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpg"))
            Dim myProcess As New Process
            myProcess.StartInfo.FileName = m_Path & "\TempPicture.jpg"
            ' Starting a file path with no program named opens it in the program the system
            ' associates with .jpg.
            myProcess.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
