Partial Class frmPictures
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPictures))
        Me.cmdDeleteBirth = New System.Windows.Forms.Button()
        Me.cmdNewBirth = New System.Windows.Forms.Button()
        Me.cmdDeleteInfant = New System.Windows.Forms.Button()
        Me.cmdNewInfant = New System.Windows.Forms.Button()
        Me.cmdDeleteChild = New System.Windows.Forms.Button()
        Me.cmdNewChild = New System.Windows.Forms.Button()
        Me.cmdInfantPicShow = New System.Windows.Forms.Button()
        Me.cmdInfantPicPaste = New System.Windows.Forms.Button()
        Me.cmdInfantPicCopy = New System.Windows.Forms.Button()
        Me.cmdInfantPicDelete = New System.Windows.Forms.Button()
        Me.cmdInfantPicLoad = New System.Windows.Forms.Button()
        Me.cmdChildShowPic = New System.Windows.Forms.Button()
        Me.cmdChildPastePic = New System.Windows.Forms.Button()
        Me.cmdChildCopyPic = New System.Windows.Forms.Button()
        Me.cmdChildDeletePic = New System.Windows.Forms.Button()
        Me.cmdChildPicLoad = New System.Windows.Forms.Button()
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdImportBirth = New System.Windows.Forms.Button()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.dpBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBirthName = New System.Windows.Forms.TextBox()
        Me.cmdShowPic = New System.Windows.Forms.Button()
        Me.cmdPastePic = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmdCopyPic = New System.Windows.Forms.Button()
        Me.cmdDeletePic = New System.Windows.Forms.Button()
        Me.cmdNewPic = New System.Windows.Forms.Button()
        Me.cmdBirthPath = New System.Windows.Forms.Button()
        Me.chkBirth = New System.Windows.Forms.CheckBox()
        Me.txtBirthPath = New System.Windows.Forms.TextBox()
        Me.txtBirthDate = New System.Windows.Forms.TextBox()
        Me.txtBirthNote = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdImportInfant = New System.Windows.Forms.Button()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.dpInfantDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInfantName = New System.Windows.Forms.TextBox()
        Me.cmdInfantPath = New System.Windows.Forms.Button()
        Me.chkInfant = New System.Windows.Forms.CheckBox()
        Me.txtInfantPath = New System.Windows.Forms.TextBox()
        Me.txtInfantDate = New System.Windows.Forms.TextBox()
        Me.txtInfantNote = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdCopyChild = New System.Windows.Forms.Button()
        Me.List3_1 = New System.Windows.Forms.ListBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.dpChildDate = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.cmdChildPath = New System.Windows.Forms.Button()
        Me.chkChild = New System.Windows.Forms.CheckBox()
        Me.txtChildPath = New System.Windows.Forms.TextBox()
        Me.txtChildDate = New System.Windows.Forms.TextBox()
        Me.txtChildNote = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Picture3 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDeleteBirth
        '
        Me.cmdDeleteBirth.Image = CType(resources.GetObject("cmdDeleteBirth.Image"), System.Drawing.Image)
        Me.cmdDeleteBirth.Location = New System.Drawing.Point(450, 550)
        Me.cmdDeleteBirth.Name = "cmdDeleteBirth"
        Me.cmdDeleteBirth.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteBirth.TabIndex = 43
        Me.cmdDeleteBirth.UseVisualStyleBackColor = True
        '
        'cmdNewBirth
        '
        Me.cmdNewBirth.Image = CType(resources.GetObject("cmdNewBirth.Image"), System.Drawing.Image)
        Me.cmdNewBirth.Location = New System.Drawing.Point(414, 550)
        Me.cmdNewBirth.Name = "cmdNewBirth"
        Me.cmdNewBirth.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewBirth.TabIndex = 42
        Me.cmdNewBirth.UseVisualStyleBackColor = True
        '
        'cmdDeleteInfant
        '
        Me.cmdDeleteInfant.Image = CType(resources.GetObject("cmdDeleteInfant.Image"), System.Drawing.Image)
        Me.cmdDeleteInfant.Location = New System.Drawing.Point(456, 553)
        Me.cmdDeleteInfant.Name = "cmdDeleteInfant"
        Me.cmdDeleteInfant.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteInfant.TabIndex = 43
        Me.cmdDeleteInfant.UseVisualStyleBackColor = True
        '
        'cmdNewInfant
        '
        Me.cmdNewInfant.Image = CType(resources.GetObject("cmdNewInfant.Image"), System.Drawing.Image)
        Me.cmdNewInfant.Location = New System.Drawing.Point(420, 553)
        Me.cmdNewInfant.Name = "cmdNewInfant"
        Me.cmdNewInfant.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewInfant.TabIndex = 42
        Me.cmdNewInfant.UseVisualStyleBackColor = True
        '
        'cmdDeleteChild
        '
        Me.cmdDeleteChild.Image = CType(resources.GetObject("cmdDeleteChild.Image"), System.Drawing.Image)
        Me.cmdDeleteChild.Location = New System.Drawing.Point(423, 550)
        Me.cmdDeleteChild.Name = "cmdDeleteChild"
        Me.cmdDeleteChild.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteChild.TabIndex = 43
        Me.cmdDeleteChild.UseVisualStyleBackColor = True
        '
        'cmdNewChild
        '
        Me.cmdNewChild.Image = CType(resources.GetObject("cmdNewChild.Image"), System.Drawing.Image)
        Me.cmdNewChild.Location = New System.Drawing.Point(390, 550)
        Me.cmdNewChild.Name = "cmdNewChild"
        Me.cmdNewChild.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewChild.TabIndex = 42
        Me.cmdNewChild.UseVisualStyleBackColor = True
        '
        'cmdInfantPicShow
        '
        Me.cmdInfantPicShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInfantPicShow.Image = CType(resources.GetObject("cmdInfantPicShow.Image"), System.Drawing.Image)
        Me.cmdInfantPicShow.Location = New System.Drawing.Point(335, 145)
        Me.cmdInfantPicShow.Name = "cmdInfantPicShow"
        Me.cmdInfantPicShow.Size = New System.Drawing.Size(26, 23)
        Me.cmdInfantPicShow.TabIndex = 51
        Me.cmdInfantPicShow.UseVisualStyleBackColor = True
        '
        'cmdInfantPicPaste
        '
        Me.cmdInfantPicPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInfantPicPaste.Image = CType(resources.GetObject("cmdInfantPicPaste.Image"), System.Drawing.Image)
        Me.cmdInfantPicPaste.Location = New System.Drawing.Point(335, 123)
        Me.cmdInfantPicPaste.Name = "cmdInfantPicPaste"
        Me.cmdInfantPicPaste.Size = New System.Drawing.Size(26, 23)
        Me.cmdInfantPicPaste.TabIndex = 50
        Me.cmdInfantPicPaste.UseVisualStyleBackColor = True
        '
        'cmdInfantPicCopy
        '
        Me.cmdInfantPicCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInfantPicCopy.Image = CType(resources.GetObject("cmdInfantPicCopy.Image"), System.Drawing.Image)
        Me.cmdInfantPicCopy.Location = New System.Drawing.Point(335, 101)
        Me.cmdInfantPicCopy.Name = "cmdInfantPicCopy"
        Me.cmdInfantPicCopy.Size = New System.Drawing.Size(26, 23)
        Me.cmdInfantPicCopy.TabIndex = 49
        Me.cmdInfantPicCopy.UseVisualStyleBackColor = True
        '
        'cmdInfantPicDelete
        '
        Me.cmdInfantPicDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInfantPicDelete.Image = CType(resources.GetObject("cmdInfantPicDelete.Image"), System.Drawing.Image)
        Me.cmdInfantPicDelete.Location = New System.Drawing.Point(335, 79)
        Me.cmdInfantPicDelete.Name = "cmdInfantPicDelete"
        Me.cmdInfantPicDelete.Size = New System.Drawing.Size(26, 23)
        Me.cmdInfantPicDelete.TabIndex = 48
        Me.cmdInfantPicDelete.UseVisualStyleBackColor = True
        '
        'cmdInfantPicLoad
        '
        Me.cmdInfantPicLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInfantPicLoad.Image = CType(resources.GetObject("cmdInfantPicLoad.Image"), System.Drawing.Image)
        Me.cmdInfantPicLoad.Location = New System.Drawing.Point(335, 58)
        Me.cmdInfantPicLoad.Name = "cmdInfantPicLoad"
        Me.cmdInfantPicLoad.Size = New System.Drawing.Size(26, 23)
        Me.cmdInfantPicLoad.TabIndex = 47
        Me.cmdInfantPicLoad.UseVisualStyleBackColor = True
        '
        'cmdChildShowPic
        '
        Me.cmdChildShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildShowPic.Image = CType(resources.GetObject("cmdChildShowPic.Image"), System.Drawing.Image)
        Me.cmdChildShowPic.Location = New System.Drawing.Point(346, 147)
        Me.cmdChildShowPic.Name = "cmdChildShowPic"
        Me.cmdChildShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildShowPic.TabIndex = 51
        Me.cmdChildShowPic.UseVisualStyleBackColor = True
        '
        'cmdChildPastePic
        '
        Me.cmdChildPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildPastePic.Image = CType(resources.GetObject("cmdChildPastePic.Image"), System.Drawing.Image)
        Me.cmdChildPastePic.Location = New System.Drawing.Point(346, 125)
        Me.cmdChildPastePic.Name = "cmdChildPastePic"
        Me.cmdChildPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildPastePic.TabIndex = 50
        Me.cmdChildPastePic.UseVisualStyleBackColor = True
        '
        'cmdChildCopyPic
        '
        Me.cmdChildCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildCopyPic.Image = CType(resources.GetObject("cmdChildCopyPic.Image"), System.Drawing.Image)
        Me.cmdChildCopyPic.Location = New System.Drawing.Point(346, 103)
        Me.cmdChildCopyPic.Name = "cmdChildCopyPic"
        Me.cmdChildCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildCopyPic.TabIndex = 49
        Me.cmdChildCopyPic.UseVisualStyleBackColor = True
        '
        'cmdChildDeletePic
        '
        Me.cmdChildDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildDeletePic.Image = CType(resources.GetObject("cmdChildDeletePic.Image"), System.Drawing.Image)
        Me.cmdChildDeletePic.Location = New System.Drawing.Point(346, 81)
        Me.cmdChildDeletePic.Name = "cmdChildDeletePic"
        Me.cmdChildDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildDeletePic.TabIndex = 48
        Me.cmdChildDeletePic.UseVisualStyleBackColor = True
        '
        'cmdChildPicLoad
        '
        Me.cmdChildPicLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildPicLoad.Image = CType(resources.GetObject("cmdChildPicLoad.Image"), System.Drawing.Image)
        Me.cmdChildPicLoad.Location = New System.Drawing.Point(346, 60)
        Me.cmdChildPicLoad.Name = "cmdChildPicLoad"
        Me.cmdChildPicLoad.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildPicLoad.TabIndex = 47
        Me.cmdChildPicLoad.UseVisualStyleBackColor = True
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.Tab1.Location = New System.Drawing.Point(6, 40)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(497, 616)
        Me.Tab1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.cmdDeleteBirth)
        Me.TabPage1.Controls.Add(Me.cmdNewBirth)
        Me.TabPage1.Controls.Add(Me.cmdImportBirth)
        Me.TabPage1.Controls.Add(Me.List1_1)
        Me.TabPage1.Controls.Add(Me.List1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Frame2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(489, 590)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Birth"
        '
        'cmdImportBirth
        '
        Me.cmdImportBirth.BackColor = System.Drawing.Color.Transparent
        Me.cmdImportBirth.BackgroundImage = CType(resources.GetObject("cmdImportBirth.BackgroundImage"), System.Drawing.Image)
        Me.cmdImportBirth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImportBirth.ForeColor = System.Drawing.Color.Yellow
        Me.cmdImportBirth.Image = CType(resources.GetObject("cmdImportBirth.Image"), System.Drawing.Image)
        Me.cmdImportBirth.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdImportBirth.Location = New System.Drawing.Point(9, 550)
        Me.cmdImportBirth.Name = "cmdImportBirth"
        Me.cmdImportBirth.Size = New System.Drawing.Size(377, 27)
        Me.cmdImportBirth.TabIndex = 19
        Me.cmdImportBirth.Text = "Import Selected Pictures From Disk"
        Me.cmdImportBirth.UseVisualStyleBackColor = False
        '
        'List1_1
        '
        Me.List1_1.BackColor = System.Drawing.Color.White
        Me.List1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1_1.Location = New System.Drawing.Point(441, 23)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1_1.Size = New System.Drawing.Size(39, 483)
        Me.List1_1.TabIndex = 18
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.White
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.Location = New System.Drawing.Point(392, 23)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(88, 509)
        Me.List1.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(377, 537)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(273, 496)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 64
        Me.DateTimePicker1.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(8, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(86, 18)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "Picture Name:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(100, 28)
        Me.TextBox1.MaxLength = 75
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(269, 20)
        Me.TextBox1.TabIndex = 62
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(342, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 23)
        Me.Button1.TabIndex = 61
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(342, 130)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 23)
        Me.Button2.TabIndex = 60
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(342, 108)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 23)
        Me.Button3.TabIndex = 59
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(342, 86)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 23)
        Me.Button4.TabIndex = 58
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(342, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 23)
        Me.Button5.TabIndex = 57
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(346, 328)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(22, 20)
        Me.Button6.TabIndex = 55
        Me.Button6.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(352, 304)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Text = "Check1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(8, 328)
        Me.TextBox2.MaxLength = 75
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(332, 20)
        Me.TextBox2.TabIndex = 27
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Location = New System.Drawing.Point(272, 496)
        Me.TextBox3.MaxLength = 0
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(97, 20)
        Me.TextBox3.TabIndex = 1
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Location = New System.Drawing.Point(8, 368)
        Me.TextBox4.MaxLength = 0
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(364, 118)
        Me.TextBox4.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(216, 304)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(128, 16)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Picture in Database:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(8, 312)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(360, 16)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Picture Path:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(89, 496)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(180, 20)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "Picture date:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Location = New System.Drawing.Point(100, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 233)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(8, 352)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(96, 16)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Picture Note:"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.dpBirthDate)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.txtBirthName)
        Me.Frame2.Controls.Add(Me.cmdShowPic)
        Me.Frame2.Controls.Add(Me.cmdPastePic)
        Me.Frame2.Controls.Add(Me.GroupBox2)
        Me.Frame2.Controls.Add(Me.cmdCopyPic)
        Me.Frame2.Controls.Add(Me.cmdDeletePic)
        Me.Frame2.Controls.Add(Me.cmdNewPic)
        Me.Frame2.Controls.Add(Me.cmdBirthPath)
        Me.Frame2.Controls.Add(Me.chkBirth)
        Me.Frame2.Controls.Add(Me.txtBirthPath)
        Me.Frame2.Controls.Add(Me.txtBirthDate)
        Me.Frame2.Controls.Add(Me.txtBirthNote)
        Me.Frame2.Controls.Add(Me.label1)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Picture1)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.ForeColor = System.Drawing.Color.White
        Me.Frame2.Location = New System.Drawing.Point(9, 7)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(377, 537)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        '
        'dpBirthDate
        '
        Me.dpBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpBirthDate.Location = New System.Drawing.Point(273, 496)
        Me.dpBirthDate.Name = "dpBirthDate"
        Me.dpBirthDate.Size = New System.Drawing.Size(95, 20)
        Me.dpBirthDate.TabIndex = 64
        Me.dpBirthDate.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(8, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(86, 18)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Picture Name:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBirthName
        '
        Me.txtBirthName.AcceptsReturn = True
        Me.txtBirthName.BackColor = System.Drawing.Color.White
        Me.txtBirthName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthName.Location = New System.Drawing.Point(100, 28)
        Me.txtBirthName.MaxLength = 75
        Me.txtBirthName.Name = "txtBirthName"
        Me.txtBirthName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthName.Size = New System.Drawing.Size(269, 20)
        Me.txtBirthName.TabIndex = 62
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.Location = New System.Drawing.Point(342, 152)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPic.TabIndex = 61
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(342, 130)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 60
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(377, 537)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(273, 496)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker2.TabIndex = 64
        Me.DateTimePicker2.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(8, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(86, 18)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "Picture Name:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox5
        '
        Me.TextBox5.AcceptsReturn = True
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(100, 28)
        Me.TextBox5.MaxLength = 75
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox5.Size = New System.Drawing.Size(269, 20)
        Me.TextBox5.TabIndex = 62
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(342, 152)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 23)
        Me.Button7.TabIndex = 61
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(342, 130)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 23)
        Me.Button8.TabIndex = 60
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(342, 108)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 23)
        Me.Button9.TabIndex = 59
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(342, 86)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(26, 23)
        Me.Button10.TabIndex = 58
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(342, 65)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 23)
        Me.Button11.TabIndex = 57
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(346, 328)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(22, 20)
        Me.Button12.TabIndex = 55
        Me.Button12.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(352, 304)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox2.TabIndex = 29
        Me.CheckBox2.Text = "Check1"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'TextBox6
        '
        Me.TextBox6.AcceptsReturn = True
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox6.Location = New System.Drawing.Point(8, 328)
        Me.TextBox6.MaxLength = 75
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox6.Size = New System.Drawing.Size(332, 20)
        Me.TextBox6.TabIndex = 27
        '
        'TextBox7
        '
        Me.TextBox7.AcceptsReturn = True
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Location = New System.Drawing.Point(272, 496)
        Me.TextBox7.MaxLength = 0
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox7.Size = New System.Drawing.Size(97, 20)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.AcceptsReturn = True
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox8.Location = New System.Drawing.Point(8, 368)
        Me.TextBox8.MaxLength = 0
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox8.Size = New System.Drawing.Size(364, 118)
        Me.TextBox8.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(216, 304)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(128, 16)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Picture in Database:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(8, 312)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(360, 16)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "Picture Path:"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(89, 496)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(180, 20)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Picture date:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2.Location = New System.Drawing.Point(100, 64)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(240, 233)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(8, 352)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Picture Note:"
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(342, 108)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 59
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(342, 86)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 58
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(342, 65)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 57
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'cmdBirthPath
        '
        Me.cmdBirthPath.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBirthPath.Image = CType(resources.GetObject("cmdBirthPath.Image"), System.Drawing.Image)
        Me.cmdBirthPath.Location = New System.Drawing.Point(346, 328)
        Me.cmdBirthPath.Name = "cmdBirthPath"
        Me.cmdBirthPath.Size = New System.Drawing.Size(22, 20)
        Me.cmdBirthPath.TabIndex = 55
        Me.cmdBirthPath.UseVisualStyleBackColor = True
        '
        'chkBirth
        '
        Me.chkBirth.BackColor = System.Drawing.Color.Transparent
        Me.chkBirth.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBirth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkBirth.ForeColor = System.Drawing.Color.Black
        Me.chkBirth.Location = New System.Drawing.Point(352, 304)
        Me.chkBirth.Name = "chkBirth"
        Me.chkBirth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBirth.Size = New System.Drawing.Size(17, 17)
        Me.chkBirth.TabIndex = 29
        Me.chkBirth.Text = "Check1"
        Me.chkBirth.UseVisualStyleBackColor = False
        '
        'txtBirthPath
        '
        Me.txtBirthPath.AcceptsReturn = True
        Me.txtBirthPath.BackColor = System.Drawing.Color.White
        Me.txtBirthPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthPath.Location = New System.Drawing.Point(8, 328)
        Me.txtBirthPath.MaxLength = 75
        Me.txtBirthPath.Name = "txtBirthPath"
        Me.txtBirthPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthPath.Size = New System.Drawing.Size(332, 20)
        Me.txtBirthPath.TabIndex = 27
        '
        'txtBirthDate
        '
        Me.txtBirthDate.AcceptsReturn = True
        Me.txtBirthDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtBirthDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthDate.Location = New System.Drawing.Point(272, 496)
        Me.txtBirthDate.MaxLength = 0
        Me.txtBirthDate.Name = "txtBirthDate"
        Me.txtBirthDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthDate.Size = New System.Drawing.Size(97, 20)
        Me.txtBirthDate.TabIndex = 1
        Me.txtBirthDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBirthNote
        '
        Me.txtBirthNote.AcceptsReturn = True
        Me.txtBirthNote.BackColor = System.Drawing.Color.White
        Me.txtBirthNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthNote.Location = New System.Drawing.Point(8, 368)
        Me.txtBirthNote.MaxLength = 0
        Me.txtBirthNote.Multiline = True
        Me.txtBirthNote.Name = "txtBirthNote"
        Me.txtBirthNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBirthNote.Size = New System.Drawing.Size(364, 118)
        Me.txtBirthNote.TabIndex = 0
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.White
        Me.label1.Location = New System.Drawing.Point(216, 304)
        Me.label1.Name = "label1"
        Me.label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label1.Size = New System.Drawing.Size(128, 16)
        Me.label1.TabIndex = 30
        Me.label1.Text = "Picture in Database:"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(360, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Picture Path:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(89, 496)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(180, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Picture date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(100, 64)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(240, 233)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 31
        Me.Picture1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Picture Note:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(392, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Picture"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.cmdDeleteInfant)
        Me.TabPage2.Controls.Add(Me.cmdNewInfant)
        Me.TabPage2.Controls.Add(Me.cmdImportInfant)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.Controls.Add(Me.Frame3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(489, 590)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Infant (0-1 year)"
        '
        'cmdImportInfant
        '
        Me.cmdImportInfant.BackColor = System.Drawing.Color.Transparent
        Me.cmdImportInfant.BackgroundImage = CType(resources.GetObject("cmdImportInfant.BackgroundImage"), System.Drawing.Image)
        Me.cmdImportInfant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImportInfant.ForeColor = System.Drawing.Color.Yellow
        Me.cmdImportInfant.Image = CType(resources.GetObject("cmdImportInfant.Image"), System.Drawing.Image)
        Me.cmdImportInfant.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdImportInfant.Location = New System.Drawing.Point(9, 553)
        Me.cmdImportInfant.Name = "cmdImportInfant"
        Me.cmdImportInfant.Size = New System.Drawing.Size(369, 27)
        Me.cmdImportInfant.TabIndex = 24
        Me.cmdImportInfant.Text = "Import Selected Pictures From Disk"
        Me.cmdImportInfant.UseVisualStyleBackColor = False
        '
        'List2_1
        '
        Me.List2_1.BackColor = System.Drawing.Color.White
        Me.List2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2_1.Location = New System.Drawing.Point(442, 52)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2_1.Size = New System.Drawing.Size(44, 457)
        Me.List2_1.TabIndex = 23
        Me.List2_1.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(384, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(103, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Picture Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.Color.White
        Me.List2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.HorizontalScrollbar = True
        Me.List2.Location = New System.Drawing.Point(384, 26)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(102, 522)
        Me.List2.TabIndex = 8
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.dpInfantDate)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.txtInfantName)
        Me.Frame3.Controls.Add(Me.cmdInfantPath)
        Me.Frame3.Controls.Add(Me.cmdInfantPicShow)
        Me.Frame3.Controls.Add(Me.cmdInfantPicPaste)
        Me.Frame3.Controls.Add(Me.cmdInfantPicCopy)
        Me.Frame3.Controls.Add(Me.cmdInfantPicDelete)
        Me.Frame3.Controls.Add(Me.cmdInfantPicLoad)
        Me.Frame3.Controls.Add(Me.chkInfant)
        Me.Frame3.Controls.Add(Me.txtInfantPath)
        Me.Frame3.Controls.Add(Me.txtInfantDate)
        Me.Frame3.Controls.Add(Me.txtInfantNote)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Picture2)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(9, 10)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(369, 537)
        Me.Frame3.TabIndex = 22
        Me.Frame3.TabStop = False
        '
        'dpInfantDate
        '
        Me.dpInfantDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInfantDate.Location = New System.Drawing.Point(264, 496)
        Me.dpInfantDate.Name = "dpInfantDate"
        Me.dpInfantDate.Size = New System.Drawing.Size(95, 20)
        Me.dpInfantDate.TabIndex = 66
        Me.dpInfantDate.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(3, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(83, 18)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Picture Name:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInfantName
        '
        Me.txtInfantName.AcceptsReturn = True
        Me.txtInfantName.BackColor = System.Drawing.Color.White
        Me.txtInfantName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantName.Location = New System.Drawing.Point(92, 32)
        Me.txtInfantName.MaxLength = 75
        Me.txtInfantName.Name = "txtInfantName"
        Me.txtInfantName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantName.Size = New System.Drawing.Size(269, 20)
        Me.txtInfantName.TabIndex = 64
        '
        'cmdInfantPath
        '
        Me.cmdInfantPath.Image = CType(resources.GetObject("cmdInfantPath.Image"), System.Drawing.Image)
        Me.cmdInfantPath.Location = New System.Drawing.Point(339, 323)
        Me.cmdInfantPath.Name = "cmdInfantPath"
        Me.cmdInfantPath.Size = New System.Drawing.Size(22, 20)
        Me.cmdInfantPath.TabIndex = 55
        Me.cmdInfantPath.UseVisualStyleBackColor = True
        '
        'chkInfant
        '
        Me.chkInfant.BackColor = System.Drawing.Color.Transparent
        Me.chkInfant.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkInfant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkInfant.ForeColor = System.Drawing.Color.Black
        Me.chkInfant.Location = New System.Drawing.Point(344, 296)
        Me.chkInfant.Name = "chkInfant"
        Me.chkInfant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkInfant.Size = New System.Drawing.Size(17, 17)
        Me.chkInfant.TabIndex = 33
        Me.chkInfant.Text = "Check1"
        Me.chkInfant.UseVisualStyleBackColor = False
        '
        'txtInfantPath
        '
        Me.txtInfantPath.AcceptsReturn = True
        Me.txtInfantPath.BackColor = System.Drawing.Color.White
        Me.txtInfantPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantPath.Location = New System.Drawing.Point(8, 320)
        Me.txtInfantPath.MaxLength = 75
        Me.txtInfantPath.Name = "txtInfantPath"
        Me.txtInfantPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantPath.Size = New System.Drawing.Size(327, 20)
        Me.txtInfantPath.TabIndex = 31
        '
        'txtInfantDate
        '
        Me.txtInfantDate.AcceptsReturn = True
        Me.txtInfantDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtInfantDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantDate.Location = New System.Drawing.Point(264, 496)
        Me.txtInfantDate.MaxLength = 0
        Me.txtInfantDate.Name = "txtInfantDate"
        Me.txtInfantDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantDate.Size = New System.Drawing.Size(97, 20)
        Me.txtInfantDate.TabIndex = 3
        Me.txtInfantDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInfantNote
        '
        Me.txtInfantNote.AcceptsReturn = True
        Me.txtInfantNote.BackColor = System.Drawing.Color.White
        Me.txtInfantNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantNote.Location = New System.Drawing.Point(8, 360)
        Me.txtInfantNote.MaxLength = 0
        Me.txtInfantNote.Multiline = True
        Me.txtInfantNote.Name = "txtInfantNote"
        Me.txtInfantNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfantNote.Size = New System.Drawing.Size(353, 126)
        Me.txtInfantNote.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(208, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Picture in Database:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(360, 16)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Picture Path:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(144, 496)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(109, 16)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Picture date:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(92, 59)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(244, 230)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 35
        Me.Picture2.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(133, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Picture Note:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.cmdHelp)
        Me.TabPage3.Controls.Add(Me.cmdDeleteChild)
        Me.TabPage3.Controls.Add(Me.cmdNewChild)
        Me.TabPage3.Controls.Add(Me.cmdCopyChild)
        Me.TabPage3.Controls.Add(Me.List3_1)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.List3)
        Me.TabPage3.Controls.Add(Me.Frame1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(489, 590)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Childhood"
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(456, 550)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 59
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdCopyChild
        '
        Me.cmdCopyChild.BackColor = System.Drawing.Color.Transparent
        Me.cmdCopyChild.BackgroundImage = CType(resources.GetObject("cmdCopyChild.BackgroundImage"), System.Drawing.Image)
        Me.cmdCopyChild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCopyChild.ForeColor = System.Drawing.Color.Yellow
        Me.cmdCopyChild.Image = CType(resources.GetObject("cmdCopyChild.Image"), System.Drawing.Image)
        Me.cmdCopyChild.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCopyChild.Location = New System.Drawing.Point(9, 550)
        Me.cmdCopyChild.Name = "cmdCopyChild"
        Me.cmdCopyChild.Size = New System.Drawing.Size(377, 27)
        Me.cmdCopyChild.TabIndex = 16
        Me.cmdCopyChild.Text = "Import Selected Pictures From Disk"
        Me.cmdCopyChild.UseVisualStyleBackColor = False
        '
        'List3_1
        '
        Me.List3_1.BackColor = System.Drawing.Color.White
        Me.List3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List3_1.Location = New System.Drawing.Point(442, 31)
        Me.List3_1.Name = "List3_1"
        Me.List3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List3_1.Size = New System.Drawing.Size(44, 470)
        Me.List3_1.TabIndex = 15
        Me.List3_1.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(391, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(95, 17)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Picture No."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List3
        '
        Me.List3.BackColor = System.Drawing.Color.White
        Me.List3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List3.Cursor = System.Windows.Forms.Cursors.Default
        Me.List3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List3.Location = New System.Drawing.Point(392, 31)
        Me.List3.Name = "List3"
        Me.List3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List3.Size = New System.Drawing.Size(94, 509)
        Me.List3.TabIndex = 9
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.dpChildDate)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.txtChildName)
        Me.Frame1.Controls.Add(Me.cmdChildPath)
        Me.Frame1.Controls.Add(Me.cmdChildShowPic)
        Me.Frame1.Controls.Add(Me.cmdChildPastePic)
        Me.Frame1.Controls.Add(Me.cmdChildCopyPic)
        Me.Frame1.Controls.Add(Me.cmdChildDeletePic)
        Me.Frame1.Controls.Add(Me.cmdChildPicLoad)
        Me.Frame1.Controls.Add(Me.chkChild)
        Me.Frame1.Controls.Add(Me.txtChildPath)
        Me.Frame1.Controls.Add(Me.txtChildDate)
        Me.Frame1.Controls.Add(Me.txtChildNote)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.Picture3)
        Me.Frame1.Controls.Add(Me.Label16)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(9, 11)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(377, 533)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        '
        'dpChildDate
        '
        Me.dpChildDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpChildDate.Location = New System.Drawing.Point(280, 504)
        Me.dpChildDate.Name = "dpChildDate"
        Me.dpChildDate.Size = New System.Drawing.Size(89, 20)
        Me.dpChildDate.TabIndex = 68
        Me.dpChildDate.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(8, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(83, 18)
        Me.Label19.TabIndex = 67
        Me.Label19.Text = "Picture Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChildName
        '
        Me.txtChildName.AcceptsReturn = True
        Me.txtChildName.BackColor = System.Drawing.Color.White
        Me.txtChildName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildName.Location = New System.Drawing.Point(97, 20)
        Me.txtChildName.MaxLength = 75
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildName.Size = New System.Drawing.Size(269, 20)
        Me.txtChildName.TabIndex = 66
        '
        'cmdChildPath
        '
        Me.cmdChildPath.Image = CType(resources.GetObject("cmdChildPath.Image"), System.Drawing.Image)
        Me.cmdChildPath.Location = New System.Drawing.Point(346, 328)
        Me.cmdChildPath.Name = "cmdChildPath"
        Me.cmdChildPath.Size = New System.Drawing.Size(22, 20)
        Me.cmdChildPath.TabIndex = 55
        Me.cmdChildPath.UseVisualStyleBackColor = True
        '
        'chkChild
        '
        Me.chkChild.BackColor = System.Drawing.Color.Transparent
        Me.chkChild.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkChild.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkChild.ForeColor = System.Drawing.Color.Black
        Me.chkChild.Location = New System.Drawing.Point(352, 305)
        Me.chkChild.Name = "chkChild"
        Me.chkChild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkChild.Size = New System.Drawing.Size(17, 17)
        Me.chkChild.TabIndex = 37
        Me.chkChild.Text = "Check1"
        Me.chkChild.UseVisualStyleBackColor = False
        '
        'txtChildPath
        '
        Me.txtChildPath.AcceptsReturn = True
        Me.txtChildPath.BackColor = System.Drawing.Color.White
        Me.txtChildPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildPath.Location = New System.Drawing.Point(8, 328)
        Me.txtChildPath.MaxLength = 75
        Me.txtChildPath.Name = "txtChildPath"
        Me.txtChildPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildPath.Size = New System.Drawing.Size(335, 20)
        Me.txtChildPath.TabIndex = 35
        '
        'txtChildDate
        '
        Me.txtChildDate.AcceptsReturn = True
        Me.txtChildDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtChildDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildDate.Location = New System.Drawing.Point(280, 504)
        Me.txtChildDate.MaxLength = 0
        Me.txtChildDate.Name = "txtChildDate"
        Me.txtChildDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildDate.Size = New System.Drawing.Size(89, 20)
        Me.txtChildDate.TabIndex = 5
        Me.txtChildDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChildNote
        '
        Me.txtChildNote.AcceptsReturn = True
        Me.txtChildNote.BackColor = System.Drawing.Color.White
        Me.txtChildNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildNote.Location = New System.Drawing.Point(8, 368)
        Me.txtChildNote.MaxLength = 0
        Me.txtChildNote.Multiline = True
        Me.txtChildNote.Name = "txtChildNote"
        Me.txtChildNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildNote.Size = New System.Drawing.Size(358, 126)
        Me.txtChildNote.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(216, 305)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Picture in Database:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(9, 309)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(360, 16)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Picture Path:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(160, 504)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(109, 16)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Picture date:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Picture3
        '
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.Location = New System.Drawing.Point(97, 46)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(246, 248)
        Me.Picture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture3.TabIndex = 39
        Me.Picture3.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 351)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(109, 16)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Picture Note:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(182, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(117, 17)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Child Name:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(394, 14)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 31
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(319, 13)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 30
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(306, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 29
        '
        'frmPictures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(511, 663)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Tab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, -8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPictures"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pictures"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
