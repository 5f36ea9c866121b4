<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregnancyNotes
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents NoteDate As System.Windows.Forms.TextBox
	Public WithEvents RichText1 As System.Windows.Forms.RichTextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPregnancyNotes))
		Me.List2 = New System.Windows.Forms.ListBox
		Me.NoteDate = New System.Windows.Forms.TextBox
		Me.RichText1 = New System.Windows.Forms.RichTextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.dpDate = New System.Windows.Forms.DateTimePicker
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtNote = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.txtDate = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.ListBox1_1 = New System.Windows.Forms.ListBox
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtChild = New System.Windows.Forms.TextBox
		Me.lstChild = New System.Windows.Forms.ListBox
		Me.cboChild = New System.Windows.Forms.ComboBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdDeleteBaptism = New System.Windows.Forms.Button
		Me.cmdNewBaptism = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.GroupBox1.SuspendLayout()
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
		Me.List2.Size = New System.Drawing.Size(103, 395)
		Me.List2.Sorted = True
		Me.List2.TabIndex = 5
		'
		'NoteDate
		'
		Me.NoteDate.AcceptsReturn = True
		Me.NoteDate.BackColor = System.Drawing.Color.White
		Me.NoteDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NoteDate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.NoteDate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NoteDate.Location = New System.Drawing.Point(352, 32)
		Me.NoteDate.MaxLength = 0
		Me.NoteDate.Name = "NoteDate"
		Me.NoteDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NoteDate.Size = New System.Drawing.Size(81, 20)
		Me.NoteDate.TabIndex = 1
		Me.NoteDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'RichText1
		'
		Me.RichText1.BackColor = System.Drawing.Color.White
		Me.RichText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.RichText1.Location = New System.Drawing.Point(8, 72)
		Me.RichText1.Name = "RichText1"
		Me.RichText1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.RichText1.Size = New System.Drawing.Size(429, 353)
		Me.RichText1.TabIndex = 2
		Me.RichText1.Text = ""
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(144, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(195, 17)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Note Date:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.dpDate)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.txtNote)
		Me.GroupBox1.Controls.Add(Me.Label7)
		Me.GroupBox1.Controls.Add(Me.txtDate)
		Me.GroupBox1.Location = New System.Drawing.Point(121, 38)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(428, 443)
		Me.GroupBox1.TabIndex = 11
		Me.GroupBox1.TabStop = False
		'
		'dpDate
		'
		Me.dpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dpDate.Location = New System.Drawing.Point(334, 17)
		Me.dpDate.Name = "dpDate"
		Me.dpDate.Size = New System.Drawing.Size(85, 20)
		Me.dpDate.TabIndex = 6
		Me.dpDate.Visible = False
		'
		'Label6
		'
		Me.Label6.ForeColor = System.Drawing.Color.Black
		Me.Label6.Location = New System.Drawing.Point(6, 31)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(100, 22)
		Me.Label6.TabIndex = 5
		Me.Label6.Text = "Note:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtNote
		'
		Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNote.Location = New System.Drawing.Point(6, 56)
		Me.txtNote.Multiline = True
		Me.txtNote.Name = "txtNote"
		Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNote.Size = New System.Drawing.Size(416, 371)
		Me.txtNote.TabIndex = 4
		'
		'Label7
		'
		Me.Label7.ForeColor = System.Drawing.Color.Black
		Me.Label7.Location = New System.Drawing.Point(228, 15)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(100, 22)
		Me.Label7.TabIndex = 3
		Me.Label7.Text = "Note Date:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDate
		'
		Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDate.Location = New System.Drawing.Point(334, 17)
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Size = New System.Drawing.Size(88, 20)
		Me.txtDate.TabIndex = 0
		'
		'Label5
		'
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(10, 32)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(100, 22)
		Me.Label5.TabIndex = 10
		Me.Label5.Text = "Previous Notes"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ListBox1_1
		'
		Me.ListBox1_1.FormattingEnabled = True
		Me.ListBox1_1.Location = New System.Drawing.Point(68, 57)
		Me.ListBox1_1.Name = "ListBox1_1"
		Me.ListBox1_1.Size = New System.Drawing.Size(42, 381)
		Me.ListBox1_1.TabIndex = 9
		Me.ListBox1_1.Visible = False
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.Location = New System.Drawing.Point(6, 55)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(104, 394)
		Me.ListBox1.TabIndex = 8
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.Color.Black
		Me.Label8.Location = New System.Drawing.Point(224, 15)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(117, 17)
		Me.Label8.TabIndex = 67
		Me.Label8.Text = "Child Name:"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtChild
		'
		Me.txtChild.Location = New System.Drawing.Point(436, 12)
		Me.txtChild.Name = "txtChild"
		Me.txtChild.Size = New System.Drawing.Size(49, 20)
		Me.txtChild.TabIndex = 66
		Me.txtChild.Visible = False
		'
		'lstChild
		'
		Me.lstChild.FormattingEnabled = True
		Me.lstChild.Location = New System.Drawing.Point(361, 11)
		Me.lstChild.Name = "lstChild"
		Me.lstChild.Size = New System.Drawing.Size(53, 17)
		Me.lstChild.TabIndex = 65
		Me.lstChild.Visible = False
		'
		'cboChild
		'
		Me.cboChild.FormattingEnabled = True
		Me.cboChild.Location = New System.Drawing.Point(348, 10)
		Me.cboChild.Name = "cboChild"
		Me.cboChild.Size = New System.Drawing.Size(197, 21)
		Me.cboChild.TabIndex = 64
		'
		'cmdHelp
		'
		Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
		Me.cmdHelp.Location = New System.Drawing.Point(8, 455)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
		Me.cmdHelp.TabIndex = 70
		Me.ToolTip1.SetToolTip(Me.cmdHelp, "Se the help-instruction")
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'cmdDeleteBaptism
		'
		Me.cmdDeleteBaptism.Image = CType(resources.GetObject("cmdDeleteBaptism.Image"), System.Drawing.Image)
		Me.cmdDeleteBaptism.Location = New System.Drawing.Point(80, 454)
		Me.cmdDeleteBaptism.Name = "cmdDeleteBaptism"
		Me.cmdDeleteBaptism.Size = New System.Drawing.Size(30, 27)
		Me.cmdDeleteBaptism.TabIndex = 69
		Me.ToolTip1.SetToolTip(Me.cmdDeleteBaptism, "Delete selected Pregnancy note")
		Me.cmdDeleteBaptism.UseVisualStyleBackColor = True
		'
		'cmdNewBaptism
		'
		Me.cmdNewBaptism.Image = CType(resources.GetObject("cmdNewBaptism.Image"), System.Drawing.Image)
		Me.cmdNewBaptism.Location = New System.Drawing.Point(51, 454)
		Me.cmdNewBaptism.Name = "cmdNewBaptism"
		Me.cmdNewBaptism.Size = New System.Drawing.Size(30, 27)
		Me.cmdNewBaptism.TabIndex = 68
		Me.ToolTip1.SetToolTip(Me.cmdNewBaptism, "Make a new Pregnancy note")
		Me.cmdNewBaptism.UseVisualStyleBackColor = True
		'
		'frmPregnancyNotes
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(558, 494)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdDeleteBaptism)
		Me.Controls.Add(Me.cmdNewBaptism)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.txtChild)
		Me.Controls.Add(Me.lstChild)
		Me.Controls.Add(Me.cboChild)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.ListBox1_1)
		Me.Controls.Add(Me.ListBox1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, -8)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPregnancyNotes"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pregnancy Notes"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtDate As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents ListBox1_1 As System.Windows.Forms.ListBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdDeleteBaptism As System.Windows.Forms.Button
	Friend WithEvents cmdNewBaptism As System.Windows.Forms.Button
#End Region 
End Class
