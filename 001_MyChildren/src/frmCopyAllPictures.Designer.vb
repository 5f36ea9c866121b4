<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyAllPictures
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyAllPictures))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkBaptism = New System.Windows.Forms.CheckBox
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.chkBirthPictures = New System.Windows.Forms.CheckBox
        Me.chkInfancyPictures = New System.Windows.Forms.CheckBox
        Me.chkChildPictures = New System.Windows.Forms.CheckBox
        Me.txtChildID = New System.Windows.Forms.TextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.dpDate = New System.Windows.Forms.DateTimePicker
        Me.cmdSelectFile = New System.Windows.Forms.Button
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdDeletePic = New System.Windows.Forms.Button
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.chkBirthdayPic = New System.Windows.Forms.CheckBox
        Me.txtBirthdayPicDate = New System.Windows.Forms.TextBox
        Me.txtBirthdayField = New System.Windows.Forms.TextBox
        Me.txtChildName = New System.Windows.Forms.TextBox
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 246)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(252, 49)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.Transparent
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Check1.Location = New System.Drawing.Point(8, 16)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(17, 17)
        Me.Check1.TabIndex = 5
        Me.Check1.Text = "Check1"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(32, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 33)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Save Pictures in Database ?"
        '
        'chkBaptism
        '
        Me.chkBaptism.AutoSize = True
        Me.chkBaptism.Location = New System.Drawing.Point(73, 389)
        Me.chkBaptism.Name = "chkBaptism"
        Me.chkBaptism.Size = New System.Drawing.Size(15, 14)
        Me.chkBaptism.TabIndex = 5
        Me.chkBaptism.UseVisualStyleBackColor = True
        Me.chkBaptism.Visible = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.Color.Transparent
        Me.cmdCopy.BackgroundImage = CType(resources.GetObject("cmdCopy.BackgroundImage"), System.Drawing.Image)
        Me.cmdCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.Color.Yellow
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCopy.Location = New System.Drawing.Point(8, 305)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(605, 42)
        Me.cmdCopy.TabIndex = 6
        Me.cmdCopy.Text = "Import all the selected pictures"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'chkBirthPictures
        '
        Me.chkBirthPictures.AutoSize = True
        Me.chkBirthPictures.Location = New System.Drawing.Point(52, 389)
        Me.chkBirthPictures.Name = "chkBirthPictures"
        Me.chkBirthPictures.Size = New System.Drawing.Size(15, 14)
        Me.chkBirthPictures.TabIndex = 7
        Me.chkBirthPictures.UseVisualStyleBackColor = True
        Me.chkBirthPictures.Visible = False
        '
        'chkInfancyPictures
        '
        Me.chkInfancyPictures.AutoSize = True
        Me.chkInfancyPictures.Location = New System.Drawing.Point(31, 389)
        Me.chkInfancyPictures.Name = "chkInfancyPictures"
        Me.chkInfancyPictures.Size = New System.Drawing.Size(15, 14)
        Me.chkInfancyPictures.TabIndex = 8
        Me.chkInfancyPictures.UseVisualStyleBackColor = True
        Me.chkInfancyPictures.Visible = False
        '
        'chkChildPictures
        '
        Me.chkChildPictures.AutoSize = True
        Me.chkChildPictures.Location = New System.Drawing.Point(10, 389)
        Me.chkChildPictures.Name = "chkChildPictures"
        Me.chkChildPictures.Size = New System.Drawing.Size(15, 14)
        Me.chkChildPictures.TabIndex = 9
        Me.chkChildPictures.UseVisualStyleBackColor = True
        Me.chkChildPictures.Visible = False
        '
        'txtChildID
        '
        Me.txtChildID.Location = New System.Drawing.Point(115, 416)
        Me.txtChildID.Name = "txtChildID"
        Me.txtChildID.Size = New System.Drawing.Size(56, 20)
        Me.txtChildID.TabIndex = 15
        Me.txtChildID.Visible = False
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(477, 373)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(129, 94)
        Me.Picture1.TabIndex = 16
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtDate)
        Me.Frame2.Controls.Add(Me.dpDate)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(266, 247)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(347, 48)
        Me.Frame2.TabIndex = 17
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
        'cmdSelectFile
        '
        Me.cmdSelectFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSelectFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectFile.Image = CType(resources.GetObject("cmdSelectFile.Image"), System.Drawing.Image)
        Me.cmdSelectFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSelectFile.Location = New System.Drawing.Point(8, 12)
        Me.cmdSelectFile.Name = "cmdSelectFile"
        Me.cmdSelectFile.Size = New System.Drawing.Size(377, 38)
        Me.cmdSelectFile.TabIndex = 18
        Me.cmdSelectFile.Text = "Select Pictures"
        Me.cmdSelectFile.UseVisualStyleBackColor = True
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(8, 61)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(377, 134)
        Me.List1.TabIndex = 19
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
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
        Me.cmdDeletePic.TabIndex = 20
        Me.cmdDeletePic.Text = "Delete Selected Picture"
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Location = New System.Drawing.Point(399, 19)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(214, 220)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 21
        Me.Picture2.TabStop = False
        '
        'chkBirthdayPic
        '
        Me.chkBirthdayPic.AutoSize = True
        Me.chkBirthdayPic.Location = New System.Drawing.Point(94, 389)
        Me.chkBirthdayPic.Name = "chkBirthdayPic"
        Me.chkBirthdayPic.Size = New System.Drawing.Size(15, 14)
        Me.chkBirthdayPic.TabIndex = 22
        Me.chkBirthdayPic.UseVisualStyleBackColor = True
        Me.chkBirthdayPic.Visible = False
        '
        'txtBirthdayPicDate
        '
        Me.txtBirthdayPicDate.Location = New System.Drawing.Point(12, 416)
        Me.txtBirthdayPicDate.Name = "txtBirthdayPicDate"
        Me.txtBirthdayPicDate.Size = New System.Drawing.Size(80, 20)
        Me.txtBirthdayPicDate.TabIndex = 23
        Me.txtBirthdayPicDate.Visible = False
        '
        'txtBirthdayField
        '
        Me.txtBirthdayField.Location = New System.Drawing.Point(12, 442)
        Me.txtBirthdayField.Name = "txtBirthdayField"
        Me.txtBirthdayField.Size = New System.Drawing.Size(80, 20)
        Me.txtBirthdayField.TabIndex = 24
        Me.txtBirthdayField.Visible = False
        '
        'txtChildName
        '
        Me.txtChildName.Location = New System.Drawing.Point(113, 442)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.Size = New System.Drawing.Size(220, 20)
        Me.txtChildName.TabIndex = 25
        Me.txtChildName.Visible = False
        '
        'frmCopyAllPictures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(622, 355)
        Me.Controls.Add(Me.txtChildName)
        Me.Controls.Add(Me.txtBirthdayField)
        Me.Controls.Add(Me.txtBirthdayPicDate)
        Me.Controls.Add(Me.chkBirthdayPic)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.cmdDeletePic)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.cmdSelectFile)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.txtChildID)
        Me.Controls.Add(Me.chkChildPictures)
        Me.Controls.Add(Me.chkInfancyPictures)
        Me.Controls.Add(Me.chkBirthPictures)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.chkBaptism)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopyAllPictures"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copy all Pictures"
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkBaptism As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents chkBirthPictures As System.Windows.Forms.CheckBox
    Friend WithEvents chkInfancyPictures As System.Windows.Forms.CheckBox
    Friend WithEvents chkChildPictures As System.Windows.Forms.CheckBox
    Friend WithEvents txtChildID As System.Windows.Forms.TextBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents cmdSelectFile As System.Windows.Forms.Button
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents chkBirthdayPic As System.Windows.Forms.CheckBox
    Friend WithEvents txtBirthdayPicDate As System.Windows.Forms.TextBox
    Friend WithEvents txtBirthdayField As System.Windows.Forms.TextBox
    Friend WithEvents txtChildName As System.Windows.Forms.TextBox
End Class
