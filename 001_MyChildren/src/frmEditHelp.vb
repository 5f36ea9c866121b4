' Lets a user edit one help topic side by side in English and in the language held in m_FileExt,
' then writes both texts back when the form closes. On load, ReadText sets the caption labels and
' loads the topic's rows from the table named by lblHelp.Text into two data sets. ShowColors
' applies the stored form colors, and LoadcmbLanguage fills the two language combos and the two
' rich text panes from those data sets. Text1_0 is the English pane and Text1_1 the other
' language's pane, and each pane has its own toolbar buttons for style, alignment, font, color,
' clipboard and undo. Help text is read and saved as RTF in the MyHelp column, and rows are
' matched on the MyLanguage column.
Imports System.Data.OleDb
Public Class frmEditHelp

#Region "Class Wide Variables"
    Private iSelBold As Integer, iSelUlin As Integer, iSelItal As Integer
    Private iSelLeft As Integer, iSelMid As Integer, iSelRight As Integer
    Private I As Integer
    ''' <summary>
    ''' Shared scratch buffer for SQL text; each method overwrites it before use, so it holds
    ''' nothing between calls.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' dsLanguage1 holds the topic rows whose MyLanguage equals m_FileExt, and dsLanguage2 holds
    ''' the English rows. ReadText fills both, and LoadcmbLanguage and the two combo handlers read
    ''' them, so they are Nothing until ReadText succeeds.
    ''' </summary>
    Private dsFormSetUp As DataSet, dsLanguage1 As DataSet
    Private dsLanguage2 As DataSet
    Private dsLanguage3 As DataSet
#End Region

