Partial Class frmHealth
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHealth))
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Tab2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdNewInfantCont = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dpInfantControlDate = New System.Windows.Forms.DateTimePicker
        Me.txtInfantControlDate = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtInfantControlNote = New System.Windows.Forms.TextBox
        Me.cmdDeleteInfantCont = New System.Windows.Forms.Button
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.List1InfantCont = New System.Windows.Forms.ListBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cmdNewInfantVac = New System.Windows.Forms.Button
        Me.cmdDeleteInfantVac = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dpInfantVacDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInfantVacWhere = New System.Windows.Forms.TextBox
        Me.txtInfantVacNote = New System.Windows.Forms.TextBox
        Me.cboDoctorInfantVac = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtInfantVacDate = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.List2InfantVac = New System.Windows.Forms.ListBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmdNewInfantIll = New System.Windows.Forms.Button
        Me.cmdDeleteInfantIll = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtInfantSympton = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.dpInfantIllDate = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboDoctorInfantIll = New System.Windows.Forms.ComboBox
        Me.chkInfantCalledIll = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtInfantIllDate = New System.Windows.Forms.TextBox
        Me.txtInfantIlNote = New System.Windows.Forms.TextBox
        Me.List3_1 = New System.Windows.Forms.ListBox
        Me.List3InfantIll = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Tab3 = New System.Windows.Forms.TabControl
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.cmdNewChildCont = New System.Windows.Forms.Button
        Me.cmdDeleteChildCont = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.dpChildControlDate = New System.Windows.Forms.DateTimePicker
        Me.txtChildContNote = New System.Windows.Forms.TextBox
        Me.txtChildControlDate = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.List4_1 = New System.Windows.Forms.ListBox
        Me.List4ChildCont = New System.Windows.Forms.ListBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.cmdNewChildVac = New System.Windows.Forms.Button
        Me.cmdDeleteChildVac = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.dpChildVacDate = New System.Windows.Forms.DateTimePicker
        Me.txtChildVacDate = New System.Windows.Forms.TextBox
        Me.cboDoctorChildVac = New System.Windows.Forms.ComboBox
        Me.txtChildVacNote = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtWhereChildVac = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.List5_1 = New System.Windows.Forms.ListBox
        Me.List5ChildVac = New System.Windows.Forms.ListBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.cmdNewChildIll = New System.Windows.Forms.Button
        Me.cmdDeleteChildIll = New System.Windows.Forms.Button
        Me.List6_1 = New System.Windows.Forms.ListBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtChildSymton = New System.Windows.Forms.TextBox
        Me.dpDateChildIll = New System.Windows.Forms.DateTimePicker
        Me.txtChildIlNote = New System.Windows.Forms.TextBox
        Me.chkChildCalledIll = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboDoctorChildIll = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDateChildIll = New System.Windows.Forms.TextBox
        Me.List6ChildIll = New System.Windows.Forms.ListBox
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.txtTab = New System.Windows.Forms.TextBox
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Tab3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Location = New System.Drawing.Point(12, 45)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(617, 509)
        Me.Tab1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.Tab2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(609, 483)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Infant (0 -1 year)"
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.TabPage3)
        Me.Tab2.Controls.Add(Me.TabPage4)
        Me.Tab2.Controls.Add(Me.TabPage7)
        Me.Tab2.Location = New System.Drawing.Point(6, 7)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.SelectedIndex = 0
        Me.Tab2.Size = New System.Drawing.Size(593, 467)
        Me.Tab2.TabIndex = 4
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.cmdNewInfantCont)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.cmdDeleteInfantCont)
        Me.TabPage3.Controls.Add(Me.List1_1)
        Me.TabPage3.Controls.Add(Me.List1InfantCont)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(585, 441)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Health Controls"
        '
        'cmdNewInfantCont
        '
        Me.cmdNewInfantCont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewInfantCont.Image = CType(resources.GetObject("cmdNewInfantCont.Image"), System.Drawing.Image)
        Me.cmdNewInfantCont.Location = New System.Drawing.Point(6, 403)
        Me.cmdNewInfantCont.Name = "cmdNewInfantCont"
        Me.cmdNewInfantCont.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewInfantCont.TabIndex = 13
        Me.cmdNewInfantCont.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dpInfantControlDate)
        Me.GroupBox1.Controls.Add(Me.txtInfantControlDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtInfantControlNote)
        Me.GroupBox1.Location = New System.Drawing.Point(99, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 429)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'dpInfantControlDate
        '
        Me.dpInfantControlDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInfantControlDate.Location = New System.Drawing.Point(348, 16)
        Me.dpInfantControlDate.Name = "dpInfantControlDate"
        Me.dpInfantControlDate.Size = New System.Drawing.Size(100, 20)
        Me.dpInfantControlDate.TabIndex = 52
        Me.dpInfantControlDate.Visible = False
        '
        'txtInfantControlDate
        '
        Me.txtInfantControlDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantControlDate.Location = New System.Drawing.Point(347, 18)
        Me.txtInfantControlDate.Name = "txtInfantControlDate"
        Me.txtInfantControlDate.Size = New System.Drawing.Size(101, 20)
        Me.txtInfantControlDate.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(22, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 16)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Note:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(217, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 19)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfantControlNote
        '
        Me.txtInfantControlNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantControlNote.Location = New System.Drawing.Point(25, 59)
        Me.txtInfantControlNote.Multiline = True
        Me.txtInfantControlNote.Name = "txtInfantControlNote"
        Me.txtInfantControlNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfantControlNote.Size = New System.Drawing.Size(423, 358)
        Me.txtInfantControlNote.TabIndex = 22
        '
        'cmdDeleteInfantCont
        '
        Me.cmdDeleteInfantCont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteInfantCont.Image = CType(resources.GetObject("cmdDeleteInfantCont.Image"), System.Drawing.Image)
        Me.cmdDeleteInfantCont.Location = New System.Drawing.Point(36, 404)
        Me.cmdDeleteInfantCont.Name = "cmdDeleteInfantCont"
        Me.cmdDeleteInfantCont.Size = New System.Drawing.Size(28, 25)
        Me.cmdDeleteInfantCont.TabIndex = 13
        Me.cmdDeleteInfantCont.UseVisualStyleBackColor = True
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(37, 42)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(46, 355)
        Me.List1_1.TabIndex = 7
        Me.List1_1.Visible = False
        '
        'List1InfantCont
        '
        Me.List1InfantCont.FormattingEnabled = True
        Me.List1InfantCont.Location = New System.Drawing.Point(6, 16)
        Me.List1InfantCont.Name = "List1InfantCont"
        Me.List1InfantCont.Size = New System.Drawing.Size(77, 381)
        Me.List1InfantCont.TabIndex = 6
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.cmdNewInfantVac)
        Me.TabPage4.Controls.Add(Me.cmdDeleteInfantVac)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.List2_1)
        Me.TabPage4.Controls.Add(Me.List2InfantVac)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(585, 441)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Vaccinations"
        '
        'cmdNewInfantVac
        '
        Me.cmdNewInfantVac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewInfantVac.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNewInfantVac.Image = CType(resources.GetObject("cmdNewInfantVac.Image"), System.Drawing.Image)
        Me.cmdNewInfantVac.Location = New System.Drawing.Point(23, 409)
        Me.cmdNewInfantVac.Name = "cmdNewInfantVac"
        Me.cmdNewInfantVac.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewInfantVac.TabIndex = 15
        Me.cmdNewInfantVac.UseVisualStyleBackColor = True
        '
        'cmdDeleteInfantVac
        '
        Me.cmdDeleteInfantVac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteInfantVac.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDeleteInfantVac.Image = CType(resources.GetObject("cmdDeleteInfantVac.Image"), System.Drawing.Image)
        Me.cmdDeleteInfantVac.Location = New System.Drawing.Point(57, 409)
        Me.cmdDeleteInfantVac.Name = "cmdDeleteInfantVac"
        Me.cmdDeleteInfantVac.Size = New System.Drawing.Size(28, 25)
        Me.cmdDeleteInfantVac.TabIndex = 14
        Me.cmdDeleteInfantVac.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.dpInfantVacDate)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtInfantVacWhere)
        Me.GroupBox2.Controls.Add(Me.txtInfantVacNote)
        Me.GroupBox2.Controls.Add(Me.cboDoctorInfantVac)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtInfantVacDate)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(103, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(466, 411)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'dpInfantVacDate
        '
        Me.dpInfantVacDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInfantVacDate.Location = New System.Drawing.Point(229, 31)
        Me.dpInfantVacDate.Name = "dpInfantVacDate"
        Me.dpInfantVacDate.Size = New System.Drawing.Size(87, 20)
        Me.dpInfantVacDate.TabIndex = 57
        Me.dpInfantVacDate.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(22, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 16)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Place (Clinic Name):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfantVacWhere
        '
        Me.txtInfantVacWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantVacWhere.Location = New System.Drawing.Point(229, 83)
        Me.txtInfantVacWhere.Name = "txtInfantVacWhere"
        Me.txtInfantVacWhere.Size = New System.Drawing.Size(218, 20)
        Me.txtInfantVacWhere.TabIndex = 55
        '
        'txtInfantVacNote
        '
        Me.txtInfantVacNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantVacNote.Location = New System.Drawing.Point(22, 135)
        Me.txtInfantVacNote.Multiline = True
        Me.txtInfantVacNote.Name = "txtInfantVacNote"
        Me.txtInfantVacNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfantVacNote.Size = New System.Drawing.Size(425, 263)
        Me.txtInfantVacNote.TabIndex = 54
        '
        'cboDoctorInfantVac
        '
        Me.cboDoctorInfantVac.FormattingEnabled = True
        Me.cboDoctorInfantVac.Location = New System.Drawing.Point(229, 56)
        Me.cboDoctorInfantVac.Name = "cboDoctorInfantVac"
        Me.cboDoctorInfantVac.Size = New System.Drawing.Size(218, 21)
        Me.cboDoctorInfantVac.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(22, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(201, 18)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Vaccinated by (Doctor/Nurse):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfantVacDate
        '
        Me.txtInfantVacDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantVacDate.Location = New System.Drawing.Point(229, 30)
        Me.txtInfantVacDate.Name = "txtInfantVacDate"
        Me.txtInfantVacDate.Size = New System.Drawing.Size(87, 20)
        Me.txtInfantVacDate.TabIndex = 51
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 16)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Note:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(99, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 19)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(23, 33)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(62, 355)
        Me.List2_1.TabIndex = 9
        Me.List2_1.Visible = False
        '
        'List2InfantVac
        '
        Me.List2InfantVac.FormattingEnabled = True
        Me.List2InfantVac.Location = New System.Drawing.Point(6, 16)
        Me.List2InfantVac.Name = "List2InfantVac"
        Me.List2InfantVac.Size = New System.Drawing.Size(79, 381)
        Me.List2InfantVac.TabIndex = 8
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Silver
        Me.TabPage7.Controls.Add(Me.cmdNewInfantIll)
        Me.TabPage7.Controls.Add(Me.cmdDeleteInfantIll)
        Me.TabPage7.Controls.Add(Me.GroupBox3)
        Me.TabPage7.Controls.Add(Me.List3_1)
        Me.TabPage7.Controls.Add(Me.List3InfantIll)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(585, 441)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Illness"
        '
        'cmdNewInfantIll
        '
        Me.cmdNewInfantIll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewInfantIll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNewInfantIll.Image = CType(resources.GetObject("cmdNewInfantIll.Image"), System.Drawing.Image)
        Me.cmdNewInfantIll.Location = New System.Drawing.Point(22, 410)
        Me.cmdNewInfantIll.Name = "cmdNewInfantIll"
        Me.cmdNewInfantIll.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewInfantIll.TabIndex = 15
        Me.cmdNewInfantIll.UseVisualStyleBackColor = True
        '
        'cmdDeleteInfantIll
        '
        Me.cmdDeleteInfantIll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteInfantIll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDeleteInfantIll.Image = CType(resources.GetObject("cmdDeleteInfantIll.Image"), System.Drawing.Image)
        Me.cmdDeleteInfantIll.Location = New System.Drawing.Point(56, 410)
        Me.cmdDeleteInfantIll.Name = "cmdDeleteInfantIll"
        Me.cmdDeleteInfantIll.Size = New System.Drawing.Size(28, 25)
        Me.cmdDeleteInfantIll.TabIndex = 14
        Me.cmdDeleteInfantIll.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtInfantSympton)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.dpInfantIllDate)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cboDoctorInfantIll)
        Me.GroupBox3.Controls.Add(Me.chkInfantCalledIll)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtInfantIllDate)
        Me.GroupBox3.Controls.Add(Me.txtInfantIlNote)
        Me.GroupBox3.Location = New System.Drawing.Point(99, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(471, 430)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'txtInfantSympton
        '
        Me.txtInfantSympton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantSympton.Location = New System.Drawing.Point(154, 68)
        Me.txtInfantSympton.Name = "txtInfantSympton"
        Me.txtInfantSympton.Size = New System.Drawing.Size(293, 20)
        Me.txtInfantSympton.TabIndex = 66
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(43, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 16)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "Symptoms:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpInfantIllDate
        '
        Me.dpInfantIllDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInfantIllDate.Location = New System.Drawing.Point(154, 30)
        Me.dpInfantIllDate.Name = "dpInfantIllDate"
        Me.dpInfantIllDate.Size = New System.Drawing.Size(87, 20)
        Me.dpInfantIllDate.TabIndex = 60
        Me.dpInfantIllDate.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 17)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Ilness Note:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(43, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Doctor Name:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDoctorInfantIll
        '
        Me.cboDoctorInfantIll.FormattingEnabled = True
        Me.cboDoctorInfantIll.Location = New System.Drawing.Point(154, 387)
        Me.cboDoctorInfantIll.Name = "cboDoctorInfantIll"
        Me.cboDoctorInfantIll.Size = New System.Drawing.Size(234, 21)
        Me.cboDoctorInfantIll.TabIndex = 55
        '
        'chkInfantCalledIll
        '
        Me.chkInfantCalledIll.AutoSize = True
        Me.chkInfantCalledIll.Location = New System.Drawing.Point(154, 364)
        Me.chkInfantCalledIll.Name = "chkInfantCalledIll"
        Me.chkInfantCalledIll.Size = New System.Drawing.Size(99, 17)
        Me.chkInfantCalledIll.TabIndex = 54
        Me.chkInfantCalledIll.Text = "Called Doctor ?"
        Me.chkInfantCalledIll.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(24, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 19)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Date:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfantIllDate
        '
        Me.txtInfantIllDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantIllDate.Location = New System.Drawing.Point(154, 30)
        Me.txtInfantIllDate.Name = "txtInfantIllDate"
        Me.txtInfantIllDate.Size = New System.Drawing.Size(87, 20)
        Me.txtInfantIllDate.TabIndex = 52
        '
        'txtInfantIlNote
        '
        Me.txtInfantIlNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantIlNote.Location = New System.Drawing.Point(154, 106)
        Me.txtInfantIlNote.Multiline = True
        Me.txtInfantIlNote.Name = "txtInfantIlNote"
        Me.txtInfantIlNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfantIlNote.Size = New System.Drawing.Size(293, 252)
        Me.txtInfantIlNote.TabIndex = 47
        '
        'List3_1
        '
        Me.List3_1.FormattingEnabled = True
        Me.List3_1.Location = New System.Drawing.Point(22, 6)
        Me.List3_1.Name = "List3_1"
        Me.List3_1.Size = New System.Drawing.Size(62, 264)
        Me.List3_1.TabIndex = 11
        Me.List3_1.Visible = False
        '
        'List3InfantIll
        '
        Me.List3InfantIll.FormattingEnabled = True
        Me.List3InfantIll.Location = New System.Drawing.Point(6, 6)
        Me.List3InfantIll.Name = "List3InfantIll"
        Me.List3InfantIll.Size = New System.Drawing.Size(78, 394)
        Me.List3InfantIll.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.Tab3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(609, 483)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Childhood"
        '
        'Tab3
        '
        Me.Tab3.Controls.Add(Me.TabPage8)
        Me.Tab3.Controls.Add(Me.TabPage9)
        Me.Tab3.Controls.Add(Me.TabPage10)
        Me.Tab3.Location = New System.Drawing.Point(6, 7)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.SelectedIndex = 0
        Me.Tab3.Size = New System.Drawing.Size(597, 470)
        Me.Tab3.TabIndex = 5
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.Silver
        Me.TabPage8.Controls.Add(Me.cmdNewChildCont)
        Me.TabPage8.Controls.Add(Me.cmdDeleteChildCont)
        Me.TabPage8.Controls.Add(Me.GroupBox4)
        Me.TabPage8.Controls.Add(Me.List4_1)
        Me.TabPage8.Controls.Add(Me.List4ChildCont)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(589, 444)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Health Controls"
        '
        'cmdNewChildCont
        '
        Me.cmdNewChildCont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewChildCont.Image = CType(resources.GetObject("cmdNewChildCont.Image"), System.Drawing.Image)
        Me.cmdNewChildCont.Location = New System.Drawing.Point(6, 416)
        Me.cmdNewChildCont.Name = "cmdNewChildCont"
        Me.cmdNewChildCont.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewChildCont.TabIndex = 15
        Me.cmdNewChildCont.UseVisualStyleBackColor = True
        '
        'cmdDeleteChildCont
        '
        Me.cmdDeleteChildCont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteChildCont.Image = CType(resources.GetObject("cmdDeleteChildCont.Image"), System.Drawing.Image)
        Me.cmdDeleteChildCont.Location = New System.Drawing.Point(35, 416)
        Me.cmdDeleteChildCont.Name = "cmdDeleteChildCont"
        Me.cmdDeleteChildCont.Size = New System.Drawing.Size(28, 25)
        Me.cmdDeleteChildCont.TabIndex = 14
        Me.cmdDeleteChildCont.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dpChildControlDate)
        Me.GroupBox4.Controls.Add(Me.txtChildContNote)
        Me.GroupBox4.Controls.Add(Me.txtChildControlDate)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(89, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(494, 422)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        '
        'dpChildControlDate
        '
        Me.dpChildControlDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpChildControlDate.Location = New System.Drawing.Point(136, 19)
        Me.dpChildControlDate.Name = "dpChildControlDate"
        Me.dpChildControlDate.Size = New System.Drawing.Size(101, 20)
        Me.dpChildControlDate.TabIndex = 61
        Me.dpChildControlDate.Visible = False
        '
        'txtChildContNote
        '
        Me.txtChildContNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildContNote.Location = New System.Drawing.Point(136, 54)
        Me.txtChildContNote.Multiline = True
        Me.txtChildContNote.Name = "txtChildContNote"
        Me.txtChildContNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildContNote.Size = New System.Drawing.Size(343, 350)
        Me.txtChildContNote.TabIndex = 52
        '
        'txtChildControlDate
        '
        Me.txtChildControlDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildControlDate.Location = New System.Drawing.Point(136, 20)
        Me.txtChildControlDate.Name = "txtChildControlDate"
        Me.txtChildControlDate.Size = New System.Drawing.Size(101, 20)
        Me.txtChildControlDate.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(25, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 16)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Note:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 19)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'List4_1
        '
        Me.List4_1.FormattingEnabled = True
        Me.List4_1.Location = New System.Drawing.Point(23, 27)
        Me.List4_1.Name = "List4_1"
        Me.List4_1.Size = New System.Drawing.Size(31, 238)
        Me.List4_1.TabIndex = 7
        Me.List4_1.Visible = False
        '
        'List4ChildCont
        '
        Me.List4ChildCont.FormattingEnabled = True
        Me.List4ChildCont.Location = New System.Drawing.Point(6, 16)
        Me.List4ChildCont.Name = "List4ChildCont"
        Me.List4ChildCont.Size = New System.Drawing.Size(68, 394)
        Me.List4ChildCont.TabIndex = 6
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Silver
        Me.TabPage9.Controls.Add(Me.cmdNewChildVac)
        Me.TabPage9.Controls.Add(Me.cmdDeleteChildVac)
        Me.TabPage9.Controls.Add(Me.GroupBox5)
        Me.TabPage9.Controls.Add(Me.List5_1)
        Me.TabPage9.Controls.Add(Me.List5ChildVac)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(589, 444)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Vaccinations"
        '
        'cmdNewChildVac
        '
        Me.cmdNewChildVac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewChildVac.Image = CType(resources.GetObject("cmdNewChildVac.Image"), System.Drawing.Image)
        Me.cmdNewChildVac.Location = New System.Drawing.Point(6, 416)
        Me.cmdNewChildVac.Name = "cmdNewChildVac"
        Me.cmdNewChildVac.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewChildVac.TabIndex = 15
        Me.cmdNewChildVac.UseVisualStyleBackColor = True
        '
        'cmdDeleteChildVac
        '
        Me.cmdDeleteChildVac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteChildVac.Image = CType(resources.GetObject("cmdDeleteChildVac.Image"), System.Drawing.Image)
        Me.cmdDeleteChildVac.Location = New System.Drawing.Point(40, 416)
        Me.cmdDeleteChildVac.Name = "cmdDeleteChildVac"
        Me.cmdDeleteChildVac.Size = New System.Drawing.Size(28, 25)
        Me.cmdDeleteChildVac.TabIndex = 14
        Me.cmdDeleteChildVac.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.dpChildVacDate)
        Me.GroupBox5.Controls.Add(Me.txtChildVacDate)
        Me.GroupBox5.Controls.Add(Me.cboDoctorChildVac)
        Me.GroupBox5.Controls.Add(Me.txtChildVacNote)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.txtWhereChildVac)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Location = New System.Drawing.Point(81, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(502, 422)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        '
        'dpChildVacDate
        '
        Me.dpChildVacDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpChildVacDate.Location = New System.Drawing.Point(159, 35)
        Me.dpChildVacDate.Name = "dpChildVacDate"
        Me.dpChildVacDate.Size = New System.Drawing.Size(89, 20)
        Me.dpChildVacDate.TabIndex = 62
        Me.dpChildVacDate.Visible = False
        '
        'txtChildVacDate
        '
        Me.txtChildVacDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildVacDate.Location = New System.Drawing.Point(159, 35)
        Me.txtChildVacDate.Name = "txtChildVacDate"
        Me.txtChildVacDate.Size = New System.Drawing.Size(89, 20)
        Me.txtChildVacDate.TabIndex = 59
        '
        'cboDoctorChildVac
        '
        Me.cboDoctorChildVac.FormattingEnabled = True
        Me.cboDoctorChildVac.Location = New System.Drawing.Point(158, 65)
        Me.cboDoctorChildVac.Name = "cboDoctorChildVac"
        Me.cboDoctorChildVac.Size = New System.Drawing.Size(190, 21)
        Me.cboDoctorChildVac.TabIndex = 58
        '
        'txtChildVacNote
        '
        Me.txtChildVacNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildVacNote.Location = New System.Drawing.Point(158, 129)
        Me.txtChildVacNote.Multiline = True
        Me.txtChildVacNote.Name = "txtChildVacNote"
        Me.txtChildVacNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildVacNote.Size = New System.Drawing.Size(328, 287)
        Me.txtChildVacNote.TabIndex = 57
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(20, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 25)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Place (Clinic name):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWhereChildVac
        '
        Me.txtWhereChildVac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWhereChildVac.Location = New System.Drawing.Point(158, 92)
        Me.txtWhereChildVac.Name = "txtWhereChildVac"
        Me.txtWhereChildVac.Size = New System.Drawing.Size(190, 20)
        Me.txtWhereChildVac.TabIndex = 55
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(6, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 32)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Vaccinated by (Doctor/Nurse):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(47, 130)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 16)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Note:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(20, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 19)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "Date:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'List5_1
        '
        Me.List5_1.FormattingEnabled = True
        Me.List5_1.Location = New System.Drawing.Point(15, 20)
        Me.List5_1.Name = "List5_1"
        Me.List5_1.Size = New System.Drawing.Size(39, 251)
        Me.List5_1.TabIndex = 9
        Me.List5_1.Visible = False
        '
        'List5ChildVac
        '
        Me.List5ChildVac.FormattingEnabled = True
        Me.List5ChildVac.Location = New System.Drawing.Point(6, 16)
        Me.List5ChildVac.Name = "List5ChildVac"
        Me.List5ChildVac.Size = New System.Drawing.Size(58, 394)
        Me.List5ChildVac.TabIndex = 8
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Silver
        Me.TabPage10.Controls.Add(Me.cmdNewChildIll)
        Me.TabPage10.Controls.Add(Me.cmdDeleteChildIll)
        Me.TabPage10.Controls.Add(Me.List6_1)
        Me.TabPage10.Controls.Add(Me.GroupBox6)
        Me.TabPage10.Controls.Add(Me.List6ChildIll)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(589, 444)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "Illness"
        '
        'cmdNewChildIll
        '
        Me.cmdNewChildIll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewChildIll.Image = CType(resources.GetObject("cmdNewChildIll.Image"), System.Drawing.Image)
        Me.cmdNewChildIll.Location = New System.Drawing.Point(6, 416)
        Me.cmdNewChildIll.Name = "cmdNewChildIll"
        Me.cmdNewChildIll.Size = New System.Drawing.Size(28, 26)
        Me.cmdNewChildIll.TabIndex = 15
        Me.cmdNewChildIll.UseVisualStyleBackColor = True
        '
        'cmdDeleteChildIll
        '
        Me.cmdDeleteChildIll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteChildIll.Image = CType(resources.GetObject("cmdDeleteChildIll.Image"), System.Drawing.Image)
        Me.cmdDeleteChildIll.Location = New System.Drawing.Point(40, 416)
        Me.cmdDeleteChildIll.Name = "cmdDeleteChildIll"
        Me.cmdDeleteChildIll.Size = New System.Drawing.Size(28, 26)
        Me.cmdDeleteChildIll.TabIndex = 14
        Me.cmdDeleteChildIll.UseVisualStyleBackColor = True
        '
        'List6_1
        '
        Me.List6_1.FormattingEnabled = True
        Me.List6_1.Location = New System.Drawing.Point(21, 30)
        Me.List6_1.Name = "List6_1"
        Me.List6_1.Size = New System.Drawing.Size(47, 251)
        Me.List6_1.TabIndex = 10
        Me.List6_1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.txtChildSymton)
        Me.GroupBox6.Controls.Add(Me.dpDateChildIll)
        Me.GroupBox6.Controls.Add(Me.txtChildIlNote)
        Me.GroupBox6.Controls.Add(Me.chkChildCalledIll)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.cboDoctorChildIll)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.txtDateChildIll)
        Me.GroupBox6.Location = New System.Drawing.Point(87, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(496, 432)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(17, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 21)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "Illness Note:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildSymton
        '
        Me.txtChildSymton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildSymton.Location = New System.Drawing.Point(158, 69)
        Me.txtChildSymton.Name = "txtChildSymton"
        Me.txtChildSymton.Size = New System.Drawing.Size(320, 20)
        Me.txtChildSymton.TabIndex = 64
        '
        'dpDateChildIll
        '
        Me.dpDateChildIll.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDateChildIll.Location = New System.Drawing.Point(153, 24)
        Me.dpDateChildIll.Name = "dpDateChildIll"
        Me.dpDateChildIll.Size = New System.Drawing.Size(89, 20)
        Me.dpDateChildIll.TabIndex = 63
        Me.dpDateChildIll.Visible = False
        '
        'txtChildIlNote
        '
        Me.txtChildIlNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildIlNote.Location = New System.Drawing.Point(155, 105)
        Me.txtChildIlNote.Multiline = True
        Me.txtChildIlNote.Name = "txtChildIlNote"
        Me.txtChildIlNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildIlNote.Size = New System.Drawing.Size(324, 245)
        Me.txtChildIlNote.TabIndex = 60
        '
        'chkChildCalledIll
        '
        Me.chkChildCalledIll.AutoSize = True
        Me.chkChildCalledIll.Location = New System.Drawing.Point(155, 366)
        Me.chkChildCalledIll.Name = "chkChildCalledIll"
        Me.chkChildCalledIll.Size = New System.Drawing.Size(99, 17)
        Me.chkChildCalledIll.TabIndex = 59
        Me.chkChildCalledIll.Text = "Called Doctor ?"
        Me.chkChildCalledIll.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(44, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 16)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Symptoms:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDoctorChildIll
        '
        Me.cboDoctorChildIll.FormattingEnabled = True
        Me.cboDoctorChildIll.Location = New System.Drawing.Point(155, 389)
        Me.cboDoctorChildIll.Name = "cboDoctorChildIll"
        Me.cboDoctorChildIll.Size = New System.Drawing.Size(147, 21)
        Me.cboDoctorChildIll.TabIndex = 57
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(48, 389)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 16)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "Doctor Name:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(25, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 19)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Date:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateChildIll
        '
        Me.txtDateChildIll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateChildIll.Location = New System.Drawing.Point(155, 24)
        Me.txtDateChildIll.Name = "txtDateChildIll"
        Me.txtDateChildIll.Size = New System.Drawing.Size(87, 20)
        Me.txtDateChildIll.TabIndex = 52
        '
        'List6ChildIll
        '
        Me.List6ChildIll.FormattingEnabled = True
        Me.List6ChildIll.Location = New System.Drawing.Point(6, 6)
        Me.List6ChildIll.Name = "List6ChildIll"
        Me.List6ChildIll.Size = New System.Drawing.Size(62, 407)
        Me.List6ChildIll.TabIndex = 11
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(427, 18)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(198, 21)
        Me.cboChild.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(307, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 16)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Child Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(443, 18)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(47, 17)
        Me.lstChild.TabIndex = 52
        Me.lstChild.Visible = False
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(508, 18)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(46, 20)
        Me.txtChild.TabIndex = 53
        Me.txtChild.Visible = False
        '
        'txtTab
        '
        Me.txtTab.Location = New System.Drawing.Point(12, 580)
        Me.txtTab.Name = "txtTab"
        Me.txtTab.Size = New System.Drawing.Size(46, 20)
        Me.txtTab.TabIndex = 54
        Me.txtTab.Visible = False
        '
        'frmHealth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(636, 561)
        Me.Controls.Add(Me.txtTab)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Tab1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHealth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Health"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Tab2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Tab3.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
