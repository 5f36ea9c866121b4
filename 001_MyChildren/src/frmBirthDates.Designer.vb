<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBirthDates
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox1_1 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtGuest = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdLoadPic = New System.Windows.Forms.Button()
        Me.cmdDeletePic = New System.Windows.Forms.Button()
        Me.cmdCopyPic = New System.Windows.Forms.Button()
        Me.cmdPastePic = New System.Windows.Forms.Button()
        Me.cmdShowPic = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPicName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPictureNote = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPicturePath = New System.Windows.Forms.TextBox()
        Me.cmdLoadPath = New System.Windows.Forms.Button()
        Me.chkInDatabase = New System.Windows.Forms.CheckBox()
        Me.cmdNewPicture = New System.Windows.Forms.Button()
        Me.cmdDeletePicture = New System.Windows.Forms.Button()
        Me.cmdLoadAll = New System.Windows.Forms.Button()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(300, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Child Name:"
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(406, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(222, 21)
        Me.cboChild.TabIndex = 1
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(560, 12)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(50, 17)
        Me.lstChild.TabIndex = 2
        Me.lstChild.Visible = False
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(240, 12)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(50, 20)
        Me.txtChild.TabIndex = 3
        Me.txtChild.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(616, 430)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.ListBox1_1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.cmdNew)
        Me.TabPage1.Controls.Add(Me.cmdDelete)
        Me.TabPage1.Controls.Add(Me.cmdHelp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(608, 404)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Birthdays"
        Me.TabPage1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 18)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Birthdays:"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(130, 316)
        Me.ListBox1.TabIndex = 7
        '
        'ListBox1_1
        '
        Me.ListBox1_1.FormattingEnabled = True
        Me.ListBox1_1.Location = New System.Drawing.Point(80, 30)
        Me.ListBox1_1.Name = "ListBox1_1"
        Me.ListBox1_1.Size = New System.Drawing.Size(56, 316)
        Me.ListBox1_1.TabIndex = 8
        Me.ListBox1_1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dpDate)
        Me.GroupBox1.Controls.Add(Me.txtDate)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtGuest)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Location = New System.Drawing.Point(150, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 330)
        Me.GroupBox1.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Date"
        '
        'dpDate
        '
        Me.dpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDate.Location = New System.Drawing.Point(110, 20)
        Me.dpDate.Name = "dpDate"
        Me.dpDate.Size = New System.Drawing.Size(100, 20)
        Me.dpDate.TabIndex = 11
        Me.dpDate.Visible = False
        '
        'txtDate
        '
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDate.Location = New System.Drawing.Point(110, 20)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(100, 20)
        Me.txtDate.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 18)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Guests"
        '
        'txtGuest
        '
        Me.txtGuest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGuest.Multiline = True
        Me.txtGuest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuest.Location = New System.Drawing.Point(8, 70)
        Me.txtGuest.Name = "txtGuest"
        Me.txtGuest.Size = New System.Drawing.Size(434, 110)
        Me.txtGuest.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 18)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Notes"
        '
        'txtNote
        '
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Multiline = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Location = New System.Drawing.Point(8, 206)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(434, 116)
        Me.txtNote.TabIndex = 16
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(8, 364)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(90, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(104, 364)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 26)
        Me.cmdDelete.TabIndex = 18
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(510, 364)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(90, 26)
        Me.cmdHelp.TabIndex = 19
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.cmdLoadPic)
        Me.TabPage2.Controls.Add(Me.cmdDeletePic)
        Me.TabPage2.Controls.Add(Me.cmdCopyPic)
        Me.TabPage2.Controls.Add(Me.cmdPastePic)
        Me.TabPage2.Controls.Add(Me.cmdShowPic)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.cmdNewPicture)
        Me.TabPage2.Controls.Add(Me.cmdDeletePicture)
        Me.TabPage2.Controls.Add(Me.cmdLoadAll)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(608, 404)
        Me.TabPage2.TabIndex = 20
        Me.TabPage2.Text = "Pictures"
        Me.TabPage2.UseVisualStyleBackColor = False
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(8, 8)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(150, 342)
        Me.List2.TabIndex = 21
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(100, 8)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(56, 342)
        Me.List2_1.TabIndex = 22
        Me.List2_1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(170, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 210)
        Me.PictureBox1.TabIndex = 23
        '
        'cmdLoadPic
        '
        Me.cmdLoadPic.Location = New System.Drawing.Point(480, 8)
        Me.cmdLoadPic.Name = "cmdLoadPic"
        Me.cmdLoadPic.Size = New System.Drawing.Size(120, 26)
        Me.cmdLoadPic.TabIndex = 24
        Me.cmdLoadPic.Text = "From file"
        Me.cmdLoadPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Location = New System.Drawing.Point(480, 40)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(120, 26)
        Me.cmdDeletePic.TabIndex = 25
        Me.cmdDeletePic.Text = "Remove"
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Location = New System.Drawing.Point(480, 72)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(120, 26)
        Me.cmdCopyPic.TabIndex = 26
        Me.cmdCopyPic.Text = "Copy"
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Location = New System.Drawing.Point(480, 104)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(120, 26)
        Me.cmdPastePic.TabIndex = 27
        Me.cmdPastePic.Text = "Paste"
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Location = New System.Drawing.Point(480, 136)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(120, 26)
        Me.cmdShowPic.TabIndex = 28
        Me.cmdShowPic.Text = "Show"
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPicName)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtPictureNote)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtPicturePath)
        Me.GroupBox2.Controls.Add(Me.cmdLoadPath)
        Me.GroupBox2.Controls.Add(Me.chkInDatabase)
        Me.GroupBox2.Location = New System.Drawing.Point(170, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 126)
        Me.GroupBox2.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(6, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Picture name:"
        '
        'txtPicName
        '
        Me.txtPicName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicName.Location = New System.Drawing.Point(112, 18)
        Me.txtPicName.Name = "txtPicName"
        Me.txtPicName.Size = New System.Drawing.Size(306, 20)
        Me.txtPicName.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(6, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Caption:"
        '
        'txtPictureNote
        '
        Me.txtPictureNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPictureNote.Location = New System.Drawing.Point(112, 44)
        Me.txtPictureNote.Name = "txtPictureNote"
        Me.txtPictureNote.Size = New System.Drawing.Size(306, 20)
        Me.txtPictureNote.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(6, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Picture path:"
        '
        'txtPicturePath
        '
        Me.txtPicturePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicturePath.Location = New System.Drawing.Point(112, 70)
        Me.txtPicturePath.Name = "txtPicturePath"
        Me.txtPicturePath.Size = New System.Drawing.Size(270, 20)
        Me.txtPicturePath.TabIndex = 35
        '
        'cmdLoadPath
        '
        Me.cmdLoadPath.Location = New System.Drawing.Point(388, 69)
        Me.cmdLoadPath.Name = "cmdLoadPath"
        Me.cmdLoadPath.Size = New System.Drawing.Size(30, 22)
        Me.cmdLoadPath.TabIndex = 36
        Me.cmdLoadPath.Text = "..."
        Me.cmdLoadPath.UseVisualStyleBackColor = True
        '
        'chkInDatabase
        '
        Me.chkInDatabase.Enabled = False
        Me.chkInDatabase.Location = New System.Drawing.Point(112, 96)
        Me.chkInDatabase.Name = "chkInDatabase"
        Me.chkInDatabase.Size = New System.Drawing.Size(306, 22)
        Me.chkInDatabase.TabIndex = 37
        Me.chkInDatabase.Text = "Picture kept in the database"
        '
        'cmdNewPicture
        '
        Me.cmdNewPicture.Location = New System.Drawing.Point(8, 364)
        Me.cmdNewPicture.Name = "cmdNewPicture"
        Me.cmdNewPicture.Size = New System.Drawing.Size(120, 26)
        Me.cmdNewPicture.TabIndex = 38
        Me.cmdNewPicture.Text = "New picture"
        Me.cmdNewPicture.UseVisualStyleBackColor = True
        '
        'cmdDeletePicture
        '
        Me.cmdDeletePicture.Location = New System.Drawing.Point(134, 364)
        Me.cmdDeletePicture.Name = "cmdDeletePicture"
        Me.cmdDeletePicture.Size = New System.Drawing.Size(120, 26)
        Me.cmdDeletePicture.TabIndex = 39
        Me.cmdDeletePicture.Text = "Delete picture"
        Me.cmdDeletePicture.UseVisualStyleBackColor = True
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.Location = New System.Drawing.Point(470, 364)
        Me.cmdLoadAll.Name = "cmdLoadAll"
        Me.cmdLoadAll.Size = New System.Drawing.Size(130, 26)
        Me.cmdLoadAll.TabIndex = 40
        Me.cmdLoadAll.Text = "Import pictures"
        Me.cmdLoadAll.UseVisualStyleBackColor = True
        '
        'Cmd1
        '
        '
        'frmBirthDates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(640, 482)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBirthDates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Birthdays"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1_1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGuest As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdLoadPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdShowPic As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPicName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPictureNote As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPicturePath As System.Windows.Forms.TextBox
    Friend WithEvents cmdLoadPath As System.Windows.Forms.Button
    Friend WithEvents chkInDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents cmdNewPicture As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePicture As System.Windows.Forms.Button
    Friend WithEvents cmdLoadAll As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
End Class
