' Shows and edits one WhenBorn row per child through OleDb: prices of bread, milk, newspapers and
' petrol, an hourly wage, exchange rates, notes on newspapers and fashions, and a fashion picture.
' On the first activation it loads MyRecord, the captions for the current language, colors, the
' currency and dimension lists, and the children, in that order, because ShowText and LoadKids
' read dsMyRec. Picking a child in cboChild first saves the shown values under the old key in
' txtChild. It then uses the parallel lstChild list to set the new ChildNo, and shows that child's
' row if one exists. txtChild is the key for every update, insert and delete, and closing the form
' saves the fields again before calling UpdateMyRec.
Imports System.Data.OleDb
Imports System.Drawing.Image

Public Class frmWhenIWasBorn
    ''' <summary>
    ''' Shared scratch SQL text, overwritten by each loader and command before use.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' Stays True until the first Activated run has finished loading, so later activations skip all
    ''' the reloading.
    ''' </summary>
    Dim boolFirst As Boolean = True
    Private dsLanguage As DataSet
    Private dsCountry As DataSet
    Private dsDimVolume As DataSet
    Private dsMyRec As DataSet
    Private dsChildren As DataSet
    Private dsWhenBorn As DataSet
    ''' <summary>
    ''' Fills both currency combo boxes with the same list of distinct, non-empty currencies from
    ''' Country, leaving out "N/A".
    ''' </summary>
    Private Sub LoadCurrency()
        Dim strSaveTo As String = ""
        Dim adpt As OleDbDataAdapter
        Dim count As Integer
        Try
            cboCurrency1.Items.Clear()
            cboCurrency2.Items.Clear()
            ' Sorting by Currency puts equal values next to each other, which is what makes the
            ' single strSaveTo comparison below enough to drop duplicates.
            strSql = "SELECT * FROM Country ORDER BY Currency"
            adpt = New OleDbDataAdapter(strSql, ConKids)
            dsCountry = New DataSet()
            adpt.Fill(dsCountry, "Country")
            If dsCountry.Tables("Country").Rows.Count > 0 Then
                For count = 0 To dsCountry.Tables("Country").Rows.Count - 1
                    If dsCountry.Tables("Country").Rows(count)("Currency").ToString = "" Then Continue For
                    If dsCountry.Tables("Country").Rows(count)("Currency").ToString = "N/A" Then Continue For
                    ' strSaveTo holds the last currency added, so a run such as "Euro", "Euro",
                    ' "Yen" adds only "Euro" and "Yen".
                    If dsCountry.Tables("Country").Rows(count)("Currency").ToString = strSaveTo Then Continue For
                    cboCurrency1.Items.Add(dsCountry.Tables("Country").Rows(count)("Currency").ToString)
                    cboCurrency2.Items.Add(dsCountry.Tables("Country").Rows(count)("Currency").ToString)
                    strSaveTo = dsCountry.Tables("Country").Rows(count)("Currency").ToString
                Next
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboDim with the VolumeDim values of DimVolume, keeping only the rows whose
    ''' VolumeLanguage equals m_FileExt.
    ''' </summary>
    Private Sub LoadDim()
        cboDim.Items.Clear()
        Dim adapt As OleDbDataAdapter
        Dim count As Integer
        Try
            strSql = "SELECT * from DimVolume ORDER BY VolumeDim"
            adapt = New OleDbDataAdapter(strSql, ConKids)
            dsDimVolume = New DataSet()
            adapt.Fill(dsDimVolume, "DimVolume")
            For count = 0 To dsDimVolume.Tables("DimVolume").Rows.Count - 1
                If dsDimVolume.Tables("DimVolume").Rows(count)("VolumeLanguage").ToString = m_FileExt Then
                    cboDim.Items.Add(dsDimVolume.Tables("DimVolume").Rows(count)("VolumeDim").ToString)
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the WhenBorn rows of the child in txtChild into dsWhenBorn for ShowFields, and returns
    ''' True only when the query succeeds and finds at least one row.
    ''' </summary>
    Private Function SelectBorn() As Boolean
        Try
            strSql = "SELECT * FROM WhenBorn WHERE CLng(ChildNo) ="
            ' CLng then CStr turns the text box into a whole number first, so " 7" becomes 7; text
            ' that is not a number throws and the Catch returns False.
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            Dim adpt As New OleDbDataAdapter(strSql, ConKids)
            dsWhenBorn = New DataSet()
            adpt.Fill(dsWhenBorn, "WhenBorn")
            If dsWhenBorn.Tables("WhenBorn").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Colors the form from the first FormSetUp row; if that table is empty, the designer colors
    ''' stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adapt As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColor As New DataSet()
            adapt.Fill(dsColor, "FormSetUp")
            If dsColor.Tables("FormSetUp").Rows.Count > 0 Then
                With dsColor.Tables("FormSetUp").Rows(0)
                    ' FormBackColor feeds the form background and FormTextForeColor feeds the
                    ' foreground of every label and lblName, whatever the local variable names
                    ' suggest.
                    Dim strForeColor As String = .Item("FormBackColor").ToString
                    Dim strBackColor As String = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(strForeColor)
                    Label1.ForeColor = SelectColors(strBackColor)
                    Label2.ForeColor = SelectColors(strBackColor)
                    Label3.ForeColor = SelectColors(strBackColor)
                    Label4.ForeColor = SelectColors(strBackColor)
                    Label5.ForeColor = SelectColors(strBackColor)
                    Label6.ForeColor = SelectColors(strBackColor)
                    Label7.ForeColor = SelectColors(strBackColor)
                    Label8.ForeColor = SelectColors(strBackColor)
                    Label9.ForeColor = SelectColors(strBackColor)
                    Label10.ForeColor = SelectColors(strBackColor)
                    Label11.ForeColor = SelectColors(strBackColor)
                    Label12.ForeColor = SelectColors(strBackColor)
                    Label13.ForeColor = SelectColors(strBackColor)
                    Label14.ForeColor = SelectColors(strBackColor)
                    Label15.ForeColor = SelectColors(strBackColor)
                    Label16.ForeColor = SelectColors(strBackColor)
                    Label17.ForeColor = SelectColors(strBackColor)
                    Label18.ForeColor = SelectColors(strBackColor)
                    Label19.ForeColor = SelectColors(strBackColor)
                    Label20.ForeColor = SelectColors(strBackColor)
                    Label21.ForeColor = SelectColors(strBackColor)
                    Label22.ForeColor = SelectColors(strBackColor)
                    Label23.ForeColor = SelectColors(strBackColor)
                    Label24.ForeColor = SelectColors(strBackColor)
                    Label25.ForeColor = SelectColors(strBackColor)
                    Label26.ForeColor = SelectColors(strBackColor)
                    lblName.ForeColor = SelectColors(strBackColor)
                    ' All five frames get the same foreground and background colors from
                    ' FrameForegroundColor and FrameBackgroundColor.
                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame2.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame2.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame3.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame3.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame4.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame4.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    Frame5.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame5.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the captions from the frmWhenIWasBorn table of the language database and copies the
    ''' Currency value from MyRecord into the currency labels, so LoadMyRec must run first.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmWhenIWasBorn WHERE CStr(MyLanguage) = ?"
            Dim adapt As New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the parameter is
            ' always a string value.
            adapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet()
            adapt.Fill(dsLanguage, "Language")
            ' With no rows for the current language, the captions fall back to the English rows;
            ' if those are missing too, Rows(0) throws and the designer captions remain.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmWhenIWasBorn WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                adapt = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet()
                adapt.Fill(dsLanguage, "Language")
            End If
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                ' The currency labels take their text from MyRecord rather than from the language
                ' table.
                Label5.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label6.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label7.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label8.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label25.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label9.Text = .Item("Label9").ToString
                Label10.Text = .Item("Label10").ToString
                Label11.Text = .Item("Label11").ToString
                Label12.Text = .Item("Label12").ToString
                Label13.Text = .Item("Label13").ToString
                ' Label14 to Label18 reuse the Label13 caption, so the language table needs no
                ' columns for them.
                Label14.Text = .Item("Label13").ToString
                Label15.Text = .Item("Label13").ToString
                Label16.Text = .Item("Label13").ToString
                Label17.Text = .Item("Label13").ToString
                Label18.Text = .Item("Label13").ToString
                Label19.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label20.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label21.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label22.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label23.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label24.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("Currency").ToString
                Label26.Text = .Item("Label26").ToString
                Frame1.Text = .Item("Frame1").ToString
                Frame2.Text = .Item("Frame2").ToString
                Frame3.Text = .Item("Frame3").ToString
                Frame4.Text = .Item("Frame4").ToString
                Frame5.Text = .Item("Frame5").ToString
                lblName.Text = .Item("lblName").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the children by ChildCallingName in cboChild, and each ChildNo at the same position in
    ''' lstChild, then selects the child saved in MyRecord.
    ''' </summary>
    Private Sub LoadKids()
        Dim count As Integer
        Dim adapt As OleDbDataAdapter
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            adapt = New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet()
            adapt.Fill(dsChildren, "Children")
            ' Both lists are filled in one loop from the same ordered rows, so index i in cboChild
            ' and index i in lstChild always refer to the same child;
            ' cboChild_SelectedIndexChanged depends on this pairing.
            For count = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(count)("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(count)("ChildNo")))
            Next
            ' A child is preselected only when MyRecord has a non-empty ChildName; its ChildID
            ' goes into txtChild as the current key.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Reads MyRecord into dsMyRec; ShowText and LoadKids read its first row.
    ''' </summary>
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
    ''' Loading happens on the first activation only; the loaders catch their own errors, so the
    ''' flag is normally cleared even when one of them fails.
    ''' </summary>
    Private Sub frmWhenIWasBorn_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            If (boolFirst = False) Then Exit Sub
            LoadMyRec()
            ShowText()
            ShowColors()
            LoadCurrency()
            LoadDim()
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmWhenIWasBorn_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saves pending edits of the current child before MyRecord is updated with this form's
        ' name.
        Call UpdateFields()
        UpdateMyRec("frmWhenIWasBorn")
    End Sub
    ''' <summary>
    ''' Switching children saves the old child's values while txtChild still holds the old key, then
    ''' clears the fields so that a child without a WhenBorn row shows blanks and zeros.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChild.SelectedIndexChanged
        Call UpdateFields()
        Call ClearFields()
        Try
            ' Moves lstChild to the same index so its item, the ChildNo, becomes the new key in
            ' txtChild.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CStr(CLng(lstChild.SelectedItem))
            If (SelectBorn() = True) Then
                ClearFields()
                ShowFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Resets every field: numeric boxes get "0" so CDbl in UpdateFields can still parse them, and
    ''' the newspaper box gets "" so UpdateFields then writes nothing.
    ''' </summary>
    Private Sub ClearFields()
        txtNewspapersWrote.Text = ""
        txtBread.Text = "0"
        txtMilk.Text = "0"
        txtNewspaper.Text = "0"
        txtPetrol.Text = "0"
        cboDim.Text = ""
        txtWage.Text = "0"
        txtYen.Text = "0"
        txtDmark.Text = "0"
        txtDollar.Text = "0"
        txtEuro.Text = "0"
        cboCurrency1.Text = ""
        txtDiv1.Text = "0"
        cboCurrency2.Text = ""
        txtDiv2.Text = "0"
        txtFashion.Text = ""
        Picture1.Image = Nothing
    End Sub
    ''' <summary>
    ''' Copies the first row of dsWhenBorn into the controls, formatting the numbers with
    ''' m_strNumberFormat; SelectBorn or cmdbabyNew_Click must have filled dsWhenBorn first.
    ''' </summary>
    Private Sub ShowFields()
        Dim bm As Bitmap
        Dim myPictureByteArray() As Byte
        Try
            With dsWhenBorn.Tables("WhenBorn").Rows(0)
                txtNewspapersWrote.Text = .Item("NewsPapers").ToString & ""
                txtBread.Text = Format(.Item("CostBread"), m_strNumberFormat)
                txtMilk.Text = Format(.Item("CostMilk"), m_strNumberFormat)
                txtNewspaper.Text = Format(.Item("CostNewspaper"), m_strNumberFormat)
                txtPetrol.Text = Format(.Item("CostPetrol"), m_strNumberFormat)
                cboDim.Text = .Item("CostPetrolim").ToString & ""
                txtWage.Text = Format(.Item("NormalWageHour"), m_strNumberFormat)
                txtYen.Text = Format(.Item("ExRateYen"), m_strNumberFormat)
                txtDmark.Text = Format(.Item("ExRateMark"), m_strNumberFormat)
                txtDollar.Text = Format(.Item("ExRateDollar"), m_strNumberFormat)
                txtEuro.Text = Format(.Item("ExRateEuro"), m_strNumberFormat)
                cboCurrency1.Text = .Item("ExRateCountry1").ToString & ""
                txtDiv1.Text = Format(.Item("ExRateCountry1Val"), m_strNumberFormat)
                cboCurrency2.Text = .Item("ExRateCountry2").ToString & ""
                txtDiv2.Text = Format(.Item("ExRateCountry2Val"), m_strNumberFormat)
                txtFashion.Text = .Item("Fashions").ToString & ""
                ' The picture is handled last, so a failure here leaves the text fields already
                ' filled.
                If .Item("FashionPic") IsNot Nothing Then
                    myPictureByteArray = CType(.Item("FashionPic"), Byte())
                    Dim memoryStream As New System.IO.MemoryStream(myPictureByteArray)
                    Dim i As Image = Image.FromStream(memoryStream)
                    Picture1.Image = i
                    ' Copying the decoded image into a new Bitmap means it no longer depends on
                    ' the memory stream, so the stream can be closed while the picture stays
                    ' usable.
                    bm = New Bitmap(i)
                    memoryStream.Close()
                    Picture1.Image = bm
                    Picture1.Refresh()
                    ' The Bitmap and the picture box are passed on to
                    ' StretchSourcePictureFromPicture after the picture box has been refreshed.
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
    ''' Writes the shown values back to the WhenBorn rows whose ChildNo matches txtChild; an empty
    ''' newspaper box means there is nothing to save, so it returns at once.
    ''' </summary>
    Private Sub UpdateFields()
        Try
            If Len(txtNewspapersWrote.Text) = 0 Then Return
            Dim cmdUpdate As New OleDbCommand("Select * from WhenBorn")
            cmdUpdate.Connection = ConKids
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must stay in the same order as this column list, with ChildNo last.
            cmdUpdate.CommandText = "UPDATE WhenBorn SET [NewsPapers] = ?,[CostBread] = ?,[CostMilk] = ?,[CostNewspaper] = ?,[CostPetrol] = ?,[CostPetrolim] = ?,[NormalWageHour] = ?,[ExRateYen] = ?,[ExRateMark] = ?,[ExRateDollar] = ?,[ExRateEuro] = ?,[ExRateCountry1] = ?,[ExRateCountry1Val] = ?,[ExRateCountry2] = ?,[ExRateCountry2Val] = ?,[Fashions] = ? WHERE [ChildNo] = ?"
            cmdUpdate.Parameters.AddWithValue("@NewsPapers", Trim(txtNewspapersWrote.Text))
            ' CDbl throws on text that is not a number; the Catch then skips the whole update, so
            ' nothing at all is written.
            cmdUpdate.Parameters.AddWithValue("@CostBread", CDbl(txtBread.Text))
            cmdUpdate.Parameters.AddWithValue("@CostMilk", CDbl(txtMilk.Text))
            cmdUpdate.Parameters.AddWithValue("@CostNewspaper", CDbl(txtNewspaper.Text))
            cmdUpdate.Parameters.AddWithValue("@CostPetrol", CDbl(txtPetrol.Text))
            cmdUpdate.Parameters.AddWithValue("@CostPetrolim", cboDim.Text)
            cmdUpdate.Parameters.AddWithValue("@NormalWageHour", CDbl(txtWage.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateYen", CDbl(txtYen.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateMark", CDbl(txtDmark.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateDollar", CDbl(txtDollar.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateEuro", CDbl(txtEuro.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateCountry1", cboCurrency1.Text)
            cmdUpdate.Parameters.AddWithValue("@ExRateCountry1Val", CDbl(txtDiv1.Text))
            cmdUpdate.Parameters.AddWithValue("@ExRateCountry2", cboCurrency2.Text)
            cmdUpdate.Parameters.AddWithValue("@ExRateCountry2Val", CDbl(txtDiv2.Text))
            cmdUpdate.Parameters.AddWithValue("@Fashions", Trim(txtFashion.Text))
            cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmdUpdate.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file, shows it, and stores its raw bytes and its extension in
    ''' the current child's WhenBorn row.
    ''' </summary>
    Private Sub cmdBabyPicLoad_Click(sender As Object, e As EventArgs) Handles cmdBabyPicLoad.Click
        Dim strShort As String
        Dim strTypeExtension As String
        Dim myPicture As Byte()
        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                ' A cancelled dialog leaves FileName empty because it was cleared before
                ' ShowDialog, so nothing is changed.
                If Len(.FileName) = 0 Then Exit Sub
                Picture1.Image = Image.FromFile(.FileName)
                strTypeExtension = ""
                ' The last four characters are taken; if they start with a dot, the last three are
                ' kept, so "photo.jpg" gives "jpg" while "photo.jpeg" keeps "jpeg".
                strTypeExtension = Strings.Right(.FileName, 4)
                strShort = Strings.Left(strTypeExtension, 1)
                If strShort = "." Then
                    strTypeExtension = Strings.Right(.FileName, 3)
                End If
                Dim myPictureFileStream As New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                ' The array is sized to the file length, so the whole file goes into the database
                ' unchanged, whatever its format.
                ReDim myPicture(myPictureFileStream.Length - 1)
                myPictureFileStream.Read(myPicture, 0, myPicture.Length)
                Dim cmdUpdate As New OleDbCommand("Select * from WhenBorn")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE WhenBorn SET [FashionPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@FashionPic", myPicture)
                cmdUpdate.Parameters.AddWithValue("@PictureType", strTypeExtension)
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Only a Yes answer blanks FashionPic and PictureType for the current child and removes the
    ''' shown picture; No and Cancel change nothing.
    ''' </summary>
    Private Sub cmdBabyPicDelete_Click(sender As Object, e As EventArgs) Handles cmdBabyPicDelete.Click
        Dim intResponse As Integer
        intResponse = MessageBox.Show("Do you really want to delete this fashion Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intResponse = vbYes Then
                Dim cmdUpdate As New OleDbCommand("Select * from WhenBorn")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE WhenBorn SET [FashionPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@FashionPic", "")
                cmdUpdate.Parameters.AddWithValue("@PictureType", "")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
                Picture1.Image.Dispose()
                Picture1.Image = Nothing
                Picture1.Image = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub cmdbabyPicCopy_Click(sender As Object, e As EventArgs) Handles cmdbabyPicCopy.Click
        ' Clearing first means the clipboard ends up empty when no picture is shown, instead of
        ' keeping its earlier contents.
        My.Computer.Clipboard.Clear()
        If Picture1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Picture1.Image)
        End If
        'The image has been copied to the clipboard. This means that we could go to a other application and paste (Ctrl-V) the image there right away.
    End Sub
    ''' <summary>
    ''' Shows the clipboard image and stores it for the current child as JPEG bytes; the clipboard
    ''' is cleared afterwards whether or not it held an image.
    ''' </summary>
    Private Sub cmdBabyPicPaste_Click(sender As Object, e As EventArgs) Handles cmdBabyPicPaste.Click
        Dim myPicture As Byte()
        Try
            If My.Computer.Clipboard.ContainsImage() Then
                Picture1.Image = My.Computer.Clipboard.GetImage
                'To make sure only images of the same type are kept we save the image to an temporary file
                ' (Path.Combine: Image.Save writes through the native picture library, which would
                ' take a backslash on Linux as part of the file name)
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), Imaging.ImageFormat.Jpeg)
                ' Reading the bytes back from the saved JPEG file means the database gets JPEG
                ' data whatever format the clipboard image had; the file is overwritten on each
                ' paste.
                Dim myPictureFileStream As New System.IO.FileStream(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                Dim myPictureStreamreader As New System.IO.StreamReader(myPictureFileStream)
                ReDim myPicture(myPictureFileStream.Length - 1)
                myPictureFileStream.Read(myPicture, 0, myPictureFileStream.Length)
                myPictureFileStream.Close()
                Dim cmdUpdate As New OleDbCommand("Select * from WhenBorn")
                cmdUpdate.Connection = ConKids
                cmdUpdate.CommandText = "UPDATE WhenBorn SET [FashionPic] = ?,[PictureType] = ? WHERE [ChildNo] = ?"
                cmdUpdate.Parameters.AddWithValue("@FashionPic", myPicture)
                ' Pasted pictures are stored with an empty PictureType, unlike pictures loaded
                ' from a file.
                cmdUpdate.Parameters.AddWithValue("@PictureType", "")
                cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmdUpdate.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the shown picture to TempPicture.jpg in m_Path and starts a process with that file
    ''' name, so the system opens it with its own viewer.
    ''' </summary>
    Private Sub cmdBabyPicShow_Click(sender As Object, e As EventArgs) Handles cmdBabyPicShow.Click
        Dim strPic As String
        Try
            If (Picture1.Image IsNot Nothing) Then
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpg"))
                strPic = m_Path & "\TempPicture.jpg"
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
            Dim myProcess As New Process
            myProcess.StartInfo.FileName = strPic
            myProcess.Start()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the current child, clears the fields, and inserts a new WhenBorn row holding only
    ''' ChildNo and placeholder newspaper text.
    ''' </summary>
    Private Sub cmdbabyNew_Click(sender As Object, e As EventArgs) Handles cmdbabyNew.Click
        Call UpdateFields()
        Call ClearFields()
        Try
            Dim cmdUpdate As New OleDbCommand("Select * from WhenBorn")
            cmdUpdate.Connection = ConKids
            cmdUpdate.CommandText = "INSERT INTO WhenBorn ([ChildNo],[NewsPapers]) VALUES (?,?)"
            cmdUpdate.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmdUpdate.Parameters.AddWithValue("@NewsPapers", "No newspaper notes is written")
            cmdUpdate.ExecuteNonQuery()
            ' Reloading dsWhenBorn picks up the inserted row, so later reads of dsWhenBorn see the
            ' new record.
            strSql = "SELECT * FROM WhenBorn WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            Dim adpt As New OleDbDataAdapter(strSql, ConKids)
            dsWhenBorn = New DataSet()
            adpt.Fill(dsWhenBorn, "WhenBorn")
            ' The placeholder text makes the newspaper box non-empty, so the next UpdateFields
            ' call saves whatever is typed into this new row.
            txtNewspapersWrote.Text = "No newspaper notes is written"
            txtNewspapersWrote.Focus()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every WhenBorn row of the current child only on Yes; the fields are cleared for any
    ''' answer.
    ''' </summary>
    Private Sub cmdWhenBornDelete_Click(sender As Object, e As EventArgs) Handles cmdWhenBornDelete.Click
        Dim intResponse As Integer
        intResponse = MessageBox.Show("Do you really want to delete this When I Was Born information ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intResponse = vbYes Then
                strSql = "DELETE * from WhenBorn WHERE CLng(ChildNo) = " & Chr(39) & CLng(txtChild.Text) & Chr(39)
                Dim cmdDelete As New OleDbCommand(strSql, ConKids)
                cmdDelete.ExecuteNonQuery()
            End If
            ' The cleared newspaper box makes later UpdateFields calls skip writing, so after No
            ' or Cancel the stored row stays as it was.
            Call ClearFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Passes this form's name to frmHelp through its Label1 before showing it.
    ''' </summary>
    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmWhenIWasBorn"
            .Show()
        End With
    End Sub
End Class
