<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompleteBookSetUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompleteBookSetUp))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboBackColor = New System.Windows.Forms.ComboBox
        Me.cmdFrontText = New System.Windows.Forms.Button
        Me.txtFrontTextFont = New System.Windows.Forms.TextBox
        Me.numFrontText = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboFrontTextColor = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFrontPage = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cmdShowPic = New System.Windows.Forms.Button
        Me.cmdPastePic = New System.Windows.Forms.Button
        Me.cmdCopyPic = New System.Windows.Forms.Button
        Me.cmdDeletePic = New System.Windows.Forms.Button
        Me.cmdNewPic = New System.Windows.Forms.Button
        Me.picFrontPicture = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdOtherText = New System.Windows.Forms.Button
        Me.txtOtherTextFont = New System.Windows.Forms.TextBox
        Me.numOtherText = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboOtherTextColor = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdPing = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtHttp = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFtp = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdDeleteBook = New System.Windows.Forms.Button
        Me.cmdNewBook = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numFrontText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.picFrontPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numOtherText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 39)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(530, 411)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(522, 385)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Frontpage Text"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cboBackColor)
        Me.GroupBox1.Controls.Add(Me.cmdFrontText)
        Me.GroupBox1.Controls.Add(Me.txtFrontTextFont)
        Me.GroupBox1.Controls.Add(Me.numFrontText)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboFrontTextColor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFrontPage)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(481, 248)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(70, 189)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(221, 21)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Report Backgrounds Color:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboBackColor
        '
        Me.cboBackColor.FormattingEnabled = True
        Me.cboBackColor.Location = New System.Drawing.Point(297, 189)
        Me.cboBackColor.Name = "cboBackColor"
        Me.cboBackColor.Size = New System.Drawing.Size(165, 21)
        Me.cboBackColor.TabIndex = 141
        '
        'cmdFrontText
        '
        Me.cmdFrontText.Image = CType(resources.GetObject("cmdFrontText.Image"), System.Drawing.Image)
        Me.cmdFrontText.Location = New System.Drawing.Point(439, 96)
        Me.cmdFrontText.Name = "cmdFrontText"
        Me.cmdFrontText.Size = New System.Drawing.Size(24, 20)
        Me.cmdFrontText.TabIndex = 140
        Me.cmdFrontText.UseVisualStyleBackColor = True
        '
        'txtFrontTextFont
        '
        Me.txtFrontTextFont.Location = New System.Drawing.Point(295, 95)
        Me.txtFrontTextFont.Name = "txtFrontTextFont"
        Me.txtFrontTextFont.Size = New System.Drawing.Size(140, 20)
        Me.txtFrontTextFont.TabIndex = 70
        '
        'numFrontText
        '
        Me.numFrontText.Location = New System.Drawing.Point(297, 123)
        Me.numFrontText.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.numFrontText.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numFrontText.Name = "numFrontText"
        Me.numFrontText.Size = New System.Drawing.Size(46, 20)
        Me.numFrontText.TabIndex = 69
        Me.numFrontText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numFrontText.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(70, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(221, 21)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Frontpage Text Font Color:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFrontTextColor
        '
        Me.cboFrontTextColor.FormattingEnabled = True
        Me.cboFrontTextColor.Location = New System.Drawing.Point(297, 151)
        Me.cboFrontTextColor.Name = "cboFrontTextColor"
        Me.cboFrontTextColor.Size = New System.Drawing.Size(165, 21)
        Me.cboFrontTextColor.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(76, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(215, 21)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Frontpage Text Font Size:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(81, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 21)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Frontpage Text Font:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 21)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Complete Report Frontpage Text:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFrontPage
        '
        Me.txtFrontPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFrontPage.Location = New System.Drawing.Point(15, 40)
        Me.txtFrontPage.MaxLength = 100
        Me.txtFrontPage.Multiline = True
        Me.txtFrontPage.Name = "txtFrontPage"
        Me.txtFrontPage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFrontPage.Size = New System.Drawing.Size(451, 37)
        Me.txtFrontPage.TabIndex = 61
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.cmdShowPic)
        Me.TabPage2.Controls.Add(Me.cmdPastePic)
        Me.TabPage2.Controls.Add(Me.cmdCopyPic)
        Me.TabPage2.Controls.Add(Me.cmdDeletePic)
        Me.TabPage2.Controls.Add(Me.cmdNewPic)
        Me.TabPage2.Controls.Add(Me.picFrontPicture)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(522, 385)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Frontpage Picture"
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.Location = New System.Drawing.Point(481, 112)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPic.TabIndex = 116
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(481, 90)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 115
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(481, 68)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 114
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(481, 46)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 113
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(481, 25)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 112
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'picFrontPicture
        '
        Me.picFrontPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFrontPicture.Location = New System.Drawing.Point(16, 24)
        Me.picFrontPicture.Name = "picFrontPicture"
        Me.picFrontPicture.Size = New System.Drawing.Size(459, 355)
        Me.picFrontPicture.TabIndex = 111
        Me.picFrontPicture.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(522, 385)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "The Other Pages"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdOtherText)
        Me.GroupBox2.Controls.Add(Me.txtOtherTextFont)
        Me.GroupBox2.Controls.Add(Me.numOtherText)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cboOtherTextColor)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(64, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(399, 149)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'cmdOtherText
        '
        Me.cmdOtherText.Image = CType(resources.GetObject("cmdOtherText.Image"), System.Drawing.Image)
        Me.cmdOtherText.Location = New System.Drawing.Point(372, 38)
        Me.cmdOtherText.Name = "cmdOtherText"
        Me.cmdOtherText.Size = New System.Drawing.Size(24, 20)
        Me.cmdOtherText.TabIndex = 142
        Me.cmdOtherText.UseVisualStyleBackColor = True
        '
        'txtOtherTextFont
        '
        Me.txtOtherTextFont.Location = New System.Drawing.Point(228, 37)
        Me.txtOtherTextFont.Name = "txtOtherTextFont"
        Me.txtOtherTextFont.Size = New System.Drawing.Size(140, 20)
        Me.txtOtherTextFont.TabIndex = 141
        '
        'numOtherText
        '
        Me.numOtherText.Location = New System.Drawing.Point(228, 63)
        Me.numOtherText.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.numOtherText.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOtherText.Name = "numOtherText"
        Me.numOtherText.Size = New System.Drawing.Size(46, 20)
        Me.numOtherText.TabIndex = 75
        Me.numOtherText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numOtherText.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(216, 21)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Text Font Color:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboOtherTextColor
        '
        Me.cboOtherTextColor.FormattingEnabled = True
        Me.cboOtherTextColor.Location = New System.Drawing.Point(228, 89)
        Me.cboOtherTextColor.Name = "cboOtherTextColor"
        Me.cboOtherTextColor.Size = New System.Drawing.Size(165, 21)
        Me.cboOtherTextColor.TabIndex = 73
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 21)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Text Font Size:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(210, 21)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "Text Font:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(522, 385)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Internet Information"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.cmdPing)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.txtPassword)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txtUserName)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtHttp)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtFtp)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 129)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(500, 157)
        Me.GroupBox4.TabIndex = 69
        Me.GroupBox4.TabStop = False
        '
        'cmdPing
        '
        Me.cmdPing.Image = CType(resources.GetObject("cmdPing.Image"), System.Drawing.Image)
        Me.cmdPing.Location = New System.Drawing.Point(454, 50)
        Me.cmdPing.Name = "cmdPing"
        Me.cmdPing.Size = New System.Drawing.Size(40, 41)
        Me.cmdPing.TabIndex = 76
        Me.cmdPing.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(6, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(132, 15)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "Password:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPassword
        '
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(152, 102)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(166, 20)
        Me.txtPassword.TabIndex = 74
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(6, 81)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(132, 15)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "User Name:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUserName
        '
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Location = New System.Drawing.Point(152, 76)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(166, 20)
        Me.txtUserName.TabIndex = 72
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(131, 16)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "HTML Address:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtHttp
        '
        Me.txtHttp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHttp.Location = New System.Drawing.Point(152, 50)
        Me.txtHttp.Name = "txtHttp"
        Me.txtHttp.Size = New System.Drawing.Size(299, 20)
        Me.txtHttp.TabIndex = 70
        Me.txtHttp.Text = "http://"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(9, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 16)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "FTP Upload URL:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFtp
        '
        Me.txtFtp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFtp.Location = New System.Drawing.Point(152, 24)
        Me.txtFtp.Name = "txtFtp"
        Me.txtFtp.Size = New System.Drawing.Size(342, 20)
        Me.txtFtp.TabIndex = 68
        Me.txtFtp.Text = "ftp://"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(501, 96)
        Me.GroupBox3.TabIndex = 68
        Me.GroupBox3.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(6, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(487, 66)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "If you want to include pictures on the 'Print to HTML-files' option, you have to " & _
            "declare an FTP adress as well as the  HTML adress, the User name as well as the " & _
            "Password."
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(465, 13)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(51, 20)
        Me.txtChild.TabIndex = 98
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(356, 15)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(52, 17)
        Me.lstChild.TabIndex = 97
        Me.lstChild.Visible = False
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(175, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(164, 25)
        Me.Label14.TabIndex = 96
        Me.Label14.Text = "Child Name:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(345, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 95
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(12, 456)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 104
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdDeleteBook
        '
        Me.cmdDeleteBook.Image = CType(resources.GetObject("cmdDeleteBook.Image"), System.Drawing.Image)
        Me.cmdDeleteBook.Location = New System.Drawing.Point(512, 456)
        Me.cmdDeleteBook.Name = "cmdDeleteBook"
        Me.cmdDeleteBook.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteBook.TabIndex = 103
        Me.cmdDeleteBook.UseVisualStyleBackColor = True
        '
        'cmdNewBook
        '
        Me.cmdNewBook.Image = CType(resources.GetObject("cmdNewBook.Image"), System.Drawing.Image)
        Me.cmdNewBook.Location = New System.Drawing.Point(482, 456)
        Me.cmdNewBook.Name = "cmdNewBook"
        Me.cmdNewBook.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewBook.TabIndex = 102
        Me.cmdNewBook.UseVisualStyleBackColor = True
        '
        'frmCompleteBookSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(554, 491)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.cmdDeleteBook)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cmdNewBook)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cboChild)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompleteBookSetUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Complete Memory Book SetUp"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numFrontText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.picFrontPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numOtherText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPing As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtHttp As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFtp As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteBook As System.Windows.Forms.Button
    Friend WithEvents cmdNewBook As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboFrontTextColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFrontPage As System.Windows.Forms.TextBox
    Friend WithEvents cmdShowPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents picFrontPicture As System.Windows.Forms.PictureBox
    Friend WithEvents txtFrontTextFont As System.Windows.Forms.TextBox
    Friend WithEvents numFrontText As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdFrontText As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOtherText As System.Windows.Forms.Button
    Friend WithEvents txtOtherTextFont As System.Windows.Forms.TextBox
    Friend WithEvents numOtherText As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboOtherTextColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboBackColor As System.Windows.Forms.ComboBox
End Class
