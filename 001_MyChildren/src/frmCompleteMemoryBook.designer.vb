<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompleteMemoryBook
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompleteMemoryBook))
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.picFrontPicture = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdStartPrint = New System.Windows.Forms.Button
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Frame1.SuspendLayout()
        CType(Me.picFrontPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(202, 12)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(51, 20)
        Me.txtChild.TabIndex = 72
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(125, 14)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(52, 17)
        Me.lstChild.TabIndex = 71
        Me.lstChild.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 25)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Child Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(113, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 69
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.picFrontPicture)
        Me.Frame1.ForeColor = System.Drawing.Color.Yellow
        Me.Frame1.Location = New System.Drawing.Point(18, 50)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(292, 247)
        Me.Frame1.TabIndex = 73
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Front Page Picture:"
        '
        'picFrontPicture
        '
        Me.picFrontPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFrontPicture.Location = New System.Drawing.Point(17, 24)
        Me.picFrontPicture.Name = "picFrontPicture"
        Me.picFrontPicture.Size = New System.Drawing.Size(258, 212)
        Me.picFrontPicture.TabIndex = 0
        Me.picFrontPicture.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(14, 419)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(292, 209)
        Me.Picture1.TabIndex = 79
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar1.Location = New System.Drawing.Point(202, 301)
        Me.ProgressBar1.Maximum = 28
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(108, 83)
        Me.ProgressBar1.TabIndex = 81
        Me.ProgressBar1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(20, 311)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 82
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(20, 336)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 83
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(20, 362)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 84
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(41, 307)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 21)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Print to a MS Word file (.doc)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(41, 332)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 21)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Print to a PDF-File (.pdf)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(41, 356)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 21)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Print to a HTML-File (internet)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdStartPrint
        '
        Me.cmdStartPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdStartPrint.BackgroundImage = CType(resources.GetObject("cmdStartPrint.BackgroundImage"), System.Drawing.Image)
        Me.cmdStartPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdStartPrint.ForeColor = System.Drawing.Color.Yellow
        Me.cmdStartPrint.Image = CType(resources.GetObject("cmdStartPrint.Image"), System.Drawing.Image)
        Me.cmdStartPrint.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStartPrint.Location = New System.Drawing.Point(202, 303)
        Me.cmdStartPrint.Name = "cmdStartPrint"
        Me.cmdStartPrint.Size = New System.Drawing.Size(108, 83)
        Me.cmdStartPrint.TabIndex = 88
        Me.cmdStartPrint.Text = "&Start Printing"
        Me.cmdStartPrint.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.Location = New System.Drawing.Point(12, 407)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(258, 260)
        Me.Picture2.TabIndex = 89
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'frmCompleteMemoryBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(324, 394)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.cmdStartPrint)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboChild)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompleteMemoryBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Complete MemoryBook"
        Me.Frame1.ResumeLayout(False)
        CType(Me.picFrontPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents picFrontPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdStartPrint As System.Windows.Forms.Button
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
End Class
