<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCountry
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCountry))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdPastePic = New System.Windows.Forms.Button()
        Me.cmdCopyPic = New System.Windows.Forms.Button()
        Me.cmdDeletePic = New System.Windows.Forms.Button()
        Me.cmdNewPic = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCapital = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(662, 444)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.List1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(654, 418)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Select a Language"
        '
        'cmdOK
        '
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdOK.ForeColor = System.Drawing.Color.Yellow
        Me.cmdOK.Location = New System.Drawing.Point(183, 381)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(290, 26)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(179, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select one of the folowing Languages:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(183, 32)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(290, 342)
        Me.List1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Controls.Add(Me.cmdDelete)
        Me.TabPage2.Controls.Add(Me.cmdNew)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(654, 418)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Change Country Informations"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDescription)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(417, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(229, 387)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Country Description:"
        '
        'txtDescription
        '
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Location = New System.Drawing.Point(10, 19)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(209, 358)
        Me.txtDescription.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cmdPastePic)
        Me.GroupBox2.Controls.Add(Me.cmdCopyPic)
        Me.GroupBox2.Controls.Add(Me.cmdDeletePic)
        Me.GroupBox2.Controls.Add(Me.cmdNewPic)
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(163, 276)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 131)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Flag:"
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(178, 85)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.cmdPastePic, "Paste picture from the Clipboard")
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(178, 63)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.cmdCopyPic, "Copy picture to the Clipboard")
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(178, 41)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.cmdDeletePic, "Delete picture")
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(178, 19)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.cmdNewPic, "Import picture from disk")
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(50, 19)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(122, 89)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(68, 26)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(58, 381)
        Me.List2_1.TabIndex = 4
        Me.List2_1.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(194, 241)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 29)
        Me.cmdDelete.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmdDelete, "Delete Country")
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(165, 241)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 29)
        Me.cmdNew.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmdNew, "New Country")
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCapital)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Text6)
        Me.GroupBox1.Controls.Add(Me.Text5)
        Me.GroupBox1.Controls.Add(Me.Text4)
        Me.GroupBox1.Controls.Add(Me.Text3)
        Me.GroupBox1.Controls.Add(Me.Text2)
        Me.GroupBox1.Controls.Add(Me.Text1)
        Me.GroupBox1.Location = New System.Drawing.Point(165, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 215)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 23)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Country Capital:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCapital
        '
        Me.txtCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCapital.Location = New System.Drawing.Point(121, 179)
        Me.txtCapital.Name = "txtCapital"
        Me.txtCapital.Size = New System.Drawing.Size(112, 20)
        Me.txtCapital.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Country Language:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Country Short:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Phone Prefix:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Exchange Rate:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Currency:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Country Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text6
        '
        Me.Text6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text6.Location = New System.Drawing.Point(121, 153)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(112, 20)
        Me.Text6.TabIndex = 5
        '
        'Text5
        '
        Me.Text5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text5.Location = New System.Drawing.Point(121, 127)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(112, 20)
        Me.Text5.TabIndex = 4
        '
        'Text4
        '
        Me.Text4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text4.Location = New System.Drawing.Point(121, 101)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(112, 20)
        Me.Text4.TabIndex = 3
        '
        'Text3
        '
        Me.Text3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text3.Location = New System.Drawing.Point(121, 75)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(112, 20)
        Me.Text3.TabIndex = 2
        '
        'Text2
        '
        Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text2.Location = New System.Drawing.Point(121, 49)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(112, 20)
        Me.Text2.TabIndex = 1
        '
        'Text1
        '
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1.Location = New System.Drawing.Point(121, 23)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(112, 20)
        Me.Text1.TabIndex = 0
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(12, 26)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(142, 381)
        Me.List2.TabIndex = 0
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmCountry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(679, 472)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCountry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Country"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Text6 As System.Windows.Forms.TextBox
    Friend WithEvents Text5 As System.Windows.Forms.TextBox
    Friend WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCapital As System.Windows.Forms.TextBox
End Class