#Region "Load Settings"
    Private Sub ShowColors()
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Try
            ' Only the first row of FormSetUp is used. With no rows the form keeps its designer
            ' colors.
            strSql = "SELECT * FROM FormSetUp"
            da = New OleDbDataAdapter(strSql, ConKids)
            ds = New DataSet
            da.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then

                dr = ds.Tables("FormSetUp").Rows(0)
                ' SelectColors turns the stored color text into a Color. Both labels share the
                ' single text color column.
                BackColor = SelectColors(dr.Item("FormBackColor").ToString)
                Label1.ForeColor = SelectColors(dr.Item("FormTextForeColor").ToString)
                Label2.ForeColor = SelectColors(dr.Item("FormTextForeColor").ToString)
                dr = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - " & "frmEditHelp: ShowColors")
        End Try
    End Sub
    Private Sub ReadText()
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet


            'Get Language choice
            strSql = "SELECT * FROM frmEditHelp WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            da = New OleDbDataAdapter(strSql, ConKidLang)
            ' Concatenating with "" turns a Nothing m_FileExt into an empty string, so the
            ' parameter always has a value.
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", "" & m_FileExt)
            ds = New DataSet
            da.Fill(ds, "Language")
            ' When no caption row exists for the chosen language, the captions fall back to the
            ' English row. If that query also returns no row, Rows(0) throws, and the Catch skips
            ' both help queries below.
            If ds.Tables("Language").Rows.Count = 0 Then
                strSql = "SELECT * FROM frmEditHelp WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                da = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                da.Fill(ds, "Language")
            End If
            With ds.Tables("Language").Rows(0)
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
            End With

            'Get my data by Language
            strSql = "SELECT * FROM " & lblHelp.Text & " WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            da = New OleDbDataAdapter(strSql, ConKidLang)
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", "" & m_FileExt)
            dsLanguage1 = New DataSet
            da.Fill(dsLanguage1, "Language1")

            'Get English Data too
            strSql = "SELECT * FROM " & lblHelp.Text & " WHERE CStr(MyLanguage) ="
            strSql = strSql & "'" & "English" & "'"
            da = New OleDbDataAdapter(strSql, ConKidLang)
            dsLanguage2 = New DataSet
            da.Fill(dsLanguage2, "Language2")

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub LoadcmbLanguage()
        Try
            Dim I As Integer
            ' cmbLanguage0 only ever offers English. cmbLanguage1 lists the MyLanguage value of
            ' every row loaded for m_FileExt, so a repeated language appears more than once.
            cmbLanguage0.Items.Clear()
            cmbLanguage1.Items.Clear()
            cmbLanguage0.Items.Add("English")
            For I = 0 To dsLanguage1.Tables("Language1").Rows.Count - 1
                cmbLanguage1.Items.Add(dsLanguage1.Tables("Language1").Rows(I).Item("MyLanguage").ToString)
            Next
            'Now put the help there
            'Our Language text 
            If dsLanguage1.Tables("Language1").Rows.Count > 0 Then Text1_1.Rtf = dsLanguage1.Tables("Language1").Rows(0).Item("MyHelp").ToString
            'English text to help both translators understand what they are translating
            Text1_0.Rtf = dsLanguage2.Tables("Language2").Rows(0).Item("MyHelp").ToString

            cmbLanguage0.Text = "English"
            cmbLanguage1.Text = m_FileExt
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' ReadText must run before LoadcmbLanguage, which reads the data sets that ReadText fills.
    ''' </summary>
    Private Sub frmEditHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ShowColors works on its own connection and data, so its place in this order does not
        ' matter.
        ReadText()
        ShowColors()
        LoadcmbLanguage()
    End Sub
#End Region

#Region "Save the translated helps Added 01-12-2011"
    Private Sub frmEditHelp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Both panes are saved inside one Try, so an error while saving the English text also
        ' skips saving the other language.
        Try
            ' Len returns a nonzero count that converts to True. A pane whose plain text is empty
            ' is therefore not saved, and its stored row keeps its old value.
            If Len(Text1_0.Text) Then
                Dim cmd As New OleDbCommand("Select * from " & lblHelp.Text)
                cmd.Connection = ConKidLang
                ' CommandText is replaced before execution, so the Select text given to the
                ' constructor is never run. The UPDATE changes every row in the topic table whose
                ' MyLanguage equals the value supplied.
                cmd.CommandText = "UPDATE " & lblHelp.Text & " SET MyHelp = ? WHERE MyLanguage = ?"
                ' Saves the Rtf property rather than Text so that fonts, colors, alignment and
                ' pictures are kept. The parameters are added in the same order as the
                ' placeholders, because OleDb binds them by position.
                cmd.Parameters.AddWithValue("@MyHelp", Trim(Text1_0.Rtf))
                cmd.Parameters.AddWithValue("@MyLanguage", "English")
                cmd.ExecuteNonQuery()
            End If

            If Len(Text1_1.Text) Then
                Dim cmd As New OleDbCommand("Select * from " & lblHelp.Text)
                cmd.Connection = ConKidLang
                cmd.CommandText = "UPDATE " & lblHelp.Text & " SET MyHelp = ? WHERE MyLanguage = ?"
                cmd.Parameters.AddWithValue("@MyHelp", Trim(Text1_1.Rtf))
                ' Saves the second pane under m_FileExt, which is the same value ReadText used to
                ' load it.
                cmd.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Disable the tabs - During Writing"
    Private Sub Text1_0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_0.GotFocus
        On Error Resume Next

        'Disable all tabs and reenable them in Text1_LostFocus Sub
        Dim X As Object
        For Each X In Me.Controls
            X.TabStop = False
        Next
    End Sub
    Private Sub Text1_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_1.GotFocus
        On Error Resume Next
        'Disable all tabs and reenable them in Text1_LostFocus Sub
        Dim X As Object
        For Each X In Me.Controls
            X.TabStop = False
        Next
    End Sub
    Private Sub Text1_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_0.LostFocus
        On Error Resume Next
        Dim X As Object
        ' Sets TabStop back to True on every direct child, including any control that had TabStop
        ' off before the pane got focus.
        For Each X In Me.Controls
            X.TabStop = True
        Next
    End Sub
    Private Sub Text1_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_1.LostFocus
        On Error Resume Next
        Dim X As Object
        For Each X In Me.Controls
            X.TabStop = True
        Next
    End Sub
    Private Sub cmbLanguage1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage1.SelectedIndexChanged
        Try
            ' Scans the loaded rows for the first one whose trimmed MyLanguage equals the trimmed
            ' combo text, then stops. If no row matches, the pane keeps its current content.
            For i As Integer = 0 To dsLanguage1.Tables("Language1").Rows.Count - 1
                If Trim(dsLanguage1.Tables("Language1").Rows(i).Item("MyLanguage").ToString) = Trim(cmbLanguage1.Text) Then
                    ' Non-empty help is loaded as RTF. Empty help clears the pane through Text
                    ' instead of Rtf.
                    If dsLanguage1.Tables("Language1").Rows(i).Item("MyHelp").ToString <> "" Then
                        Text1_1.Rtf = dsLanguage1.Tables("Language1").Rows(i).Item("MyHelp").ToString
                    Else
                        Text1_1.Text = ""
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub cmbLanguage0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage0.SelectedIndexChanged
        Try
            For I As Integer = 0 To dsLanguage2.Tables("Language2").Rows.Count - 1
                ' Unlike the handler for the other pane, this comparison does not trim, so the
                ' combo text must equal the stored MyLanguage exactly.
                If dsLanguage2.Tables("Language2").Rows(I).Item("MyLanguage").ToString = cmbLanguage0.Text Then
                    If dsLanguage2.Tables("Language2").Rows(I).Item("MyHelp").ToString <> "" Then
                        Text1_0.Rtf = dsLanguage2.Tables("Language2").Rows(I).Item("MyHelp").ToString
                    Else
                        Text1_0.Text = ""
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub
#End Region

#Region "TranslateforEng"

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        Try
            ' The new font is built from the pane's base Font, not the selection's font, so the
            ' selection takes that base face and size with Bold as its only style. For example, a
            ' 14 point italic selection becomes the base font in bold, neither italic nor 14
            ' point. The italic and underline buttons below behave the same way.
            Dim InputTextBoxFont As Font = New Font(Text1_0.Font, FontStyle.Bold)
            Text1_0.SelectionFont = InputTextBoxFont
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try

            ' With no selection nothing happens, and whatever is already on the clipboard is left
            ' untouched.
            If (Text1_0.SelectionLength > 0) Then


                ' --- Clear data of Clipboard 
                System.Windows.Forms.Clipboard.Clear()

                ' --- Copy the data 
                Text1_0.Copy()


            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy1.Click
        Try

            If (Text1_1.SelectionLength > 0) Then


                ' --- Clear data of Clipboard 
                System.Windows.Forms.Clipboard.Clear()

                ' --- Copy the data 
                Text1_1.Copy()


            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Try

            ' The paste only happens when the clipboard offers text. A clipboard holding only an
            ' image is handled by the picture buttons instead.
            Dim iData As System.Windows.Forms.IDataObject = _
    System.Windows.Forms.Clipboard.GetDataObject()

            ' --- Determine whether string data exists 
            ' --- in the Clipboard, then display the data.
            If (iData.GetDataPresent(System.Windows.Forms.DataFormats.Text)) Then

                ' When text is selected and the user answers No, the selection start moves to the
                ' old end of the selection before Paste is called. The message box appears only
                ' when a selection exists.
                If (Text1_0.SelectionLength > 0) Then
                    If (System.Windows.Forms.MessageBox.Show( _
                       "Do you want to paste over current selection?", _
                       "Cut Example", System.Windows.Forms.MessageBoxButtons.YesNo) = _
                           System.Windows.Forms.DialogResult.No) Then

                        ' --- Insert text at end of selection 
                        Text1_0.SelectionStart = Text1_0.SelectionStart + Text1_0.SelectionLength
                    End If
                End If

                Text1_0.Paste()

            End If


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste1.Click
        Try

            Dim iData As System.Windows.Forms.IDataObject = _
    System.Windows.Forms.Clipboard.GetDataObject()

            ' --- Determine whether string data exists 
            ' --- in the Clipboard, then display the data.
            If (iData.GetDataPresent(System.Windows.Forms.DataFormats.Text)) Then

                If (Text1_1.SelectionLength > 0) Then
                    If (System.Windows.Forms.MessageBox.Show( _
                       "Do you want to paste over current selection?", _
                       "Cut Example", System.Windows.Forms.MessageBoxButtons.YesNo) = _
                           System.Windows.Forms.DialogResult.No) Then

                        ' --- Insert text at end of selection 
                        Text1_1.SelectionStart = Text1_1.SelectionStart + Text1_1.SelectionLength
                    End If
                End If

                Text1_1.Paste()

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' --- It is possible to undo edit actions.
            If (Text1_0.CanUndo = True) Then

                ' --- Undo the last operation.
                Text1_0.Undo()

                ' --- Clear the undo buffer to prevent last action from being redone.
                Text1_0.ClearUndo()

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndu1.Click
        Try
            ' --- It is possible to undo edit actions.
            If (Text1_1.CanUndo = True) Then

                ' --- Undo the last operation.
                Text1_1.Undo()

                ' --- Clear the undo buffer to prevent last action from being redone.
                Text1_1.ClearUndo()

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub Text1_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text1_0.MouseDown
        Try
            ' SelectionFont is Nothing when the selection spans more than one font. Reading Name
            ' then throws, and the Catch leaves both font fields unchanged.
            txtFonts0.Text = Text1_0.SelectionFont.Name
            ' The point size, a Single, is converted to text for the size box. For example, 9.75
            ' appears as 9.75.
            txtFontSize0.Text = Text1_0.SelectionFont.SizeInPoints


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    Private Sub btnJustify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJustify.Click
        'It is centered not justify
        Try
            ' Alignment applies to whole paragraphs, namely those touched by the current
            ' selection.
            Text1_0.SelectionAlignment = HorizontalAlignment.Center
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMid1.Click
        'It is centered not justify
        Try
            Text1_1.SelectionAlignment = HorizontalAlignment.Center
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Try
            Text1_0.SelectionAlignment = HorizontalAlignment.Left
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft1.Click
        Try
            Text1_1.SelectionAlignment = HorizontalAlignment.Left
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub btnRight1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight1.Click
        ' Unlike the other alignment handlers this one has no Try, so any exception here is not
        ' caught in this method.
        Text1_1.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Try
            Text1_0.SelectionAlignment = HorizontalAlignment.Right
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region "TranslateYourLanguage"

    Private Sub Text1_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text1_1.MouseDown
        Try
            txtFonts1.Text = Text1_1.SelectionFont.Name
            txtFontSize1.Text = Text1_1.SelectionFont.SizeInPoints
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnBold1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold1.Click
        Try
            Dim InputTextBoxFont1 As Font = New Font(Text1_1.Font, FontStyle.Bold)
            Text1_1.SelectionFont = InputTextBoxFont1
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        Try
            ' Uses the full System.Drawing names but otherwise works like the bold button,
            ' starting from the pane's base Font.
            Dim InputTextBoxFont As System.Drawing.Font = New System.Drawing.Font(Text1_0.Font, System.Drawing.FontStyle.Italic)
            Text1_0.SelectionFont = InputTextBoxFont
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnItalic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic1.Click
        Try
            Dim InputTextBoxFont1 As Font = New Font(Text1_1.Font, FontStyle.Italic)
            Text1_1.SelectionFont = InputTextBoxFont1
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        Dim InputTextBoxFont As Font = New Font(Text1_0.Font, FontStyle.Underline)
        Text1_0.SelectionFont = InputTextBoxFont

    End Sub

    Private Sub btnUline1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUline1.Click
        Try
            Dim InputTextBoxFont1 As Font = New Font(Text1_1.Font, FontStyle.Underline)
            Text1_1.SelectionFont = InputTextBoxFont1
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click
        Try
            ' Paste inserts the clipboard content at the caret and replaces any selection. It is
            ' only called when the clipboard contains an image.
            If My.Computer.Clipboard.ContainsImage = True Then
                'set the picture in the location you need
                Text1_0.Paste()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub

    Private Sub btnPicture1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture1.Click
        Try
            If My.Computer.Clipboard.ContainsImage = True Then
                'set the picture in the location you need
                Text1_1.Paste()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub txtFontSize0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFontSize0.ValueChanged
        Try
            ' Int truncates the size box value, so 12.75 becomes a 12 point font. The new Font
            ' keeps only the selection's family and drops its bold, italic or underline style.
            ' When the selection mixes fonts, SelectionFont is Nothing and the Catch leaves the
            ' text as it was.
            Text1_0.SelectionFont = New Font(Text1_0.SelectionFont.FontFamily, Int(txtFontSize0.Value))
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub txtFontSize1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFontSize1.ValueChanged
        Try
            Text1_1.SelectionFont = New Font(Text1_1.SelectionFont.FontFamily, Int(txtFontSize1.Value))
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try

            ' The color is applied only when the dialog returns OK, and it goes to the current
            ' selection of the English pane.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Text1_0.SelectionColor = (ColorDialog1.Color)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' Only an OK result applies the font, to the selection in the translation pane. The
            ' name and size boxes are updated to show the chosen font.
            FontDialog1.ShowApply = True
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFonts1.Text = FontDialog1.Font.Name
                txtFontSize1.Text = (FontDialog1.Font.Size)
                Text1_1.SelectionFont = FontDialog1.Font
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    
    ''' <summary>
    ''' Performs the same font choice for the English pane as ToolStripButton4_Click_1 below.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FontDialog1.ShowApply = True
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFonts0.Text = FontDialog1.Font.Name
                txtFontSize0.Text = (FontDialog1.Font.Size)
                Text1_0.SelectionFont = FontDialog1.Font
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            FontDialog1.ShowApply = True
            ' Applies the chosen font to the selection in the English pane and shows its name and
            ' size in that pane's boxes.
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFonts0.Text = FontDialog1.Font.Name
                txtFontSize0.Text = (FontDialog1.Font.Size)
                Text1_0.SelectionFont = FontDialog1.Font
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try

            ' Sets the color of the selected text in the translation pane, and only when the
            ' dialog returns OK.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Text1_1.SelectionColor = (ColorDialog1.Color)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
