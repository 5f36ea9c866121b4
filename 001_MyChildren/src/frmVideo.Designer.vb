<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideo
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
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.List3_1 = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.List4 = New System.Windows.Forms.ListBox()
        Me.List4_1 = New System.Windows.Forms.ListBox()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(150, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Child Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(360, 12)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 7
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(290, 12)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 6
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(273, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(193, 21)
        Me.cboChild.TabIndex = 0
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Location = New System.Drawing.Point(6, 40)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(466, 300)
        Me.Tab1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.List1)
        Me.TabPage1.Controls.Add(Me.List1_1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(458, 274)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Birth"
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(8, 8)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(442, 251)
        Me.List1.TabIndex = 0
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(400, 8)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(42, 82)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(458, 274)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Baptism"
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(8, 8)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(442, 251)
        Me.List2.TabIndex = 0
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(400, 8)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(42, 82)
        Me.List2_1.TabIndex = 1
        Me.List2_1.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.List3)
        Me.TabPage3.Controls.Add(Me.List3_1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(458, 274)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Infant (0-1 year)"
        '
        'List3
        '
        Me.List3.FormattingEnabled = True
        Me.List3.Location = New System.Drawing.Point(8, 8)
        Me.List3.Name = "List3"
        Me.List3.Size = New System.Drawing.Size(442, 251)
        Me.List3.TabIndex = 0
        '
        'List3_1
        '
        Me.List3_1.FormattingEnabled = True
        Me.List3_1.Location = New System.Drawing.Point(400, 8)
        Me.List3_1.Name = "List3_1"
        Me.List3_1.Size = New System.Drawing.Size(42, 82)
        Me.List3_1.TabIndex = 1
        Me.List3_1.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.List4)
        Me.TabPage4.Controls.Add(Me.List4_1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(458, 274)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Childhood"
        '
        'List4
        '
        Me.List4.FormattingEnabled = True
        Me.List4.Location = New System.Drawing.Point(8, 8)
        Me.List4.Name = "List4"
        Me.List4.Size = New System.Drawing.Size(442, 251)
        Me.List4.TabIndex = 0
        '
        'List4_1
        '
        Me.List4_1.FormattingEnabled = True
        Me.List4_1.Location = New System.Drawing.Point(400, 8)
        Me.List4_1.Name = "List4_1"
        Me.List4_1.Size = New System.Drawing.Size(42, 82)
        Me.List4_1.TabIndex = 1
        Me.List4_1.Visible = False
        '
        'cmdPlay
        '
        Me.cmdPlay.Location = New System.Drawing.Point(240, 348)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(112, 27)
        Me.cmdPlay.TabIndex = 3
        Me.cmdPlay.Text = "Play"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(358, 348)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(112, 27)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(44, 348)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(190, 27)
        Me.cmdImport.TabIndex = 2
        Me.cmdImport.Text = "Import Video From Disk"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(8, 348)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 8
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(478, 384)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdPlay)
        Me.Controls.Add(Me.Tab1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents List3 As System.Windows.Forms.ListBox
    Friend WithEvents List3_1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents List4 As System.Windows.Forms.ListBox
    Friend WithEvents List4_1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdPlay As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
