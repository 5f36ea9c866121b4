Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Friend Class frmFathersNotesBirth
	Inherits System.Windows.Forms.Form
	Dim strSql As String
	Dim boolFirst As Boolean = True

#Region "Loading Components"
	Dim dsLanguage As DataSet
	Dim dsFathersNotesBirth As DataSet
	Dim dsChildren As DataSet
	Dim dsMyRec As DataSet

	Private Sub LoadMyRec()
		Try
			' *** Loads MyRecord with whatever id.
			strSql = "SELECT * from MyRecord"
			Dim adp As New OleDbDataAdapter(strSql, ConKids)
			dsMyRec = New DataSet
			adp.Fill(dsMyRec, "MyRecord")

		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub

	Private Sub ShowColors()
		Try
			strSql = "SELECT * FROM FormSetUp"
			Dim adp As New OleDbDataAdapter(strSql, ConKids) ' FormSetUp
			Dim ds As New DataSet
			adp.Fill(ds, "FormSetUp")
			' Only the first FormSetUp row is used, and with no rows the designer colours stay.
			If ds.Tables("FormSetUp").Rows.Count > 0 Then
				Dim row As DataRow = ds.Tables("FormSetUp").Rows(0)
				Dim strBackColor As String = row("FormBackColor").ToString
				Dim strTextForeColor As String = row("FormTextForeColor").ToString
				Me.BackColor = SelectColors(strBackColor)
				Label1.ForeColor = SelectColors(strTextForeColor)
				Label2.ForeColor = SelectColors(strTextForeColor)
				Label3.ForeColor = SelectColors(strTextForeColor)
				Label4.ForeColor = SelectColors(strTextForeColor)
				Label5.ForeColor = SelectColors(strTextForeColor)
				Frame3.ForeColor = SelectColors(row("FrameForegroundColor").ToString)
				Frame3.BackColor = SelectColors(row("FrameBackgroundColor").ToString)
				row = Nothing
			End If
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try

	End Sub

	Private Sub ShowText()
		' *** On Activated ***
		' *** This shows all the language
		' specific text for this form.
		' If there are records 
		' from the Language file.
		Try

			strSql = "SELECT * FROM frmFathersNotesBirth WHERE CStr(MyLanguage) ="
			strSql = strSql & "?"
			Dim adp As New OleDbDataAdapter(strSql, ConKidLang) ' Gets only language specific records
			adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
			dsLanguage = New DataSet
			adp.Fill(dsLanguage, "Language")
			' When the chosen language has no row, the English row is used instead.
			If dsLanguage.Tables("Language").Rows.Count <= 0 Then

				strSql = "SELECT * FROM frmFathersNotesBirth WHERE CStr(MyLanguage) ="
				strSql = strSql & "'English'"
				adp = New OleDbDataAdapter(strSql, ConKidLang) ' Gets English records
				dsLanguage = New DataSet
				adp.Fill(dsLanguage, "Language")
			End If

			' If no English row exists either, Rows(0) throws and the designer's text stays.
			Dim row As DataRow = dsLanguage.Tables("Language").Rows(0) ' Can only have one row
			Me.Text = row("Form").ToString
			Label2.Text = row("Label2").ToString
			Label3.Text = row("Label3").ToString
			Label4.Text = row("Label4").ToString
			Label5.Text = row("Label5").ToString
			row = Nothing
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Sub LoadList1()
		Try
			' *** Loads List1 to show Birth notes listed by date
			Dim i As Integer
			List1.Items.Clear()
			List1_1.Items.Clear()
			For i = 0 To dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count - 1
				' *** adds the unique record number named LineCounter
				' to list1_1 as an invisible number (but it returns this value so it can be used)
				List1.Items.Add(CDate(dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i).Item("NoteDate").ToString).ToShortDateString)
				' This keeps List1_1 in step with List1, one LineCounter per date at the same
				' index.
				List1_1.Items.Add(CLng(dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(i).Item("LineCounter")))
			Next i
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Public Function SelectRecords() As Boolean
		' *** populates dsFathersNotesBirth with data
		Try
			strSql = "SELECT * FROM FathersNotesBirth WHERE CLng(ChildNo) ="
			strSql = strSql & "?"
			Dim adp As New OleDbDataAdapter(strSql, ConKids)
			' An empty or non-numeric txtChild makes CInt throw, and the catch below returns
			' False.
			adp.SelectCommand.Parameters.AddWithValue("@ChildNo", CInt((txtChild.Text)))
			dsFathersNotesBirth = New DataSet
			adp.Fill(dsFathersNotesBirth, "FathersNotesBirth")
			If dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count > 0 Then 'returns true if records are found
				SelectRecords = True
				Exit Function
			End If
			SelectRecords = False
		Catch
			SelectRecords = False
		End Try
	End Function
	Private Sub LoadKids()
		Try
			strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
			Dim adp As New OleDbDataAdapter(strSql, ConKids)
			Dim ds As New DataSet
			adp.Fill(ds, "Children")
			Dim i As Integer
			For i = 0 To ds.Tables("Children").Rows.Count - 1
				cboChild.Items.Add(ds.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
				' lstChild is filled in step with cboChild, so a name's index also finds its
				' ChildNo.
				lstChild.Items.Add(CLng(ds.Tables("Children").Rows(i).Item("ChildNo")))
			Next i
			' Rows(0) throws when MyRecord is empty, and the catch leaves the child list filled
			' but nothing selected.
			If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
				' txtChild is set before the name so the child number is already in place.
				txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
				cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
			End If
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
#End Region

#Region "Screen form handling"
	Private Sub frmFathersNotesBirth_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Try
			' Activated fires each time the form regains focus, so loading happens only on the
			' first activation.
			If Not boolFirst Then Exit Sub
			' *** Gets the previous child
			LoadMyRec()
			ShowText()
			ShowColors()
			LoadKids() ' Loads all the kids names
			boolFirst = False
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	
	Private Sub frmFathersNotesBirth_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' *** Updates All the fields when closing from toolbar
		' or close X box.
		UpdateFields()
		UpdateMyRec("frmFathersNotesBirth")
	End Sub

#End Region

#Region "Update, delete and new records"
	Private Sub ClearFields()
		' *** Clears the fields onscreen
		txtNoteDate.Text = ""
		txtNoteText.Text = ""
	End Sub
	Private Sub ShowFields()
		' *** Shows the note text
		Try
			' This relies on SelectThisNote having left just the selected note as row 0.
			Dim row As DataRow = dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(0)
			txtNoteDate.Text = CDate(row("NoteDate")).ToShortDateString
			txtNoteText.Text = (row("FathersNote").ToString & "")
			row = Nothing
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Private Sub UpdateFields()
		' *** Updates the fields
		Dim dataCmd As OleDbCommand
		Try
			' An empty date means nothing is shown or a new note is not yet dated, so nothing is
			' written.
			If Len(txtNoteDate.Text) = 0 Then Exit Sub
			dataCmd = New OleDbCommand("Select * from FathersNotesBirth")
			dataCmd.Connection = ConKids
			dataCmd.CommandText = "UPDATE FathersNotesBirth SET [NoteDate] = ?,[FathersNote] = ? WHERE [LineCounter] = ?"
			dataCmd.Parameters.AddWithValue("@NoteDate", CDate(txtNoteDate.Text).ToShortDateString)
			dataCmd.Parameters.AddWithValue("@FathersNote", Trim(txtNoteText.Text))
			dataCmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
			dataCmd.ExecuteNonQuery()
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Private Function SelectThisNote() As Boolean
		' *** Selects one record
		Try

			strSql = "SELECT * FROM FathersNotesBirth WHERE CLng(LineCounter) ="
			strSql = strSql & "?"
			Dim dap As New OleDbDataAdapter(strSql, ConKids)
			dap.SelectCommand.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
			' This replaces the whole child's note set with the one selected row.
			dsFathersNotesBirth = New DataSet
			dap.Fill(dsFathersNotesBirth, "FathersNotesBirth")
			If dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count > 0 Then 'returns true if records are found
				SelectThisNote = True
				Exit Function
			End If
			SelectThisNote = False
		Catch
			SelectThisNote = False
		End Try
	End Function
#End Region

#Region "Object Events"
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		' UpdateFields must run before List1_1 is synced below, so that it still points at the
		' previously shown note and saves the edits to that note. A note chosen after New is no
		' longer new.
		UpdateFields()
		m_NewRecord = False
		ClearFields()
		Try
			' List1 and List1_1 are parallel lists, so the same index gives the date shown and its
			' LineCounter.
			List1_1.SelectedIndex = List1.SelectedIndex
			If SelectThisNote = True Then ShowFields()
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try

	End Sub
	Private Sub cboChild_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboChild.SelectedIndexChanged
		UpdateFields()
		ClearFields()
		Try
			' The name index is reused to find the ChildNo in lstChild.
			lstChild.SelectedIndex = cboChild.SelectedIndex
			txtChild.Text = CStr(CLng(lstChild.SelectedItem))
			' Emptied here, so a child without notes shows no notes of the previous child.
			List1.Items.Clear()
			List1_1.Items.Clear()
			If SelectRecords = True Then
				LoadList1()
				' Setting the index raises List1_SelectedIndexChanged, which loads the first note
				' into the fields.
				List1.SelectedIndex = 0
			End If
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		With frmHelp
			.Label1.Text = "frmFathersNotesBirth"
			.Show()
		End With
	End Sub
	Private Sub txtNoteDate_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNoteDate.MouseDown
		' The text box and the picker share one spot, so only one is visible at a time.
		txtNoteDate.Visible = False
		dpNoteDate.Visible = True
		If IsDate(txtNoteDate.Text) Then dpNoteDate.Value = CDate(txtNoteDate.Text)
	End Sub

	Private Sub dpNoteDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpNoteDate.LostFocus
		txtNoteDate.Text = dpNoteDate.Value.ToShortDateString
		txtNoteDate.Visible = True
		dpNoteDate.Visible = False
		Try
			' Only a pending new note is inserted, so later date changes on an existing note are
			' saved through UpdateFields instead.
			If m_NewRecord Then
				Dim dapp As OleDbDataAdapter
				Dim dtt As DataSet
				Dim i As Integer
				Dim dataCmd As OleDbCommand
				dataCmd = New OleDbCommand("Select * from FathersNotesBirth")
				dataCmd.Connection = ConKids
				dataCmd.CommandText = "INSERT INTO FathersNotesBirth ([ChildNo],[NoteDate]) VALUES (?,?)"
				dataCmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
				dataCmd.Parameters.AddWithValue("@NoteDate", CDate(txtNoteDate.Text).ToShortDateString)
				dataCmd.ExecuteNonQuery()
				' Ordering by LineCounter puts the just-inserted note last, which the selection
				' below relies on.
				strSql = "SELECT * FROM FathersNotesBirth WHERE CLng(ChildNo) = ? ORDER BY LineCounter"
				dapp = New OleDbDataAdapter(strSql, ConKids)
				dapp.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
				dtt = New DataSet
				dapp.Fill(dtt, "FathersNotesBirth")
				List1.Items.Clear()
				List1_1.Items.Clear()
				For i = 0 To dtt.Tables("FathersNotesBirth").Rows.Count - 1
					' add the unique record number named LineCounter to list1_1 as an invisible number.
					List1.Items.Add(CDate(dtt.Tables("FathersNotesBirth").Rows(i).Item("NoteDate").ToString).ToShortDateString)
					List1_1.Items.Add(CLng(dtt.Tables("FathersNotesBirth").Rows(i).Item("LineCounter")))
				Next i
				List1.SelectedIndex = List1.Items.Count - 1
				' The flag is cleared after the selection so the next focus loss does not insert a
				' second row.
				m_NewRecord = False
			End If
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	Private Sub cmdNewNote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewNote.Click
		UpdateFields()
		ClearFields()
		' No note stays selected, so neither a save nor Delete can reach the one shown before. The
		' new row is only inserted once a date is picked and the picker loses focus.
		List1.SelectedIndex = -1
		m_NewRecord = True
		txtNoteDate.Focus()
	End Sub
	Private Sub cmdDeleteNote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteNote.Click
		Dim bln As Integer = MessageBox.Show("Do you really want to delete this Birth fathers note ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
		Dim dataCmd As OleDbCommand
		Try
			' A value of 6 is DialogResult.Yes; No and Cancel skip the delete but the list is
			' still reloaded.
			If bln = 6 Then
				strSql = "DELETE * from FathersNotesBirth WHERE CLng(LineCounter) = ?"
				dataCmd = New OleDbCommand(strSql, ConKids)
				dataCmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
				dataCmd.ExecuteNonQuery()
			End If
			List1.Items.Clear()
			List1_1.Items.Clear()
			' If no notes remain, SelectRecords is False and the lists stay empty.
			If SelectRecords = True Then
				LoadList1()
				List1.SelectedIndex = 0
			End If
		Catch ex As System.Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub

#End Region
End Class
