<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFathersNotesBirth
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents NoteDate As System.Windows.Forms.TextBox
	Public WithEvents RichText1 As System.Windows.Forms.RichTextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFathersNotesBirth))
		Me.List2 = New System.Windows.Forms.ListBox
		Me.NoteDate = New System.Windows.Forms.TextBox
		Me.RichText1 = New System.Windows.Forms.RichTextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.dpNoteDate = New System.Windows.Forms.DateTimePicker
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtNoteText = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtNoteDate = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.List1_1 = New System.Windows.Forms.ListBox
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtChild = New System.Windows.Forms.TextBox
		Me.lstChild = New System.Windows.Forms.ListBox
		Me.cboChild = New System.Windows.Forms.ComboBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdDeleteNote = New System.Windows.Forms.Button
		Me.cmdNewNote = New System.Windows.Forms.Button
		Me.Frame3.SuspendLayout()
		Me.SuspendLayout()
		'
		'List2
		'
		Me.List2.BackColor = System.Drawing.Color.White
		Me.List2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.List2.Cursor = System.Windows.Forms.Cursors.Default
		Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List2.Location = New System.Drawing.Point(8, 32)
		Me.List2.Name = "List2"
		Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List2.Size = New System.Drawing.Size(95, 382)
		Me.List2.TabIndex = 6
		'
		'NoteDate
		'
		Me.NoteDate.AcceptsReturn = True
		Me.NoteDate.BackColor = System.Drawing.Color.White
		Me.NoteDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NoteDate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.NoteDate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NoteDate.Location = New System.Drawing.Point(328, 32)
		Me.NoteDate.MaxLength = 0
		Me.NoteDate.Name = "NoteDate"
		Me.NoteDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NoteDate.Size = New System.Drawing.Size(89, 20)
		Me.NoteDate.TabIndex = 2
		Me.NoteDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'RichText1
		'
		Me.RichText1.BackColor = System.Drawing.Color.White
		Me.RichText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.RichText1.Location = New System.Drawing.Point(8, 56)
		Me.RichText1.Name = "RichText1"
		Me.RichText1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.RichText1.Size = New System.Drawing.Size(413, 353)
		Me.RichText1.TabIndex = 3
		Me.RichText1.Text = ""
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(128, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(187, 17)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Note Date:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame3
		'
		Me.Frame3.Controls.Add(Me.dpNoteDate)
		Me.Frame3.Controls.Add(Me.Label4)
		Me.Frame3.Controls.Add(Me.txtNoteText)
		Me.Frame3.Controls.Add(Me.Label3)
		Me.Frame3.Controls.Add(Me.txtNoteDate)
		Me.Frame3.Location = New System.Drawing.Point(125, 39)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(428, 443)
		Me.Frame3.TabIndex = 11
		Me.Frame3.TabStop = False
		'
		'dpNoteDate
		'
		Me.dpNoteDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dpNoteDate.Location = New System.Drawing.Point(334, 17)
		Me.dpNoteDate.Name = "dpNoteDate"
		Me.dpNoteDate.Size = New System.Drawing.Size(85, 20)
		Me.dpNoteDate.TabIndex = 6
		Me.dpNoteDate.Visible = False
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(6, 31)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(100, 22)
		Me.Label4.TabIndex = 5
		Me.Label4.Text = "Note:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtNoteText
		'
		Me.txtNoteText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNoteText.Location = New System.Drawing.Point(6, 56)
		Me.txtNoteText.Multiline = True
		Me.txtNoteText.Name = "txtNoteText"
		Me.txtNoteText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNoteText.Size = New System.Drawing.Size(416, 371)
		Me.txtNoteText.TabIndex = 4
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(228, 15)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 22)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "Note Date:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtNoteDate
		'
		Me.txtNoteDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNoteDate.Location = New System.Drawing.Point(334, 17)
		Me.txtNoteDate.Name = "txtNoteDate"
		Me.txtNoteDate.Size = New System.Drawing.Size(88, 20)
		Me.txtNoteDate.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(14, 33)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(100, 22)
		Me.Label2.TabIndex = 10
		Me.Label2.Text = "Note Dates"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'List1_1
		'
		Me.List1_1.FormattingEnabled = True
		Me.List1_1.Location = New System.Drawing.Point(72, 58)
		Me.List1_1.Name = "List1_1"
		Me.List1_1.Size = New System.Drawing.Size(42, 381)
		Me.List1_1.TabIndex = 9
		Me.List1_1.Visible = False
		'
		'List1
		'
		Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.List1.FormattingEnabled = True
		Me.List1.Location = New System.Drawing.Point(10, 56)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(104, 392)
		Me.List1.TabIndex = 8
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(230, 17)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(117, 17)
		Me.Label5.TabIndex = 59
		Me.Label5.Text = "Child Name:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtChild
		'
		Me.txtChild.Location = New System.Drawing.Point(445, 13)
		Me.txtChild.Name = "txtChild"
		Me.txtChild.Size = New System.Drawing.Size(49, 20)
		Me.txtChild.TabIndex = 58
		Me.txtChild.Visible = False
		'
		'lstChild
		'
		Me.lstChild.FormattingEnabled = True
		Me.lstChild.Location = New System.Drawing.Point(370, 12)
		Me.lstChild.Name = "lstChild"
		Me.lstChild.Size = New System.Drawing.Size(53, 17)
		Me.lstChild.TabIndex = 57
		Me.lstChild.Visible = False
		'
		'cboChild
		'
		Me.cboChild.FormattingEnabled = True
		Me.cboChild.Location = New System.Drawing.Point(354, 12)
		Me.cboChild.Name = "cboChild"
		Me.cboChild.Size = New System.Drawing.Size(197, 21)
		Me.cboChild.TabIndex = 56
		'
		'cmdHelp
		'
		Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
		Me.cmdHelp.Location = New System.Drawing.Point(11, 456)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
		Me.cmdHelp.TabIndex = 62
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'cmdDeleteNote
		'
		Me.cmdDeleteNote.Image = CType(resources.GetObject("cmdDeleteNote.Image"), System.Drawing.Image)
		Me.cmdDeleteNote.Location = New System.Drawing.Point(84, 456)
		Me.cmdDeleteNote.Name = "cmdDeleteNote"
		Me.cmdDeleteNote.Size = New System.Drawing.Size(30, 27)
		Me.cmdDeleteNote.TabIndex = 61
		Me.cmdDeleteNote.UseVisualStyleBackColor = True
		'
		'cmdNewNote
		'
		Me.cmdNewNote.Image = CType(resources.GetObject("cmdNewNote.Image"), System.Drawing.Image)
		Me.cmdNewNote.Location = New System.Drawing.Point(55, 456)
		Me.cmdNewNote.Name = "cmdNewNote"
		Me.cmdNewNote.Size = New System.Drawing.Size(30, 27)
		Me.cmdNewNote.TabIndex = 60
		Me.cmdNewNote.UseVisualStyleBackColor = True
		'
		'frmFathersNotesBirth
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(565, 494)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdDeleteNote)
		Me.Controls.Add(Me.cmdNewNote)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtChild)
		Me.Controls.Add(Me.lstChild)
		Me.Controls.Add(Me.cboChild)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.List1_1)
		Me.Controls.Add(Me.List1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, -8)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmFathersNotesBirth"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Fathers Birth Notes"
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents dpNoteDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtNoteText As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtNoteDate As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents List1_1 As System.Windows.Forms.ListBox
	Friend WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdDeleteNote As System.Windows.Forms.Button
	Friend WithEvents cmdNewNote As System.Windows.Forms.Button
End Class
