Partial Class frmPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.chkPDF = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Picture2 = New System.Windows.Forms.PictureBox()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame8.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.RadioButton6)
        Me.Frame1.Controls.Add(Me.RadioButton5)
        Me.Frame1.Controls.Add(Me.RadioButton3)
        Me.Frame1.Controls.Add(Me.RadioButton2)
        Me.Frame1.Controls.Add(Me.RadioButton1)
        Me.Frame1.Controls.Add(Me.RadioButton4)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(10, 83)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(209, 180)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Pregnancy:"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(17, 138)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.Text = "Print Fathers Notes"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(16, 115)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Text = "Print 'To remember'"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(16, 69)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(131, 17)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "Print Pregnancy Notes"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(16, 46)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(141, 17)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "Print Pregnancy Controls"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(16, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Print I Am Pregnant"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(16, 92)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(133, 17)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "Print Antenatal Classes"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.RadioButton10)
        Me.Frame2.Controls.Add(Me.RadioButton36)
        Me.Frame2.Controls.Add(Me.RadioButton16)
        Me.Frame2.Controls.Add(Me.RadioButton15)
        Me.Frame2.Controls.Add(Me.RadioButton14)
        Me.Frame2.Controls.Add(Me.RadioButton9)
        Me.Frame2.Controls.Add(Me.RadioButton8)
        Me.Frame2.Controls.Add(Me.RadioButton7)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(225, 83)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(201, 266)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Birth:"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(14, 180)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(111, 17)
        Me.RadioButton10.TabIndex = 17
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Print Birth Pictures"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.ForeColor = System.Drawing.Color.Black
        Me.RadioButton36.Location = New System.Drawing.Point(14, 213)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton36.TabIndex = 16
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Text = "Print Midwife(s)"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton16.Location = New System.Drawing.Point(14, 157)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton16.TabIndex = 15
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "Print Fathers Notes"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Location = New System.Drawing.Point(14, 134)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(134, 17)
        Me.RadioButton15.TabIndex = 14
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "Print When I Was Born"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(14, 111)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton14.TabIndex = 13
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Print My First Pram"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(14, 87)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(135, 17)
        Me.RadioButton9.TabIndex = 8
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Print From The Hospital"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(14, 64)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(92, 17)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Print The Birth"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(14, 41)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(100, 17)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Print Remember"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.RadioButton20)
        Me.Frame3.Controls.Add(Me.RadioButton17)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(10, 269)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(209, 146)
        Me.Frame3.TabIndex = 65
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Baptism:"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton20.Location = New System.Drawing.Point(16, 76)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton20.TabIndex = 19
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "Print Fathers Notes"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton17.Location = New System.Drawing.Point(17, 49)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(123, 17)
        Me.RadioButton17.TabIndex = 16
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "Print The Christening"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.RadioButton11)
        Me.Frame4.Controls.Add(Me.RadioButton28)
        Me.Frame4.Controls.Add(Me.RadioButton27)
        Me.Frame4.Controls.Add(Me.RadioButton26)
        Me.Frame4.Controls.Add(Me.RadioButton25)
        Me.Frame4.Controls.Add(Me.RadioButton24)
        Me.Frame4.Controls.Add(Me.RadioButton23)
        Me.Frame4.Controls.Add(Me.RadioButton22)
        Me.Frame4.Controls.Add(Me.RadioButton21)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(432, 12)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(202, 218)
        Me.Frame4.TabIndex = 66
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Infancy:"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(20, 195)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(87, 17)
        Me.RadioButton11.TabIndex = 24
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Print Pictures"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Location = New System.Drawing.Point(20, 171)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton28.TabIndex = 23
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "Print Fathers Notes"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(20, 150)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton27.TabIndex = 22
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "Print Toys"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.ForeColor = System.Drawing.Color.Black
        Me.RadioButton26.Location = New System.Drawing.Point(20, 128)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton26.TabIndex = 21
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "Print Books"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton25.Location = New System.Drawing.Point(20, 107)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton25.TabIndex = 20
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "Print Health"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(20, 85)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton24.TabIndex = 19
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "Print Food Habits"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton23.Location = New System.Drawing.Point(20, 63)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton23.TabIndex = 18
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "Print First Time"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.ForeColor = System.Drawing.Color.Black
        Me.RadioButton22.Location = New System.Drawing.Point(20, 42)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(77, 17)
        Me.RadioButton22.TabIndex = 17
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "Print Teeth"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.ForeColor = System.Drawing.Color.Black
        Me.RadioButton21.Location = New System.Drawing.Point(20, 23)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton21.TabIndex = 16
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "Print Weight/Height"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.RadioButton34)
        Me.Frame5.Controls.Add(Me.RadioButton33)
        Me.Frame5.Controls.Add(Me.RadioButton32)
        Me.Frame5.Controls.Add(Me.RadioButton31)
        Me.Frame5.Controls.Add(Me.RadioButton30)
        Me.Frame5.Controls.Add(Me.RadioButton29)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(433, 240)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(201, 174)
        Me.Frame5.TabIndex = 67
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Childhood:"
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.ForeColor = System.Drawing.Color.Black
        Me.RadioButton34.Location = New System.Drawing.Point(20, 138)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton34.TabIndex = 29
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Text = "Print Fathers Notes"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.ForeColor = System.Drawing.Color.Black
        Me.RadioButton33.Location = New System.Drawing.Point(20, 115)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(87, 17)
        Me.RadioButton33.TabIndex = 28
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Text = "Print Pictures"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.ForeColor = System.Drawing.Color.Black
        Me.RadioButton32.Location = New System.Drawing.Point(20, 92)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton32.TabIndex = 27
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Text = "Print Toys"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Location = New System.Drawing.Point(20, 69)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton31.TabIndex = 26
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Text = "Print Books"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton30.Location = New System.Drawing.Point(20, 46)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton30.TabIndex = 25
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "Print Health"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(20, 23)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(92, 17)
        Me.RadioButton29.TabIndex = 24
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "Print Birthdays"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.CheckBox3)
        Me.Frame6.Controls.Add(Me.chkPDF)
        Me.Frame6.Controls.Add(Me.CheckBox2)
        Me.Frame6.Controls.Add(Me.CheckBox1)
        Me.Frame6.ForeColor = System.Drawing.Color.Black
        Me.Frame6.Location = New System.Drawing.Point(10, 421)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(622, 118)
        Me.Frame6.TabIndex = 68
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Print Options:"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(301, 34)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(170, 17)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "Print To A HTML-File (Internet)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'chkPDF
        '
        Me.chkPDF.AutoSize = True
        Me.chkPDF.ForeColor = System.Drawing.Color.Black
        Me.chkPDF.Location = New System.Drawing.Point(22, 80)
        Me.chkPDF.Name = "chkPDF"
        Me.chkPDF.Size = New System.Drawing.Size(116, 17)
        Me.chkPDF.TabIndex = 2
        Me.chkPDF.Text = "Print To A PDF-File"
        Me.chkPDF.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(22, 57)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Print Using MS Word"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(22, 34)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(194, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Print Using Windows Default Printer"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.BackgroundImage = CType(resources.GetObject("cmdPrint.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Black
        Me.cmdPrint.Location = New System.Drawing.Point(10, 545)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(624, 41)
        Me.cmdPrint.TabIndex = 69
        Me.cmdPrint.Text = "&Start Printing"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me.RadioButton35)
        Me.Frame7.ForeColor = System.Drawing.Color.Black
        Me.Frame7.Location = New System.Drawing.Point(225, 355)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(199, 60)
        Me.Frame7.TabIndex = 70
        Me.Frame7.TabStop = False
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.ForeColor = System.Drawing.Color.Black
        Me.RadioButton35.Location = New System.Drawing.Point(14, 23)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(161, 17)
        Me.RadioButton35.TabIndex = 30
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Text = "Print Complete Memory Book"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.txtChild)
        Me.Frame8.Controls.Add(Me.lstChild)
        Me.Frame8.Controls.Add(Me.Label1)
        Me.Frame8.Controls.Add(Me.cboChild)
        Me.Frame8.ForeColor = System.Drawing.Color.Black
        Me.Frame8.Location = New System.Drawing.Point(10, 12)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(416, 65)
        Me.Frame8.TabIndex = 71
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Select child:"
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(272, 29)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(51, 20)
        Me.txtChild.TabIndex = 68
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(203, 29)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(52, 17)
        Me.lstChild.TabIndex = 67
        Me.lstChild.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(21, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 25)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Child Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(191, 27)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 65
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(18, 622)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(96, 96)
        Me.Picture1.TabIndex = 72
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Picture2
        '
        Me.Picture2.Location = New System.Drawing.Point(253, 611)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(258, 260)
        Me.Picture2.TabIndex = 73
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(642, 595)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Options"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
