<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIamPregnant
	Inherits System.Windows.Forms.Form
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
	Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIamPregnant))
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtChild = New System.Windows.Forms.TextBox
		Me.lstChild = New System.Windows.Forms.ListBox
		Me.cboChild = New System.Windows.Forms.ComboBox
		Me.Tab1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtConfirmationDate = New System.Windows.Forms.TextBox
		Me.dpConfirmationDate = New System.Windows.Forms.DateTimePicker
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.txtDoctorName = New System.Windows.Forms.TextBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.txtTestTaken = New System.Windows.Forms.TextBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.txtFirstSign = New System.Windows.Forms.TextBox
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.txtFirstPersonToKnow = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtFirstPersonReaction = New System.Windows.Forms.TextBox
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.txtLaterPersons = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtLaterPersonsReactions = New System.Windows.Forms.TextBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdFertility = New System.Windows.Forms.Button
		Me.cmdNewRecord = New System.Windows.Forms.Button
		Me.cmdDeleteRecord = New System.Windows.Forms.Button
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.picScan = New System.Windows.Forms.PictureBox
		Me.cmdNewPic = New System.Windows.Forms.Button
		Me.cmdDeletePic = New System.Windows.Forms.Button
		Me.cmdCopyPic = New System.Windows.Forms.Button
		Me.cmdPastePic = New System.Windows.Forms.Button
		Me.cmdShowPic = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
		Me.Tab1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		CType(Me.picScan, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(196, 14)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(117, 17)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Child Name:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtChild
		'
		Me.txtChild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtChild.Location = New System.Drawing.Point(436, 12)
		Me.txtChild.Name = "txtChild"
		Me.txtChild.Size = New System.Drawing.Size(49, 20)
		Me.txtChild.TabIndex = 2
		Me.txtChild.Visible = False
		'
		'lstChild
		'
		Me.lstChild.FormattingEnabled = True
		Me.lstChild.Location = New System.Drawing.Point(361, 11)
		Me.lstChild.Name = "lstChild"
		Me.lstChild.Size = New System.Drawing.Size(53, 17)
		Me.lstChild.TabIndex = 3
		Me.lstChild.Visible = False
		'
		'cboChild
		'
		Me.cboChild.FormattingEnabled = True
		Me.cboChild.Location = New System.Drawing.Point(320, 10)
		Me.cboChild.Name = "cboChild"
		Me.cboChild.Size = New System.Drawing.Size(197, 21)
		Me.cboChild.TabIndex = 4
		'
		'Tab1
		'
		Me.Tab1.Controls.Add(Me.TabPage1)
		Me.Tab1.Controls.Add(Me.TabPage2)
		Me.Tab1.Location = New System.Drawing.Point(11, 39)
		Me.Tab1.Name = "Tab1"
		Me.Tab1.SelectedIndex = 0
		Me.Tab1.Size = New System.Drawing.Size(508, 523)
		Me.Tab1.TabIndex = 5
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.Frame1)
		Me.TabPage1.Controls.Add(Me.Frame2)
		Me.TabPage1.Controls.Add(Me.Frame3)
		Me.TabPage1.Controls.Add(Me.Frame4)
		Me.TabPage1.Controls.Add(Me.Frame5)
		Me.TabPage1.Controls.Add(Me.Frame6)
		Me.TabPage1.Controls.Add(Me.cmdHelp)
		Me.TabPage1.Controls.Add(Me.cmdFertility)
		Me.TabPage1.Controls.Add(Me.cmdNewRecord)
		Me.TabPage1.Controls.Add(Me.cmdDeleteRecord)
		Me.TabPage1.BackColor = System.Drawing.Color.Silver
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(500, 497)
		Me.TabPage1.TabIndex = 6
		Me.TabPage1.Text = "I am Pregnant"
		'
		'Frame1
		'
		Me.Frame1.Controls.Add(Me.txtConfirmationDate)
		Me.Frame1.Controls.Add(Me.dpConfirmationDate)
		Me.Frame1.BackColor = System.Drawing.Color.Silver
		Me.Frame1.ForeColor = System.Drawing.Color.Black
		Me.Frame1.Location = New System.Drawing.Point(8, 6)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(240, 50)
		Me.Frame1.TabIndex = 7
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Pregnancy confirmed on:"
		'
		'txtConfirmationDate
		'
		Me.txtConfirmationDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtConfirmationDate.Location = New System.Drawing.Point(10, 20)
		Me.txtConfirmationDate.Name = "txtConfirmationDate"
		Me.txtConfirmationDate.Size = New System.Drawing.Size(88, 20)
		Me.txtConfirmationDate.TabIndex = 8
		'
		'dpConfirmationDate
		'
		Me.dpConfirmationDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dpConfirmationDate.Location = New System.Drawing.Point(10, 20)
		Me.dpConfirmationDate.Name = "dpConfirmationDate"
		Me.dpConfirmationDate.Size = New System.Drawing.Size(88, 20)
		Me.dpConfirmationDate.TabIndex = 9
		Me.dpConfirmationDate.Visible = False
		'
		'Frame2
		'
		Me.Frame2.Controls.Add(Me.txtDoctorName)
		Me.Frame2.BackColor = System.Drawing.Color.Silver
		Me.Frame2.ForeColor = System.Drawing.Color.Black
		Me.Frame2.Location = New System.Drawing.Point(252, 6)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(240, 50)
		Me.Frame2.TabIndex = 10
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Doctor/Midwife:"
		'
		'txtDoctorName
		'
		Me.txtDoctorName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDoctorName.Location = New System.Drawing.Point(10, 20)
		Me.txtDoctorName.Name = "txtDoctorName"
		Me.txtDoctorName.Size = New System.Drawing.Size(220, 20)
		Me.txtDoctorName.TabIndex = 11
		'
		'Frame3
		'
		Me.Frame3.Controls.Add(Me.txtTestTaken)
		Me.Frame3.BackColor = System.Drawing.Color.Silver
		Me.Frame3.ForeColor = System.Drawing.Color.Black
		Me.Frame3.Location = New System.Drawing.Point(8, 60)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(484, 70)
		Me.Frame3.TabIndex = 12
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "The pregnancy test:"
		'
		'txtTestTaken
		'
		Me.txtTestTaken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtTestTaken.Location = New System.Drawing.Point(10, 18)
		Me.txtTestTaken.Multiline = True
		Me.txtTestTaken.Name = "txtTestTaken"
		Me.txtTestTaken.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtTestTaken.Size = New System.Drawing.Size(464, 44)
		Me.txtTestTaken.TabIndex = 13
		'
		'Frame4
		'
		Me.Frame4.Controls.Add(Me.txtFirstSign)
		Me.Frame4.BackColor = System.Drawing.Color.Silver
		Me.Frame4.ForeColor = System.Drawing.Color.Black
		Me.Frame4.Location = New System.Drawing.Point(8, 134)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(484, 80)
		Me.Frame4.TabIndex = 14
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "The first signs:"
		'
		'txtFirstSign
		'
		Me.txtFirstSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtFirstSign.Location = New System.Drawing.Point(10, 18)
		Me.txtFirstSign.Multiline = True
		Me.txtFirstSign.Name = "txtFirstSign"
		Me.txtFirstSign.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtFirstSign.Size = New System.Drawing.Size(464, 54)
		Me.txtFirstSign.TabIndex = 15
		'
		'Frame5
		'
		Me.Frame5.Controls.Add(Me.txtFirstPersonToKnow)
		Me.Frame5.Controls.Add(Me.Label2)
		Me.Frame5.Controls.Add(Me.txtFirstPersonReaction)
		Me.Frame5.BackColor = System.Drawing.Color.Silver
		Me.Frame5.ForeColor = System.Drawing.Color.Black
		Me.Frame5.Location = New System.Drawing.Point(8, 218)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Size = New System.Drawing.Size(484, 120)
		Me.Frame5.TabIndex = 16
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "The first person to know:"
		'
		'txtFirstPersonToKnow
		'
		Me.txtFirstPersonToKnow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtFirstPersonToKnow.Location = New System.Drawing.Point(10, 18)
		Me.txtFirstPersonToKnow.Name = "txtFirstPersonToKnow"
		Me.txtFirstPersonToKnow.Size = New System.Drawing.Size(464, 20)
		Me.txtFirstPersonToKnow.TabIndex = 17
		'
		'Label2
		'
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(10, 42)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(300, 17)
		Me.Label2.TabIndex = 18
		Me.Label2.Text = "The reaction:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtFirstPersonReaction
		'
		Me.txtFirstPersonReaction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtFirstPersonReaction.Location = New System.Drawing.Point(10, 60)
		Me.txtFirstPersonReaction.Multiline = True
		Me.txtFirstPersonReaction.Name = "txtFirstPersonReaction"
		Me.txtFirstPersonReaction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtFirstPersonReaction.Size = New System.Drawing.Size(464, 52)
		Me.txtFirstPersonReaction.TabIndex = 19
		'
		'Frame6
		'
		Me.Frame6.Controls.Add(Me.txtLaterPersons)
		Me.Frame6.Controls.Add(Me.Label4)
		Me.Frame6.Controls.Add(Me.txtLaterPersonsReactions)
		Me.Frame6.BackColor = System.Drawing.Color.Silver
		Me.Frame6.ForeColor = System.Drawing.Color.Black
		Me.Frame6.Location = New System.Drawing.Point(8, 342)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Size = New System.Drawing.Size(484, 120)
		Me.Frame6.TabIndex = 20
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Told later:"
		'
		'txtLaterPersons
		'
		Me.txtLaterPersons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtLaterPersons.Location = New System.Drawing.Point(10, 18)
		Me.txtLaterPersons.Name = "txtLaterPersons"
		Me.txtLaterPersons.Size = New System.Drawing.Size(464, 20)
		Me.txtLaterPersons.TabIndex = 21
		'
		'Label4
		'
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(10, 42)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(300, 17)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "Their reactions:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtLaterPersonsReactions
		'
		Me.txtLaterPersonsReactions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtLaterPersonsReactions.Location = New System.Drawing.Point(10, 60)
		Me.txtLaterPersonsReactions.Multiline = True
		Me.txtLaterPersonsReactions.Name = "txtLaterPersonsReactions"
		Me.txtLaterPersonsReactions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtLaterPersonsReactions.Size = New System.Drawing.Size(464, 52)
		Me.txtLaterPersonsReactions.TabIndex = 23
		'
		'cmdHelp
		'
		Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
		Me.cmdHelp.Location = New System.Drawing.Point(8, 467)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
		Me.cmdHelp.TabIndex = 24
		Me.cmdHelp.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdHelp, "Se the help-instruction")
		'
		'cmdFertility
		'
		Me.cmdFertility.Location = New System.Drawing.Point(48, 467)
		Me.cmdFertility.Name = "cmdFertility"
		Me.cmdFertility.Size = New System.Drawing.Size(200, 27)
		Me.cmdFertility.TabIndex = 25
		Me.cmdFertility.Text = "&Ovulation Calculation"
		Me.cmdFertility.UseVisualStyleBackColor = True
		'
		'cmdNewRecord
		'
		Me.cmdNewRecord.Image = CType(resources.GetObject("cmdNewRecord.Image"), System.Drawing.Image)
		Me.cmdNewRecord.Location = New System.Drawing.Point(433, 467)
		Me.cmdNewRecord.Name = "cmdNewRecord"
		Me.cmdNewRecord.Size = New System.Drawing.Size(30, 27)
		Me.cmdNewRecord.TabIndex = 26
		Me.cmdNewRecord.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdNewRecord, "Make a new I am Pregnant record")
		'
		'cmdDeleteRecord
		'
		Me.cmdDeleteRecord.Image = CType(resources.GetObject("cmdDeleteRecord.Image"), System.Drawing.Image)
		Me.cmdDeleteRecord.Location = New System.Drawing.Point(462, 467)
		Me.cmdDeleteRecord.Name = "cmdDeleteRecord"
		Me.cmdDeleteRecord.Size = New System.Drawing.Size(30, 27)
		Me.cmdDeleteRecord.TabIndex = 27
		Me.cmdDeleteRecord.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdDeleteRecord, "Delete the I am Pregnant record")
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.picScan)
		Me.TabPage2.Controls.Add(Me.cmdNewPic)
		Me.TabPage2.Controls.Add(Me.cmdDeletePic)
		Me.TabPage2.Controls.Add(Me.cmdCopyPic)
		Me.TabPage2.Controls.Add(Me.cmdPastePic)
		Me.TabPage2.Controls.Add(Me.cmdShowPic)
		Me.TabPage2.BackColor = System.Drawing.Color.Silver
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(500, 497)
		Me.TabPage2.TabIndex = 28
		Me.TabPage2.Text = "Scan picture"
		'
		'picScan
		'
		Me.picScan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picScan.Location = New System.Drawing.Point(10, 10)
		Me.picScan.Name = "picScan"
		Me.picScan.Size = New System.Drawing.Size(440, 470)
		Me.picScan.TabIndex = 29
		Me.picScan.TabStop = False
		'
		'cmdNewPic
		'
		Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
		Me.cmdNewPic.Location = New System.Drawing.Point(460, 10)
		Me.cmdNewPic.Name = "cmdNewPic"
		Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
		Me.cmdNewPic.TabIndex = 30
		Me.cmdNewPic.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdNewPic, "Read Picture from disk")
		'
		'cmdDeletePic
		'
		Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
		Me.cmdDeletePic.Location = New System.Drawing.Point(460, 32)
		Me.cmdDeletePic.Name = "cmdDeletePic"
		Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
		Me.cmdDeletePic.TabIndex = 31
		Me.cmdDeletePic.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdDeletePic, "Delete this Picture")
		'
		'cmdCopyPic
		'
		Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
		Me.cmdCopyPic.Location = New System.Drawing.Point(460, 54)
		Me.cmdCopyPic.Name = "cmdCopyPic"
		Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
		Me.cmdCopyPic.TabIndex = 32
		Me.cmdCopyPic.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdCopyPic, "Copy this Picture")
		'
		'cmdPastePic
		'
		Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
		Me.cmdPastePic.Location = New System.Drawing.Point(460, 76)
		Me.cmdPastePic.Name = "cmdPastePic"
		Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
		Me.cmdPastePic.TabIndex = 33
		Me.cmdPastePic.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdPastePic, "Paste a Picture from the Clipboard")
		'
		'cmdShowPic
		'
		Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
		Me.cmdShowPic.Location = New System.Drawing.Point(460, 98)
		Me.cmdShowPic.Name = "cmdShowPic"
		Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
		Me.cmdShowPic.TabIndex = 34
		Me.cmdShowPic.UseVisualStyleBackColor = True
		Me.ToolTip1.SetToolTip(Me.cmdShowPic, "Show picture in natural size")
		'
		'frmIamPregnant
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(526, 569)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtChild)
		Me.Controls.Add(Me.lstChild)
		Me.Controls.Add(Me.cboChild)
		Me.Controls.Add(Me.Tab1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, -8)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmIamPregnant"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "I am Pregnant"
		Me.Tab1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		CType(Me.picScan, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents Tab1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtConfirmationDate As System.Windows.Forms.TextBox
	Friend WithEvents dpConfirmationDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents txtDoctorName As System.Windows.Forms.TextBox
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents txtTestTaken As System.Windows.Forms.TextBox
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents txtFirstSign As System.Windows.Forms.TextBox
	Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
	Friend WithEvents txtFirstPersonToKnow As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtFirstPersonReaction As System.Windows.Forms.TextBox
	Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
	Friend WithEvents txtLaterPersons As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtLaterPersonsReactions As System.Windows.Forms.TextBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdFertility As System.Windows.Forms.Button
	Friend WithEvents cmdNewRecord As System.Windows.Forms.Button
	Friend WithEvents cmdDeleteRecord As System.Windows.Forms.Button
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents picScan As System.Windows.Forms.PictureBox
	Friend WithEvents cmdNewPic As System.Windows.Forms.Button
	Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
	Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
	Friend WithEvents cmdPastePic As System.Windows.Forms.Button
	Friend WithEvents cmdShowPic As System.Windows.Forms.Button
#End Region 
End Class
