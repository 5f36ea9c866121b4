<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoroscope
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtShort = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFromDate = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtToDate = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.cmdNewPic = New System.Windows.Forms.Button()
        Me.cmdDeletePic = New System.Windows.Forms.Button()
        Me.cmdCopyPic = New System.Windows.Forms.Button()
        Me.cmdPastePic = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dpZodiac = New System.Windows.Forms.DateTimePicker()
        Me.cmdZodiac = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Language:"
        '
        'cboLanguage
        '
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Location = New System.Drawing.Point(98, 14)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(160, 21)
        Me.cboLanguage.TabIndex = 1
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 46)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(200, 355)
        Me.List1.TabIndex = 2
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(150, 46)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(60, 355)
        Me.List1_1.TabIndex = 3
        Me.List1_1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtShort)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtFromDate)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtToDate)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtText)
        Me.GroupBox1.Location = New System.Drawing.Point(224, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 250)
        Me.GroupBox1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Star sign:"
        '
        'txtShort
        '
        Me.txtShort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShort.Location = New System.Drawing.Point(114, 20)
        Me.txtShort.Name = "txtShort"
        Me.txtShort.Size = New System.Drawing.Size(254, 20)
        Me.txtShort.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(8, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "From (dd.mm):"
        '
        'txtFromDate
        '
        Me.txtFromDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFromDate.Location = New System.Drawing.Point(114, 46)
        Me.txtFromDate.Name = "txtFromDate"
        Me.txtFromDate.Size = New System.Drawing.Size(60, 20)
        Me.txtFromDate.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(180, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "To (dd.mm):"
        '
        'txtToDate
        '
        Me.txtToDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtToDate.Location = New System.Drawing.Point(286, 46)
        Me.txtToDate.Name = "txtToDate"
        Me.txtToDate.Size = New System.Drawing.Size(60, 20)
        Me.txtToDate.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Description:"
        '
        'txtText
        '
        Me.txtText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtText.Multiline = True
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText.Location = New System.Drawing.Point(114, 72)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(254, 166)
        Me.txtText.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Controls.Add(Me.cmdNewPic)
        Me.GroupBox2.Controls.Add(Me.cmdDeletePic)
        Me.GroupBox2.Controls.Add(Me.cmdCopyPic)
        Me.GroupBox2.Controls.Add(Me.cmdPastePic)
        Me.GroupBox2.Location = New System.Drawing.Point(224, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 131)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.Text = "Picture:"
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(10, 19)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(122, 100)
        Me.Picture1.TabIndex = 14
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Location = New System.Drawing.Point(140, 19)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(80, 23)
        Me.cmdNewPic.TabIndex = 15
        Me.cmdNewPic.Text = "From file"
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Location = New System.Drawing.Point(140, 45)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(80, 23)
        Me.cmdDeletePic.TabIndex = 16
        Me.cmdDeletePic.Text = "Delete"
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Location = New System.Drawing.Point(140, 71)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(80, 23)
        Me.cmdCopyPic.TabIndex = 17
        Me.cmdCopyPic.Text = "Copy"
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Location = New System.Drawing.Point(140, 97)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(80, 23)
        Me.cmdPastePic.TabIndex = 18
        Me.cmdPastePic.Text = "Paste"
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dpZodiac)
        Me.GroupBox3.Controls.Add(Me.cmdZodiac)
        Me.GroupBox3.Location = New System.Drawing.Point(460, 296)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(144, 131)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.Text = "Star sign for a day"
        '
        'dpZodiac
        '
        Me.dpZodiac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpZodiac.Location = New System.Drawing.Point(10, 24)
        Me.dpZodiac.Name = "dpZodiac"
        Me.dpZodiac.Size = New System.Drawing.Size(124, 20)
        Me.dpZodiac.TabIndex = 20
        '
        'cmdZodiac
        '
        Me.cmdZodiac.Location = New System.Drawing.Point(10, 54)
        Me.cmdZodiac.Name = "cmdZodiac"
        Me.cmdZodiac.Size = New System.Drawing.Size(124, 26)
        Me.cmdZodiac.TabIndex = 21
        Me.cmdZodiac.Text = "Show sign"
        Me.cmdZodiac.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(12, 410)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(90, 26)
        Me.cmdNew.TabIndex = 22
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(108, 410)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 26)
        Me.cmdDelete.TabIndex = 23
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(514, 438)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(90, 26)
        Me.cmdHelp.TabIndex = 24
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'Cmd1
        '
        '
        'frmHoroscope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(616, 476)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHoroscope"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Horoscope"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtShort As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFromDate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtToDate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dpZodiac As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdZodiac As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
End Class
