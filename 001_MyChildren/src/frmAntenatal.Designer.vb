<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAntenatal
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAntenatal))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.dpDate = New System.Windows.Forms.DateTimePicker
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtNote = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtDate = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.ListBox1_1 = New System.Windows.Forms.ListBox
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtChild = New System.Windows.Forms.TextBox
		Me.lstChild = New System.Windows.Forms.ListBox
		Me.cboChild = New System.Windows.Forms.ComboBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdNew = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.dpDate)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.txtNote)
		Me.GroupBox1.Controls.Add(Me.Label2)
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
		'Label3
		'
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(6, 31)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 22)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Notes"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		'Label2
		'
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(228, 15)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(100, 22)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "Date"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDate
		'
		Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDate.Location = New System.Drawing.Point(334, 17)
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Size = New System.Drawing.Size(88, 20)
		Me.txtDate.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(10, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 22)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = "Previous Classes"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(224, 15)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(117, 17)
		Me.Label4.TabIndex = 67
		Me.Label4.Text = "Child Name:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		'cmdDelete
		'
		Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
		Me.cmdDelete.Location = New System.Drawing.Point(80, 454)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.Size = New System.Drawing.Size(30, 27)
		Me.cmdDelete.TabIndex = 69
		Me.ToolTip1.SetToolTip(Me.cmdDelete, "Delete selected Antenatal Class note")
		Me.cmdDelete.UseVisualStyleBackColor = True
		'
		'cmdNew
		'
		Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
		Me.cmdNew.Location = New System.Drawing.Point(51, 454)
		Me.cmdNew.Name = "cmdNew"
		Me.cmdNew.Size = New System.Drawing.Size(30, 27)
		Me.cmdNew.TabIndex = 68
		Me.ToolTip1.SetToolTip(Me.cmdNew, "Make a new Antenatal Class note")
		Me.cmdNew.UseVisualStyleBackColor = True
		'
		'frmAntenatal
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(558, 494)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdNew)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.txtChild)
		Me.Controls.Add(Me.lstChild)
		Me.Controls.Add(Me.cboChild)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.ListBox1_1)
		Me.Controls.Add(Me.ListBox1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, -8)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAntenatal"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Antenatal Classes"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtDate As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents ListBox1_1 As System.Windows.Forms.ListBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdDelete As System.Windows.Forms.Button
	Friend WithEvents cmdNew As System.Windows.Forms.Button
#End Region 
End Class
