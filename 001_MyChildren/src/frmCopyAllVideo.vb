' Lets the user gather video files into List1, choose a date and save one table row per file. Load
' fills the captions and then the colours, and puts today's date in txtDate. The file button
' appends to List1, and the delete button removes the selected entry. Clicking txtDate swaps it
' for dpDate, and leaving dpDate writes the chosen date back. The copy button writes the rows,
' asks frmVideo to refresh its list and closes the form.
Option Strict Off
Option Explicit On
''' <summary>
''' Batch import of video files into one section of one child (VideoBirth, VideoBaptism, VideoBaby
''' or VideoChild), with captions from the language table and colours from FormSetUp. frmVideo sets
''' the hidden child boxes and the section check box before it shows this form.
''' </summary>
Friend Class frmCopyAllVideo
	Inherits System.Windows.Forms.Form

	Dim strType As String
	Dim strFirst As String
  ''' <summary>
  ''' Shared query text; ShowColors and ReadText each overwrite it before use.
  ''' </summary>
  Dim strSql As String

  Dim dsVideoBirth As DataSet
  Dim dsVideoBaptism As DataSet
  Dim dsVideoBaby As DataSet
  Dim dsVideoChild As DataSet
	''' <summary>
	''' Replaced on every ReadText call, holding only the rows for the language that was found.
	''' </summary>
	Dim dsLanguage As DataSet

  Private Sub ShowColors()
    Try
      strSql = "SELECT * FROM FormSetUp"
      Dim daFormColor As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strSql, ConKids)
      Dim dsFormColor As DataSet = New DataSet()

      daFormColor.Fill(dsFormColor, "FormSetUp")
      ' Only the first FormSetUp row is read; with no rows the form keeps its designer colours.
      If dsFormColor.Tables("FormSetUp").Rows.Count > 0 Then
        With dsFormColor.Tables("FormSetUp").Rows(0)
          Me.BackColor = SelectColors(CStr(.Item("FormBackColor").ToString()))
          Me.cmdCopyAll.ForeColor = SelectColors(CStr(.Item("ButtonForeColor").ToString()) & "")
          Me.cmdCopyAll.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
        End With
      End If
    Catch ex As Exception
      Debug.Print(ex.Message & System.Environment.NewLine & ex.StackTrace)
    End Try
  End Sub

	Private Sub ReadText()

		Try
      ' OleDb binds the ? marker by position, so the parameter name added below is not matched
      ' against the SQL.
      strSql = "SELECT * FROM frmCopyAllVideo WHERE CStr(MyLanguage) ="
      strSql &= "?"
      Dim daLanguage As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
      daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
      dsLanguage = New DataSet

      daLanguage.Fill(dsLanguage, "Language")
      ' When no row matches the current language, the English captions are loaded instead.
      If Not dsLanguage.Tables("Language").Rows.Count > 0 Then
        strSql = "SELECT * FROM frmCopyAllVideo WHERE CStr(MyLanguage) ="
        strSql &= "'" & "English" & "'"
        daLanguage = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
        dsLanguage = New DataSet

        daLanguage.Fill(dsLanguage, "Language")
      End If

      ' If the English rows are missing too, Rows(0) throws, the handler below catches it and the
      ' designer captions stay.
      With dsLanguage.Tables("Language").Rows(0)

        Me.Text = .Item("Form").ToString()
				Me.cmdCopyAll.Text = .Item("cmdCopyAll").ToString()
			End With
		Catch ex As Exception
			Debug.Print(ex.Message & System.Environment.NewLine & ex.StackTrace)
		End Try

	End Sub


  Private Sub frmCopyAllVideo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    Try
			Call ReadText()
      Call ShowColors()

      ' Today's date is the default, and cmdCopyAll parses it back with CDate.
      txtDate.Text = Now.ToShortDateString


    Catch
      ' ReadText and ShowColors catch their own errors, so this path is reached only by a failure
      ' in the remaining steps.
      MsgBox(Err.Description)
      Err.Clear()
      Me.Close()
    End Try

  End Sub

  Private Sub cmdCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyAll.Click

    Dim strTable As String = ""

    Try

      ' Only the first checked box in this order counts: with Birth and Child both checked, rows
      ' go to VideoBirth. With none checked, nothing is written but the form still closes.
      If chkBirthVideo.Checked Then
        strTable = "VideoBirth"
      ElseIf ChkBaptismVideo.Checked Then
        strTable = "VideoBaptism"
      ElseIf chkInfancyVideo.Checked Then
        strTable = "VideoBaby"
      ElseIf chkChildVideo.Checked Then
        strTable = "VideoChild"
      End If

      ' One row per listed file. The video stays on disk; the row keeps its file name, the date
      ' chosen and its path.
      If strTable <> "" Then
        For iVideo As Integer = 0 To List1.Items.Count - 1
          Dim VideoDB As New OleDb.OleDbCommand("Select * from " & strTable)
          VideoDB.Connection = ConKids
          VideoDB.CommandText = "INSERT INTO " & strTable & " ([ChildNo],[ChildName],[VideoName],[VideoDate],[VideoPath]) VALUES (?,?,?,?,?)"
          ' CLng throws on a non-numeric child number. Rows inserted before a failure stay in the
          ' table, and the form remains open with its list.
          VideoDB.Parameters.AddWithValue("@ChildNo", CLng(txtChildID.Text))
          VideoDB.Parameters.AddWithValue("@ChildName", Trim(txtChildName.Text))
          ' Only the file name goes into VideoName, for example party.mp4 from a full path ending
          ' in \party.mp4; the full path goes into VideoPath.
          VideoDB.Parameters.AddWithValue("@VideoName", IO.Path.GetFileName(List1.Items(iVideo).ToString))
          ' The text is parsed and reformatted as a short date in the current culture, so an
          ' unparsable entry throws here.
          VideoDB.Parameters.AddWithValue("@VideoDate", CDate(txtDate.Text).ToShortDateString)
          VideoDB.Parameters.AddWithValue("@VideoPath", List1.Items(iVideo).ToString)
          VideoDB.ExecuteNonQuery()
        Next
        frmVideo.ShowVideos()
      End If

      Me.Close()
    Catch ex As Exception
      MsgBox(ex.Message)
      Debug.Print(ex.Message & System.Environment.NewLine & ex.StackTrace)
    End Try

  End Sub

  Private Sub cmdSelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectFile.Click

    Try
      With Cmd1
        .Multiselect = True
        If .ShowDialog() = DialogResult.OK Then
          ' Files are appended to the list rather than replacing it.
          For Each sFileName As String In .FileNames
            ' Duplicates are not checked, so a file added twice produces two rows.
            List1.Items.Add(sFileName)
          Next
        End If
      End With
    Catch ex As Exception
      Debug.Print(ex.Message & System.Environment.NewLine & ex.StackTrace)
    End Try

  End Sub

  Private Sub cmdDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePic.Click
    With List1
      ' SelectedIndex is -1 when nothing is selected, and only one entry is removed per click.
      If .SelectedIndex >= 0 Then
        .Items.RemoveAt(.SelectedIndex)
      End If
    End With
  End Sub

  Private Sub dpDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDate.LostFocus
    ' The picker's value is copied back only when it loses focus, and that text is what cmdCopyAll
    ' saves.
    txtDate.Text = dpDate.Value.ToShortDateString
    dpDate.Visible = False
    txtDate.Visible = True

  End Sub
  Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
    dpDate.Visible = True
    txtDate.Visible = False
  End Sub

End Class
