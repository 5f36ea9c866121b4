<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyAllVideo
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyAllVideo))
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.cmdCopyAll = New System.Windows.Forms.Button
    Me.chkChildVideo = New System.Windows.Forms.CheckBox
    Me.chkInfancyVideo = New System.Windows.Forms.CheckBox
    Me.chkBirthVideo = New System.Windows.Forms.CheckBox
    Me.ChkBaptismVideo = New System.Windows.Forms.CheckBox
    Me.txtChildID = New System.Windows.Forms.TextBox
    Me.cmdDeletePic = New System.Windows.Forms.Button
    Me.List1 = New System.Windows.Forms.ListBox
    Me.cmdSelectFile = New System.Windows.Forms.Button
    Me.Frame2 = New System.Windows.Forms.GroupBox
    Me.txtDate = New System.Windows.Forms.TextBox
    Me.dpDate = New System.Windows.Forms.DateTimePicker
    Me.txtChildName = New System.Windows.Forms.TextBox
    Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
    Me.Frame2.SuspendLayout()
    Me.SuspendLayout()
    '
    'cmdCopyAll
    '
    Me.cmdCopyAll.BackColor = System.Drawing.Color.Transparent
    Me.cmdCopyAll.BackgroundImage = CType(resources.GetObject("cmdCopyAll.BackgroundImage"), System.Drawing.Image)
    Me.cmdCopyAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdCopyAll.ForeColor = System.Drawing.Color.Yellow
    Me.cmdCopyAll.Image = CType(resources.GetObject("cmdCopyAll.Image"), System.Drawing.Image)
    Me.cmdCopyAll.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.cmdCopyAll.Location = New System.Drawing.Point(8, 310)
    Me.cmdCopyAll.Name = "cmdCopyAll"
    Me.cmdCopyAll.Size = New System.Drawing.Size(378, 42)
    Me.cmdCopyAll.TabIndex = 7
    Me.cmdCopyAll.Text = "Import all the selected video"
    Me.cmdCopyAll.UseVisualStyleBackColor = False
    '
    'chkChildVideo
    '
    Me.chkChildVideo.AutoSize = True
    Me.chkChildVideo.Location = New System.Drawing.Point(51, 412)
    Me.chkChildVideo.Name = "chkChildVideo"
    Me.chkChildVideo.Size = New System.Drawing.Size(15, 14)
    Me.chkChildVideo.TabIndex = 12
    Me.chkChildVideo.UseVisualStyleBackColor = True
    Me.chkChildVideo.Visible = False
    '
    'chkInfancyVideo
    '
    Me.chkInfancyVideo.AutoSize = True
    Me.chkInfancyVideo.Location = New System.Drawing.Point(30, 412)
    Me.chkInfancyVideo.Name = "chkInfancyVideo"
    Me.chkInfancyVideo.Size = New System.Drawing.Size(15, 14)
    Me.chkInfancyVideo.TabIndex = 11
    Me.chkInfancyVideo.UseVisualStyleBackColor = True
    Me.chkInfancyVideo.Visible = False
    '
    'chkBirthVideo
    '
    Me.chkBirthVideo.AutoSize = True
    Me.chkBirthVideo.Location = New System.Drawing.Point(9, 412)
    Me.chkBirthVideo.Name = "chkBirthVideo"
    Me.chkBirthVideo.Size = New System.Drawing.Size(15, 14)
    Me.chkBirthVideo.TabIndex = 10
    Me.chkBirthVideo.UseVisualStyleBackColor = True
    Me.chkBirthVideo.Visible = False
    '
    'ChkBaptismVideo
    '
    Me.ChkBaptismVideo.AutoSize = True
    Me.ChkBaptismVideo.Location = New System.Drawing.Point(72, 412)
    Me.ChkBaptismVideo.Name = "ChkBaptismVideo"
    Me.ChkBaptismVideo.Size = New System.Drawing.Size(15, 14)
    Me.ChkBaptismVideo.TabIndex = 13
    Me.ChkBaptismVideo.UseVisualStyleBackColor = True
    Me.ChkBaptismVideo.Visible = False
    '
    'txtChildID
    '
    Me.txtChildID.Location = New System.Drawing.Point(9, 440)
    Me.txtChildID.Name = "txtChildID"
    Me.txtChildID.Size = New System.Drawing.Size(56, 20)
    Me.txtChildID.TabIndex = 14
    Me.txtChildID.Visible = False
    '
    'cmdDeletePic
    '
    Me.cmdDeletePic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdDeletePic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
    Me.cmdDeletePic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdDeletePic.Location = New System.Drawing.Point(8, 202)
    Me.cmdDeletePic.Name = "cmdDeletePic"
    Me.cmdDeletePic.Size = New System.Drawing.Size(377, 38)
    Me.cmdDeletePic.TabIndex = 26
    Me.cmdDeletePic.Text = "Delete Selected Video"
    Me.cmdDeletePic.UseVisualStyleBackColor = True
    '
    'List1
    '
    Me.List1.FormattingEnabled = True
    Me.List1.Location = New System.Drawing.Point(8, 61)
    Me.List1.Name = "List1"
    Me.List1.Size = New System.Drawing.Size(377, 134)
    Me.List1.TabIndex = 25
    '
    'cmdSelectFile
    '
    Me.cmdSelectFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdSelectFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdSelectFile.Image = CType(resources.GetObject("cmdSelectFile.Image"), System.Drawing.Image)
    Me.cmdSelectFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdSelectFile.Location = New System.Drawing.Point(8, 12)
    Me.cmdSelectFile.Name = "cmdSelectFile"
    Me.cmdSelectFile.Size = New System.Drawing.Size(377, 38)
    Me.cmdSelectFile.TabIndex = 24
    Me.cmdSelectFile.Text = "Select Video"
    Me.cmdSelectFile.UseVisualStyleBackColor = True
    '
    'Frame2
    '
    Me.Frame2.Controls.Add(Me.txtDate)
    Me.Frame2.Controls.Add(Me.dpDate)
    Me.Frame2.ForeColor = System.Drawing.Color.Black
    Me.Frame2.Location = New System.Drawing.Point(8, 246)
    Me.Frame2.Name = "Frame2"
    Me.Frame2.Size = New System.Drawing.Size(377, 48)
    Me.Frame2.TabIndex = 23
    Me.Frame2.TabStop = False
    Me.Frame2.Text = "Picture Dates:"
    '
    'txtDate
    '
    Me.txtDate.Location = New System.Drawing.Point(155, 19)
    Me.txtDate.Name = "txtDate"
    Me.txtDate.Size = New System.Drawing.Size(121, 20)
    Me.txtDate.TabIndex = 1
    Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'dpDate
    '
    Me.dpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dpDate.Location = New System.Drawing.Point(155, 19)
    Me.dpDate.Name = "dpDate"
    Me.dpDate.Size = New System.Drawing.Size(121, 20)
    Me.dpDate.TabIndex = 0
    Me.dpDate.Visible = False
    '
    'txtChildName
    '
    Me.txtChildName.Location = New System.Drawing.Point(72, 440)
    Me.txtChildName.Name = "txtChildName"
    Me.txtChildName.Size = New System.Drawing.Size(100, 20)
    Me.txtChildName.TabIndex = 27
    Me.txtChildName.Visible = False
    '
    'Cmd1
    '
    Me.Cmd1.FileName = "OpenFileDialog1"
    '
    'frmCopyAllVideo
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Silver
    Me.ClientSize = New System.Drawing.Size(398, 357)
    Me.Controls.Add(Me.cmdDeletePic)
    Me.Controls.Add(Me.List1)
    Me.Controls.Add(Me.cmdSelectFile)
    Me.Controls.Add(Me.Frame2)
    Me.Controls.Add(Me.txtChildID)
    Me.Controls.Add(Me.txtChildName)
    Me.Controls.Add(Me.ChkBaptismVideo)
    Me.Controls.Add(Me.chkChildVideo)
    Me.Controls.Add(Me.chkInfancyVideo)
    Me.Controls.Add(Me.chkBirthVideo)
    Me.Controls.Add(Me.cmdCopyAll)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(3, 3)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmCopyAllVideo"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Copy all Video"
    Me.Frame2.ResumeLayout(False)
    Me.Frame2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmdCopyAll As System.Windows.Forms.Button
  Friend WithEvents chkChildVideo As System.Windows.Forms.CheckBox
  Friend WithEvents chkInfancyVideo As System.Windows.Forms.CheckBox
  Friend WithEvents chkBirthVideo As System.Windows.Forms.CheckBox
  Friend WithEvents ChkBaptismVideo As System.Windows.Forms.CheckBox
  Friend WithEvents txtChildID As System.Windows.Forms.TextBox
  Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
  Friend WithEvents List1 As System.Windows.Forms.ListBox
  Friend WithEvents cmdSelectFile As System.Windows.Forms.Button
  Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
  Friend WithEvents txtDate As System.Windows.Forms.TextBox
  Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents txtChildName As System.Windows.Forms.TextBox
  Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
#End Region
End Class
