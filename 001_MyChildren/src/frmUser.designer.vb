Partial Class frmUser
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtFatherLastName = New System.Windows.Forms.TextBox()
        Me.txtFatherFirstName = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.cboLanguagePrint = New System.Windows.Forms.ComboBox()
        Me.cboLanguageScreen = New System.Windows.Forms.ComboBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.txtTown = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtMotherLastName = New System.Windows.Forms.TextBox()
        Me.txtMotherFirstName = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.txtPortNo = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.txtSMTPServer = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtStatus1PictureID = New System.Windows.Forms.TextBox()
        Me.txtButtonPictureID = New System.Windows.Forms.TextBox()
        Me.txtToolStrip1BackPicID = New System.Windows.Forms.TextBox()
        Me.txtStatus1PictureName = New System.Windows.Forms.TextBox()
        Me.txtButtonPictureName = New System.Windows.Forms.TextBox()
        Me.txtToolStrip1BackPic = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cboFrameForegroundColor = New System.Windows.Forms.ComboBox()
        Me.cboFrameBackgroundColor = New System.Windows.Forms.ComboBox()
        Me.cboStatus1Color = New System.Windows.Forms.ComboBox()
        Me.cboButtonForeColor = New System.Windows.Forms.ComboBox()
        Me.cboTextForeColor = New System.Windows.Forms.ComboBox()
        Me.cboFormForegroundColor = New System.Windows.Forms.ComboBox()
        Me.cboFormBackColor = New System.Windows.Forms.ComboBox()
        Me.cboToolStrip1Color = New System.Windows.Forms.ComboBox()
        Me.cboMenu1Color = New System.Windows.Forms.ComboBox()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdLoadStatus1Picture = New System.Windows.Forms.Button()
        Me.cmdLoadButtonPicture = New System.Windows.Forms.Button()
        Me.cmdLoadToolStrip1BackPic = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Status1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Menu1 = New System.Windows.Forms.MenuStrip()
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdButtonSetUp = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdDeleteBackgroundPic = New System.Windows.Forms.Button()
        Me.cmdNewBackgroundPicRecord = New System.Windows.Forms.Button()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.cmdPasteBackPic = New System.Windows.Forms.Button()
        Me.cmdCopyBackPic = New System.Windows.Forms.Button()
        Me.cmdDeleteBackPic = New System.Windows.Forms.Button()
        Me.cmdImportPic = New System.Windows.Forms.Button()
        Me.Picture3 = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtBackPictureName = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.List3_1 = New System.Windows.Forms.ListBox()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.CMD1 = New System.Windows.Forms.OpenFileDialog()
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Status1.SuspendLayout()
        Me.Menu1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Controls.Add(Me.TabPage5)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Location = New System.Drawing.Point(12, 12)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(601, 436)
        Me.Tab1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(593, 410)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "User Information"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.txtFatherLastName)
        Me.Frame1.Controls.Add(Me.txtFatherFirstName)
        Me.Frame1.Controls.Add(Me.Label29)
        Me.Frame1.Controls.Add(Me.Label28)
        Me.Frame1.Controls.Add(Me.btnHelp)
        Me.Frame1.Controls.Add(Me.Label27)
        Me.Frame1.Controls.Add(Me.txtCounty)
        Me.Frame1.Controls.Add(Me.lblWarning)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Check5)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.cboCurrency)
        Me.Frame1.Controls.Add(Me.cboLanguagePrint)
        Me.Frame1.Controls.Add(Me.cboLanguageScreen)
        Me.Frame1.Controls.Add(Me.txtFax)
        Me.Frame1.Controls.Add(Me.txtPhone)
        Me.Frame1.Controls.Add(Me.txtCountry)
        Me.Frame1.Controls.Add(Me.txtTown)
        Me.Frame1.Controls.Add(Me.txtZip)
        Me.Frame1.Controls.Add(Me.txtAddress2)
        Me.Frame1.Controls.Add(Me.txtAddress1)
        Me.Frame1.Controls.Add(Me.txtMotherLastName)
        Me.Frame1.Controls.Add(Me.txtMotherFirstName)
        Me.Frame1.Location = New System.Drawing.Point(6, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(573, 392)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(49, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(189, 18)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Father Last Name:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(49, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(189, 18)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Farher First Name:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFatherLastName
        '
        Me.txtFatherLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFatherLastName.Location = New System.Drawing.Point(246, 73)
        Me.txtFatherLastName.MaxLength = 30
        Me.txtFatherLastName.Name = "txtFatherLastName"
        Me.txtFatherLastName.Size = New System.Drawing.Size(132, 20)
        Me.txtFatherLastName.TabIndex = 38
        '
        'txtFatherFirstName
        '
        Me.txtFatherFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFatherFirstName.Location = New System.Drawing.Point(246, 54)
        Me.txtFatherFirstName.MaxLength = 30
        Me.txtFatherFirstName.Name = "txtFatherFirstName"
        Me.txtFatherFirstName.Size = New System.Drawing.Size(132, 20)
        Me.txtFatherFirstName.TabIndex = 37
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Yellow
        Me.Label29.Location = New System.Drawing.Point(268, 357)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(241, 27)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Make sure you have installed the wordview_en-us.exe file!"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Visible = False
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Yellow
        Me.Label28.Location = New System.Drawing.Point(268, 333)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(189, 18)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "MS Word is not installed!"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(533, 16)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 32)
        Me.btnHelp.TabIndex = 9
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(48, 172)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(189, 18)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "County:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCounty
        '
        Me.txtCounty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCounty.Location = New System.Drawing.Point(246, 172)
        Me.txtCounty.MaxLength = 50
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(185, 20)
        Me.txtCounty.TabIndex = 31
        '
        'lblWarning
        '
        Me.lblWarning.Location = New System.Drawing.Point(440, 93)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(130, 165)
        Me.lblWarning.TabIndex = 30
        Me.lblWarning.Text = "Please take a moment to fill inn all relevant fields. The information is stored " & _
    "in the Main database and keept secret without revealing the stored information t" & _
    "owards third party."
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(48, 361)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(189, 18)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Use MS Word Viewer for printing ?"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(48, 334)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 18)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Use MS Word for Printing ?"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(48, 304)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(189, 18)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Used Currency:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(48, 277)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(189, 18)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Language on Print:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(48, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(189, 18)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Language on Screen:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(48, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(189, 18)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Fax Number:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(48, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 18)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Phone Number:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(51, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(189, 18)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Country:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(189, 18)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Town:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(48, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(189, 18)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Postal Code:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(51, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 18)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Address:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 18)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Mother Last Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 18)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Mother First Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check5
        '
        Me.Check5.AutoSize = True
        Me.Check5.Location = New System.Drawing.Point(247, 364)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(15, 14)
        Me.Check5.TabIndex = 14
        Me.Check5.UseVisualStyleBackColor = True
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Location = New System.Drawing.Point(247, 338)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(15, 14)
        Me.Check1.TabIndex = 13
        Me.Check1.UseVisualStyleBackColor = True
        '
        'cboCurrency
        '
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(246, 301)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(123, 21)
        Me.cboCurrency.TabIndex = 12
        '
        'cboLanguagePrint
        '
        Me.cboLanguagePrint.FormattingEnabled = True
        Me.cboLanguagePrint.Location = New System.Drawing.Point(246, 274)
        Me.cboLanguagePrint.Name = "cboLanguagePrint"
        Me.cboLanguagePrint.Size = New System.Drawing.Size(185, 21)
        Me.cboLanguagePrint.TabIndex = 10
        '
        'cboLanguageScreen
        '
        Me.cboLanguageScreen.FormattingEnabled = True
        Me.cboLanguageScreen.Location = New System.Drawing.Point(246, 254)
        Me.cboLanguageScreen.Name = "cboLanguageScreen"
        Me.cboLanguageScreen.Size = New System.Drawing.Size(185, 21)
        Me.cboLanguageScreen.TabIndex = 9
        '
        'txtFax
        '
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Location = New System.Drawing.Point(246, 233)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(185, 20)
        Me.txtFax.TabIndex = 8
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone.Location = New System.Drawing.Point(246, 212)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(185, 20)
        Me.txtPhone.TabIndex = 7
        '
        'txtCountry
        '
        Me.txtCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountry.Location = New System.Drawing.Point(246, 192)
        Me.txtCountry.MaxLength = 50
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(185, 20)
        Me.txtCountry.TabIndex = 6
        '
        'txtTown
        '
        Me.txtTown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTown.Location = New System.Drawing.Point(246, 152)
        Me.txtTown.MaxLength = 30
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(185, 20)
        Me.txtTown.TabIndex = 5
        '
        'txtZip
        '
        Me.txtZip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZip.Location = New System.Drawing.Point(246, 132)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(132, 20)
        Me.txtZip.TabIndex = 4
        '
        'txtAddress2
        '
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress2.Location = New System.Drawing.Point(246, 112)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(185, 20)
        Me.txtAddress2.TabIndex = 3
        '
        'txtAddress1
        '
        Me.txtAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress1.Location = New System.Drawing.Point(246, 93)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(185, 20)
        Me.txtAddress1.TabIndex = 2
        '
        'txtMotherLastName
        '
        Me.txtMotherLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotherLastName.Location = New System.Drawing.Point(246, 34)
        Me.txtMotherLastName.MaxLength = 30
        Me.txtMotherLastName.Name = "txtMotherLastName"
        Me.txtMotherLastName.Size = New System.Drawing.Size(132, 20)
        Me.txtMotherLastName.TabIndex = 1
        '
        'txtMotherFirstName
        '
        Me.txtMotherFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotherFirstName.Location = New System.Drawing.Point(246, 15)
        Me.txtMotherFirstName.MaxLength = 30
        Me.txtMotherFirstName.Name = "txtMotherFirstName"
        Me.txtMotherFirstName.Size = New System.Drawing.Size(132, 20)
        Me.txtMotherFirstName.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Frame5)
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(593, 410)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Email Set-Up"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.txtPortNo)
        Me.Frame5.Controls.Add(Me.Label26)
        Me.Frame5.Controls.Add(Me.Label25)
        Me.Frame5.Controls.Add(Me.Label24)
        Me.Frame5.Controls.Add(Me.txtPassword)
        Me.Frame5.Controls.Add(Me.txtUserName)
        Me.Frame5.Location = New System.Drawing.Point(9, 212)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(573, 141)
        Me.Frame5.TabIndex = 2
        Me.Frame5.TabStop = False
        '
        'txtPortNo
        '
        Me.txtPortNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPortNo.Location = New System.Drawing.Point(247, 95)
        Me.txtPortNo.Name = "txtPortNo"
        Me.txtPortNo.Size = New System.Drawing.Size(94, 20)
        Me.txtPortNo.TabIndex = 37
        Me.txtPortNo.Text = "25"
        Me.txtPortNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(52, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(189, 18)
        Me.Label26.TabIndex = 36
        Me.Label26.Text = "User Name:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(52, 69)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(189, 18)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "Password:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(235, 18)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "SMPT port setting (25 is standard):"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassword
        '
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(247, 69)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(292, 20)
        Me.txtPassword.TabIndex = 5
        '
        'txtUserName
        '
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Location = New System.Drawing.Point(247, 43)
        Me.txtUserName.MaxLength = 50
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(292, 20)
        Me.txtUserName.TabIndex = 4
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label23)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.Label21)
        Me.Frame3.Controls.Add(Me.Check4)
        Me.Frame3.Controls.Add(Me.txtSMTPServer)
        Me.Frame3.Controls.Add(Me.txtEmail)
        Me.Frame3.Location = New System.Drawing.Point(9, 24)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(573, 141)
        Me.Frame3.TabIndex = 1
        Me.Frame3.TabStop = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(235, 18)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "SMPT Server requires loggin to sendEmail:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(52, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(189, 18)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Mail (SMPT) Server:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(52, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(189, 18)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "Email:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check4
        '
        Me.Check4.AutoSize = True
        Me.Check4.Location = New System.Drawing.Point(247, 92)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(15, 14)
        Me.Check4.TabIndex = 4
        Me.Check4.UseVisualStyleBackColor = True
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSMTPServer.Location = New System.Drawing.Point(247, 55)
        Me.txtSMTPServer.MaxLength = 70
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(292, 20)
        Me.txtSMTPServer.TabIndex = 3
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Location = New System.Drawing.Point(247, 29)
        Me.txtEmail.MaxLength = 70
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(292, 20)
        Me.txtEmail.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.lstChild)
        Me.TabPage4.Controls.Add(Me.cboChild)
        Me.TabPage4.ForeColor = System.Drawing.Color.White
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(593, 410)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Kid Information"
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(97, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(265, 18)
        Me.Label16.TabIndex = 158
        Me.Label16.Text = "Preferred Child to show:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(388, 38)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(91, 17)
        Me.lstChild.TabIndex = 1
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(368, 36)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(205, 21)
        Me.cboChild.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Silver
        Me.TabPage5.Controls.Add(Me.txtStatus1PictureID)
        Me.TabPage5.Controls.Add(Me.txtButtonPictureID)
        Me.TabPage5.Controls.Add(Me.txtToolStrip1BackPicID)
        Me.TabPage5.Controls.Add(Me.txtStatus1PictureName)
        Me.TabPage5.Controls.Add(Me.txtButtonPictureName)
        Me.TabPage5.Controls.Add(Me.txtToolStrip1BackPic)
        Me.TabPage5.Controls.Add(Me.Label69)
        Me.TabPage5.Controls.Add(Me.Label61)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.Label63)
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.Label73)
        Me.TabPage5.Controls.Add(Me.cboFrameForegroundColor)
        Me.TabPage5.Controls.Add(Me.cboFrameBackgroundColor)
        Me.TabPage5.Controls.Add(Me.cboStatus1Color)
        Me.TabPage5.Controls.Add(Me.cboButtonForeColor)
        Me.TabPage5.Controls.Add(Me.cboTextForeColor)
        Me.TabPage5.Controls.Add(Me.cboFormForegroundColor)
        Me.TabPage5.Controls.Add(Me.cboFormBackColor)
        Me.TabPage5.Controls.Add(Me.cboToolStrip1Color)
        Me.TabPage5.Controls.Add(Me.cboMenu1Color)
        Me.TabPage5.Controls.Add(Me.cmdDefault)
        Me.TabPage5.Controls.Add(Me.cmdLoadStatus1Picture)
        Me.TabPage5.Controls.Add(Me.cmdLoadButtonPicture)
        Me.TabPage5.Controls.Add(Me.cmdLoadToolStrip1BackPic)
        Me.TabPage5.Controls.Add(Me.Label72)
        Me.TabPage5.Controls.Add(Me.Label65)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Controls.Add(Me.Label66)
        Me.TabPage5.Controls.Add(Me.Label68)
        Me.TabPage5.Controls.Add(Me.Status1)
        Me.TabPage5.Controls.Add(Me.Menu1)
        Me.TabPage5.Controls.Add(Me.ToolStrip1)
        Me.TabPage5.Controls.Add(Me.Panel1)
        Me.TabPage5.ForeColor = System.Drawing.Color.White
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(593, 410)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Screen Format"
        '
        'txtStatus1PictureID
        '
        Me.txtStatus1PictureID.Location = New System.Drawing.Point(458, 341)
        Me.txtStatus1PictureID.Name = "txtStatus1PictureID"
        Me.txtStatus1PictureID.Size = New System.Drawing.Size(53, 20)
        Me.txtStatus1PictureID.TabIndex = 135
        Me.txtStatus1PictureID.Visible = False
        '
        'txtButtonPictureID
        '
        Me.txtButtonPictureID.Location = New System.Drawing.Point(458, 280)
        Me.txtButtonPictureID.Name = "txtButtonPictureID"
        Me.txtButtonPictureID.Size = New System.Drawing.Size(53, 20)
        Me.txtButtonPictureID.TabIndex = 134
        Me.txtButtonPictureID.Visible = False
        '
        'txtToolStrip1BackPicID
        '
        Me.txtToolStrip1BackPicID.Location = New System.Drawing.Point(458, 55)
        Me.txtToolStrip1BackPicID.Name = "txtToolStrip1BackPicID"
        Me.txtToolStrip1BackPicID.Size = New System.Drawing.Size(53, 20)
        Me.txtToolStrip1BackPicID.TabIndex = 133
        Me.txtToolStrip1BackPicID.Visible = False
        '
        'txtStatus1PictureName
        '
        Me.txtStatus1PictureName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus1PictureName.Location = New System.Drawing.Point(450, 341)
        Me.txtStatus1PictureName.Name = "txtStatus1PictureName"
        Me.txtStatus1PictureName.Size = New System.Drawing.Size(114, 20)
        Me.txtStatus1PictureName.TabIndex = 131
        '
        'txtButtonPictureName
        '
        Me.txtButtonPictureName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtButtonPictureName.Location = New System.Drawing.Point(450, 280)
        Me.txtButtonPictureName.Name = "txtButtonPictureName"
        Me.txtButtonPictureName.Size = New System.Drawing.Size(114, 20)
        Me.txtButtonPictureName.TabIndex = 129
        '
        'txtToolStrip1BackPic
        '
        Me.txtToolStrip1BackPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtToolStrip1BackPic.Location = New System.Drawing.Point(450, 55)
        Me.txtToolStrip1BackPic.Name = "txtToolStrip1BackPic"
        Me.txtToolStrip1BackPic.Size = New System.Drawing.Size(114, 20)
        Me.txtToolStrip1BackPic.TabIndex = 127
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(277, 340)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(164, 18)
        Me.Label69.TabIndex = 156
        Me.Label69.Text = "Background Picture:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(252, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(189, 18)
        Me.Label61.TabIndex = 150
        Me.Label61.Text = "Foreground Color:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(267, 79)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(174, 18)
        Me.Label60.TabIndex = 149
        Me.Label60.Text = "Foreground Color:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(293, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(149, 18)
        Me.Label59.TabIndex = 148
        Me.Label59.Text = "Background Picture:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(288, 132)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(153, 18)
        Me.Label63.TabIndex = 152
        Me.Label63.Text = "Form Fore Color:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(288, 109)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(153, 18)
        Me.Label62.TabIndex = 151
        Me.Label62.Text = "Form Back Color:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(268, 156)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(174, 18)
        Me.Label73.TabIndex = 147
        Me.Label73.Text = "Background Color:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFrameForegroundColor
        '
        Me.cboFrameForegroundColor.FormattingEnabled = True
        Me.cboFrameForegroundColor.Location = New System.Drawing.Point(448, 179)
        Me.cboFrameForegroundColor.Name = "cboFrameForegroundColor"
        Me.cboFrameForegroundColor.Size = New System.Drawing.Size(139, 21)
        Me.cboFrameForegroundColor.Sorted = True
        Me.cboFrameForegroundColor.TabIndex = 145
        '
        'cboFrameBackgroundColor
        '
        Me.cboFrameBackgroundColor.FormattingEnabled = True
        Me.cboFrameBackgroundColor.Location = New System.Drawing.Point(448, 156)
        Me.cboFrameBackgroundColor.Name = "cboFrameBackgroundColor"
        Me.cboFrameBackgroundColor.Size = New System.Drawing.Size(139, 21)
        Me.cboFrameBackgroundColor.Sorted = True
        Me.cboFrameBackgroundColor.TabIndex = 144
        '
        'cboStatus1Color
        '
        Me.cboStatus1Color.FormattingEnabled = True
        Me.cboStatus1Color.Location = New System.Drawing.Point(449, 364)
        Me.cboStatus1Color.Name = "cboStatus1Color"
        Me.cboStatus1Color.Size = New System.Drawing.Size(135, 21)
        Me.cboStatus1Color.Sorted = True
        Me.cboStatus1Color.TabIndex = 143
        '
        'cboButtonForeColor
        '
        Me.cboButtonForeColor.FormattingEnabled = True
        Me.cboButtonForeColor.Location = New System.Drawing.Point(449, 305)
        Me.cboButtonForeColor.Name = "cboButtonForeColor"
        Me.cboButtonForeColor.Size = New System.Drawing.Size(136, 21)
        Me.cboButtonForeColor.Sorted = True
        Me.cboButtonForeColor.TabIndex = 142
        '
        'cboTextForeColor
        '
        Me.cboTextForeColor.FormattingEnabled = True
        Me.cboTextForeColor.Location = New System.Drawing.Point(448, 206)
        Me.cboTextForeColor.Name = "cboTextForeColor"
        Me.cboTextForeColor.Size = New System.Drawing.Size(138, 21)
        Me.cboTextForeColor.Sorted = True
        Me.cboTextForeColor.TabIndex = 141
        '
        'cboFormForegroundColor
        '
        Me.cboFormForegroundColor.FormattingEnabled = True
        Me.cboFormForegroundColor.Location = New System.Drawing.Point(448, 129)
        Me.cboFormForegroundColor.Name = "cboFormForegroundColor"
        Me.cboFormForegroundColor.Size = New System.Drawing.Size(139, 21)
        Me.cboFormForegroundColor.Sorted = True
        Me.cboFormForegroundColor.TabIndex = 140
        '
        'cboFormBackColor
        '
        Me.cboFormBackColor.FormattingEnabled = True
        Me.cboFormBackColor.Location = New System.Drawing.Point(448, 106)
        Me.cboFormBackColor.Name = "cboFormBackColor"
        Me.cboFormBackColor.Size = New System.Drawing.Size(139, 21)
        Me.cboFormBackColor.Sorted = True
        Me.cboFormBackColor.TabIndex = 139
        '
        'cboToolStrip1Color
        '
        Me.cboToolStrip1Color.FormattingEnabled = True
        Me.cboToolStrip1Color.Location = New System.Drawing.Point(450, 76)
        Me.cboToolStrip1Color.Name = "cboToolStrip1Color"
        Me.cboToolStrip1Color.Size = New System.Drawing.Size(139, 21)
        Me.cboToolStrip1Color.Sorted = True
        Me.cboToolStrip1Color.TabIndex = 138
        '
        'cboMenu1Color
        '
        Me.cboMenu1Color.FormattingEnabled = True
        Me.cboMenu1Color.Location = New System.Drawing.Point(450, 25)
        Me.cboMenu1Color.Name = "cboMenu1Color"
        Me.cboMenu1Color.Size = New System.Drawing.Size(139, 21)
        Me.cboMenu1Color.Sorted = True
        Me.cboMenu1Color.TabIndex = 137
        '
        'cmdDefault
        '
        Me.cmdDefault.BackgroundImage = CType(resources.GetObject("cmdDefault.BackgroundImage"), System.Drawing.Image)
        Me.cmdDefault.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault.ForeColor = System.Drawing.Color.Yellow
        Me.cmdDefault.Location = New System.Drawing.Point(337, 237)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(252, 27)
        Me.cmdDefault.TabIndex = 136
        Me.cmdDefault.Text = "&Set all values to default"
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'cmdLoadStatus1Picture
        '
        Me.cmdLoadStatus1Picture.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLoadStatus1Picture.Image = CType(resources.GetObject("cmdLoadStatus1Picture.Image"), System.Drawing.Image)
        Me.cmdLoadStatus1Picture.Location = New System.Drawing.Point(565, 338)
        Me.cmdLoadStatus1Picture.Name = "cmdLoadStatus1Picture"
        Me.cmdLoadStatus1Picture.Size = New System.Drawing.Size(24, 20)
        Me.cmdLoadStatus1Picture.TabIndex = 132
        Me.cmdLoadStatus1Picture.UseVisualStyleBackColor = True
        '
        'cmdLoadButtonPicture
        '
        Me.cmdLoadButtonPicture.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLoadButtonPicture.Image = CType(resources.GetObject("cmdLoadButtonPicture.Image"), System.Drawing.Image)
        Me.cmdLoadButtonPicture.Location = New System.Drawing.Point(565, 279)
        Me.cmdLoadButtonPicture.Name = "cmdLoadButtonPicture"
        Me.cmdLoadButtonPicture.Size = New System.Drawing.Size(24, 20)
        Me.cmdLoadButtonPicture.TabIndex = 130
        Me.cmdLoadButtonPicture.UseVisualStyleBackColor = True
        '
        'cmdLoadToolStrip1BackPic
        '
        Me.cmdLoadToolStrip1BackPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLoadToolStrip1BackPic.Image = CType(resources.GetObject("cmdLoadToolStrip1BackPic.Image"), System.Drawing.Image)
        Me.cmdLoadToolStrip1BackPic.Location = New System.Drawing.Point(565, 54)
        Me.cmdLoadToolStrip1BackPic.Name = "cmdLoadToolStrip1BackPic"
        Me.cmdLoadToolStrip1BackPic.Size = New System.Drawing.Size(24, 20)
        Me.cmdLoadToolStrip1BackPic.TabIndex = 128
        Me.cmdLoadToolStrip1BackPic.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(268, 179)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(174, 18)
        Me.Label72.TabIndex = 146
        Me.Label72.Text = "Foreground Color:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(275, 214)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(167, 18)
        Me.Label65.TabIndex = 153
        Me.Label65.Text = "Form Text Fore Color:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(277, 308)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(164, 18)
        Me.Label67.TabIndex = 155
        Me.Label67.Text = "Foreground Color:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(277, 281)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(164, 18)
        Me.Label66.TabIndex = 154
        Me.Label66.Text = "Background Picture:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(284, 364)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(157, 18)
        Me.Label68.TabIndex = 157
        Me.Label68.Text = "Foreground Color:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Status1
        '
        Me.Status1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Status1.BackgroundImage = CType(resources.GetObject("Status1.BackgroundImage"), System.Drawing.Image)
        Me.Status1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Status1.Dock = System.Windows.Forms.DockStyle.None
        Me.Status1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.Status1.Location = New System.Drawing.Point(12, 358)
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(250, 22)
        Me.Status1.TabIndex = 126
        Me.Status1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel2.Text = "www.vendorsoft.example"
        '
        'Menu1
        '
        Me.Menu1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Menu1.Dock = System.Windows.Forms.DockStyle.None
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesToolStripMenuItem})
        Me.Menu1.Location = New System.Drawing.Point(12, 38)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(50, 24)
        Me.Menu1.TabIndex = 125
        Me.Menu1.Text = "Menu1"
        '
        'FilesToolStripMenuItem
        '
        Me.FilesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        Me.FilesToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.FilesToolStripMenuItem.Text = "&Files"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(12, 76)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(250, 25)
        Me.ToolStrip1.TabIndex = 124
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Yellow
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripButton1.Text = "My House"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripButton2.Text = "Economy"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripButton3.Text = "Contacts"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmdButtonSetUp)
        Me.Panel1.Controls.Add(Me.Frame4)
        Me.Panel1.Location = New System.Drawing.Point(12, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 229)
        Me.Panel1.TabIndex = 110
        '
        'cmdButtonSetUp
        '
        Me.cmdButtonSetUp.BackgroundImage = CType(resources.GetObject("cmdButtonSetUp.BackgroundImage"), System.Drawing.Image)
        Me.cmdButtonSetUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdButtonSetUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButtonSetUp.ForeColor = System.Drawing.Color.Yellow
        Me.cmdButtonSetUp.Location = New System.Drawing.Point(16, 190)
        Me.cmdButtonSetUp.Name = "cmdButtonSetUp"
        Me.cmdButtonSetUp.Size = New System.Drawing.Size(217, 27)
        Me.cmdButtonSetUp.TabIndex = 78
        Me.cmdButtonSetUp.Text = "&Buttons"
        Me.cmdButtonSetUp.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Label64)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(16, 7)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(217, 177)
        Me.Frame4.TabIndex = 78
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Frame Control"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(6, 95)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(172, 30)
        Me.Label64.TabIndex = 36
        Me.Label64.Text = "xxxxxxxxxxxxxxx xxxxxxxxxxxxx xxxxxxxxxx"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.cmdDeleteBackgroundPic)
        Me.TabPage2.Controls.Add(Me.cmdNewBackgroundPicRecord)
        Me.TabPage2.Controls.Add(Me.Frame6)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.List3_1)
        Me.TabPage2.Controls.Add(Me.List3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(593, 410)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Background Pictures"
        '
        'cmdDeleteBackgroundPic
        '
        Me.cmdDeleteBackgroundPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteBackgroundPic.Image = CType(resources.GetObject("cmdDeleteBackgroundPic.Image"), System.Drawing.Image)
        Me.cmdDeleteBackgroundPic.Location = New System.Drawing.Point(308, 317)
        Me.cmdDeleteBackgroundPic.Name = "cmdDeleteBackgroundPic"
        Me.cmdDeleteBackgroundPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeleteBackgroundPic.TabIndex = 55
        Me.cmdDeleteBackgroundPic.UseVisualStyleBackColor = True
        '
        'cmdNewBackgroundPicRecord
        '
        Me.cmdNewBackgroundPicRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewBackgroundPicRecord.Image = CType(resources.GetObject("cmdNewBackgroundPicRecord.Image"), System.Drawing.Image)
        Me.cmdNewBackgroundPicRecord.Location = New System.Drawing.Point(276, 317)
        Me.cmdNewBackgroundPicRecord.Name = "cmdNewBackgroundPicRecord"
        Me.cmdNewBackgroundPicRecord.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewBackgroundPicRecord.TabIndex = 54
        Me.cmdNewBackgroundPicRecord.UseVisualStyleBackColor = True
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.cmdPasteBackPic)
        Me.Frame6.Controls.Add(Me.cmdCopyBackPic)
        Me.Frame6.Controls.Add(Me.cmdDeleteBackPic)
        Me.Frame6.Controls.Add(Me.cmdImportPic)
        Me.Frame6.Controls.Add(Me.Picture3)
        Me.Frame6.Controls.Add(Me.Label71)
        Me.Frame6.Controls.Add(Me.txtBackPictureName)
        Me.Frame6.Location = New System.Drawing.Point(276, 25)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(304, 286)
        Me.Frame6.TabIndex = 53
        Me.Frame6.TabStop = False
        '
        'cmdPasteBackPic
        '
        Me.cmdPasteBackPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPasteBackPic.Image = CType(resources.GetObject("cmdPasteBackPic.Image"), System.Drawing.Image)
        Me.cmdPasteBackPic.Location = New System.Drawing.Point(255, 138)
        Me.cmdPasteBackPic.Name = "cmdPasteBackPic"
        Me.cmdPasteBackPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPasteBackPic.TabIndex = 43
        Me.cmdPasteBackPic.UseVisualStyleBackColor = True
        '
        'cmdCopyBackPic
        '
        Me.cmdCopyBackPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyBackPic.Image = CType(resources.GetObject("cmdCopyBackPic.Image"), System.Drawing.Image)
        Me.cmdCopyBackPic.Location = New System.Drawing.Point(255, 116)
        Me.cmdCopyBackPic.Name = "cmdCopyBackPic"
        Me.cmdCopyBackPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyBackPic.TabIndex = 42
        Me.cmdCopyBackPic.UseVisualStyleBackColor = True
        '
        'cmdDeleteBackPic
        '
        Me.cmdDeleteBackPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteBackPic.Image = CType(resources.GetObject("cmdDeleteBackPic.Image"), System.Drawing.Image)
        Me.cmdDeleteBackPic.Location = New System.Drawing.Point(255, 94)
        Me.cmdDeleteBackPic.Name = "cmdDeleteBackPic"
        Me.cmdDeleteBackPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeleteBackPic.TabIndex = 41
        Me.cmdDeleteBackPic.UseVisualStyleBackColor = True
        '
        'cmdImportPic
        '
        Me.cmdImportPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdImportPic.Image = CType(resources.GetObject("cmdImportPic.Image"), System.Drawing.Image)
        Me.cmdImportPic.Location = New System.Drawing.Point(255, 73)
        Me.cmdImportPic.Name = "cmdImportPic"
        Me.cmdImportPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdImportPic.TabIndex = 40
        Me.cmdImportPic.UseVisualStyleBackColor = True
        '
        'Picture3
        '
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture3.Location = New System.Drawing.Point(17, 73)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(232, 187)
        Me.Picture3.TabIndex = 39
        Me.Picture3.TabStop = False
        '
        'Label71
        '
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(21, 13)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(254, 18)
        Me.Label71.TabIndex = 38
        Me.Label71.Text = "Picture Name:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBackPictureName
        '
        Me.txtBackPictureName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBackPictureName.Location = New System.Drawing.Point(15, 33)
        Me.txtBackPictureName.MaxLength = 100
        Me.txtBackPictureName.Name = "txtBackPictureName"
        Me.txtBackPictureName.Size = New System.Drawing.Size(274, 20)
        Me.txtBackPictureName.TabIndex = 37
        '
        'Label70
        '
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(12, 12)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(254, 18)
        Me.Label70.TabIndex = 52
        Me.Label70.Text = "Background Pictures"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'List3_1
        '
        Me.List3_1.FormattingEnabled = True
        Me.List3_1.Location = New System.Drawing.Point(67, 44)
        Me.List3_1.Name = "List3_1"
        Me.List3_1.Size = New System.Drawing.Size(84, 303)
        Me.List3_1.TabIndex = 51
        Me.List3_1.Visible = False
        '
        'List3
        '
        Me.List3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List3.FormattingEnabled = True
        Me.List3.Location = New System.Drawing.Point(15, 33)
        Me.List3.Name = "List3"
        Me.List3.Size = New System.Drawing.Size(251, 366)
        Me.List3.TabIndex = 50
        '
        'CMD1
        '
        Me.CMD1.FileName = "OpenFileDialog1"
        '
        'frmUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(619, 460)
        Me.Controls.Add(Me.Tab1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Set-Up Information"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Status1.ResumeLayout(False)
        Me.Status1.PerformLayout()
        Me.Menu1.ResumeLayout(False)
        Me.Menu1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
