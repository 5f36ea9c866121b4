Partial Class frmWeightLength
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeightLength))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dp0Date = New System.Windows.Forms.DateTimePicker
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txt0Weight = New System.Windows.Forms.TextBox
        Me.txt0Height = New System.Windows.Forms.TextBox
        Me.txt0Date = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dp1Date = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt1Weight = New System.Windows.Forms.TextBox
        Me.txt1Height = New System.Windows.Forms.TextBox
        Me.txt1Date = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dp2Date = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt2Weight = New System.Windows.Forms.TextBox
        Me.txt2height = New System.Windows.Forms.TextBox
        Me.txt2Date = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.dp3Date = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt3Weight = New System.Windows.Forms.TextBox
        Me.txt3Height = New System.Windows.Forms.TextBox
        Me.txt3Date = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.dp4Date = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt4Weight = New System.Windows.Forms.TextBox
        Me.txt4Height = New System.Windows.Forms.TextBox
        Me.txt4Date = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.dp5Date = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt5Weight = New System.Windows.Forms.TextBox
        Me.txt5Height = New System.Windows.Forms.TextBox
        Me.txt5Date = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.dp6Date = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt6Weight = New System.Windows.Forms.TextBox
        Me.txt6Height = New System.Windows.Forms.TextBox
        Me.txt6Date = New System.Windows.Forms.TextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.dp7Date = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt7Weight = New System.Windows.Forms.TextBox
        Me.txt7Height = New System.Windows.Forms.TextBox
        Me.txt7Date = New System.Windows.Forms.TextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.dp8Date = New System.Windows.Forms.DateTimePicker
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt8Weight = New System.Windows.Forms.TextBox
        Me.txt8Height = New System.Windows.Forms.TextBox
        Me.txt8Date = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.dp9Date = New System.Windows.Forms.DateTimePicker
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txt9Weight = New System.Windows.Forms.TextBox
        Me.txt9Height = New System.Windows.Forms.TextBox
        Me.txt9Date = New System.Windows.Forms.TextBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.dp10Date = New System.Windows.Forms.DateTimePicker
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txt10Weight = New System.Windows.Forms.TextBox
        Me.txt10Height = New System.Windows.Forms.TextBox
        Me.txt10Date = New System.Windows.Forms.TextBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.dp11Date = New System.Windows.Forms.DateTimePicker
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txt11Weight = New System.Windows.Forms.TextBox
        Me.txt11Height = New System.Windows.Forms.TextBox
        Me.txt11Date = New System.Windows.Forms.TextBox
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.dp12Date = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt12Weight = New System.Windows.Forms.TextBox
        Me.txt12Height = New System.Windows.Forms.TextBox
        Me.txt12Date = New System.Windows.Forms.TextBox
        Me.lblChild = New System.Windows.Forms.Label
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdBirthDelete = New System.Windows.Forms.Button
        Me.cmdBirthNew = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cboWeight = New System.Windows.Forms.ComboBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cboHeight = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(12, 41)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(402, 150)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.dp0Date)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txt0Weight)
        Me.TabPage1.Controls.Add(Me.txt0Height)
        Me.TabPage1.Controls.Add(Me.txt0Date)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(394, 124)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "At Birth"
        '
        'dp0Date
        '
        Me.dp0Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp0Date.Location = New System.Drawing.Point(221, 26)
        Me.dp0Date.Name = "dp0Date"
        Me.dp0Date.Size = New System.Drawing.Size(86, 20)
        Me.dp0Date.TabIndex = 16
        Me.dp0Date.Visible = False
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(87, 82)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(128, 16)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Weight:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(87, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(128, 16)
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "Height:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(87, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(128, 16)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "Date:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt0Weight
        '
        Me.txt0Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt0Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt0Weight.Name = "txt0Weight"
        Me.txt0Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt0Weight.TabIndex = 12
        Me.txt0Weight.Text = "0"
        Me.txt0Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt0Height
        '
        Me.txt0Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt0Height.Location = New System.Drawing.Point(221, 52)
        Me.txt0Height.Name = "txt0Height"
        Me.txt0Height.Size = New System.Drawing.Size(86, 20)
        Me.txt0Height.TabIndex = 11
        Me.txt0Height.Text = "0"
        Me.txt0Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt0Date
        '
        Me.txt0Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt0Date.Location = New System.Drawing.Point(221, 26)
        Me.txt0Date.Name = "txt0Date"
        Me.txt0Date.Size = New System.Drawing.Size(86, 20)
        Me.txt0Date.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.dp1Date)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txt1Weight)
        Me.TabPage2.Controls.Add(Me.txt1Height)
        Me.TabPage2.Controls.Add(Me.txt1Date)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(394, 124)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "1 Month"
        '
        'dp1Date
        '
        Me.dp1Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1Date.Location = New System.Drawing.Point(221, 26)
        Me.dp1Date.Name = "dp1Date"
        Me.dp1Date.Size = New System.Drawing.Size(84, 20)
        Me.dp1Date.TabIndex = 17
        Me.dp1Date.Visible = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(87, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Weight:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(87, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Height:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(87, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Date:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt1Weight
        '
        Me.txt1Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt1Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt1Weight.Name = "txt1Weight"
        Me.txt1Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt1Weight.TabIndex = 12
        Me.txt1Weight.Text = "0"
        Me.txt1Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt1Height
        '
        Me.txt1Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt1Height.Location = New System.Drawing.Point(221, 52)
        Me.txt1Height.Name = "txt1Height"
        Me.txt1Height.Size = New System.Drawing.Size(86, 20)
        Me.txt1Height.TabIndex = 11
        Me.txt1Height.Text = "0"
        Me.txt1Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt1Date
        '
        Me.txt1Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt1Date.Location = New System.Drawing.Point(221, 26)
        Me.txt1Date.Name = "txt1Date"
        Me.txt1Date.Size = New System.Drawing.Size(86, 20)
        Me.txt1Date.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.dp2Date)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.txt2Weight)
        Me.TabPage3.Controls.Add(Me.txt2height)
        Me.TabPage3.Controls.Add(Me.txt2Date)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(394, 124)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "2 Months"
        '
        'dp2Date
        '
        Me.dp2Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2Date.Location = New System.Drawing.Point(221, 26)
        Me.dp2Date.Name = "dp2Date"
        Me.dp2Date.Size = New System.Drawing.Size(84, 20)
        Me.dp2Date.TabIndex = 17
        Me.dp2Date.Visible = False
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(87, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Weight:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(87, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Height:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(87, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt2Weight
        '
        Me.txt2Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt2Weight.Name = "txt2Weight"
        Me.txt2Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt2Weight.TabIndex = 12
        Me.txt2Weight.Text = "0"
        Me.txt2Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt2height
        '
        Me.txt2height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2height.Location = New System.Drawing.Point(221, 52)
        Me.txt2height.Name = "txt2height"
        Me.txt2height.Size = New System.Drawing.Size(86, 20)
        Me.txt2height.TabIndex = 11
        Me.txt2height.Text = "0"
        Me.txt2height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt2Date
        '
        Me.txt2Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Date.Location = New System.Drawing.Point(221, 26)
        Me.txt2Date.Name = "txt2Date"
        Me.txt2Date.Size = New System.Drawing.Size(86, 20)
        Me.txt2Date.TabIndex = 10
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.dp3Date)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.txt3Weight)
        Me.TabPage4.Controls.Add(Me.txt3Height)
        Me.TabPage4.Controls.Add(Me.txt3Date)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(394, 124)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "3 Months"
        '
        'dp3Date
        '
        Me.dp3Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp3Date.Location = New System.Drawing.Point(221, 26)
        Me.dp3Date.Name = "dp3Date"
        Me.dp3Date.Size = New System.Drawing.Size(84, 20)
        Me.dp3Date.TabIndex = 17
        Me.dp3Date.Visible = False
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(87, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Weight:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(87, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 16)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Height:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(87, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3Weight
        '
        Me.txt3Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt3Weight.Name = "txt3Weight"
        Me.txt3Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt3Weight.TabIndex = 12
        Me.txt3Weight.Text = "0"
        Me.txt3Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt3Height
        '
        Me.txt3Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3Height.Location = New System.Drawing.Point(221, 52)
        Me.txt3Height.Name = "txt3Height"
        Me.txt3Height.Size = New System.Drawing.Size(86, 20)
        Me.txt3Height.TabIndex = 11
        Me.txt3Height.Text = "0"
        Me.txt3Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt3Date
        '
        Me.txt3Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3Date.Location = New System.Drawing.Point(221, 26)
        Me.txt3Date.Name = "txt3Date"
        Me.txt3Date.Size = New System.Drawing.Size(86, 20)
        Me.txt3Date.TabIndex = 10
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Silver
        Me.TabPage5.Controls.Add(Me.dp4Date)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.txt4Weight)
        Me.TabPage5.Controls.Add(Me.txt4Height)
        Me.TabPage5.Controls.Add(Me.txt4Date)
        Me.TabPage5.ForeColor = System.Drawing.Color.Black
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(394, 124)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "4 Months"
        '
        'dp4Date
        '
        Me.dp4Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp4Date.Location = New System.Drawing.Point(221, 26)
        Me.dp4Date.Name = "dp4Date"
        Me.dp4Date.Size = New System.Drawing.Size(84, 20)
        Me.dp4Date.TabIndex = 17
        Me.dp4Date.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(87, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 16)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Weight:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(87, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Height:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(87, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 16)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Date:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt4Weight
        '
        Me.txt4Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt4Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt4Weight.Name = "txt4Weight"
        Me.txt4Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt4Weight.TabIndex = 12
        Me.txt4Weight.Text = "0"
        Me.txt4Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt4Height
        '
        Me.txt4Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt4Height.Location = New System.Drawing.Point(221, 52)
        Me.txt4Height.Name = "txt4Height"
        Me.txt4Height.Size = New System.Drawing.Size(86, 20)
        Me.txt4Height.TabIndex = 11
        Me.txt4Height.Text = "0"
        Me.txt4Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt4Date
        '
        Me.txt4Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt4Date.Location = New System.Drawing.Point(221, 26)
        Me.txt4Date.Name = "txt4Date"
        Me.txt4Date.Size = New System.Drawing.Size(86, 20)
        Me.txt4Date.TabIndex = 10
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Silver
        Me.TabPage6.Controls.Add(Me.dp5Date)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.txt5Weight)
        Me.TabPage6.Controls.Add(Me.txt5Height)
        Me.TabPage6.Controls.Add(Me.txt5Date)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(394, 124)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "5 Months"
        '
        'dp5Date
        '
        Me.dp5Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp5Date.Location = New System.Drawing.Point(221, 26)
        Me.dp5Date.Name = "dp5Date"
        Me.dp5Date.Size = New System.Drawing.Size(84, 20)
        Me.dp5Date.TabIndex = 17
        Me.dp5Date.Visible = False
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(87, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Weight:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(87, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Height:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(87, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Date:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt5Weight
        '
        Me.txt5Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt5Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt5Weight.Name = "txt5Weight"
        Me.txt5Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt5Weight.TabIndex = 12
        Me.txt5Weight.Text = "0"
        Me.txt5Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt5Height
        '
        Me.txt5Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt5Height.Location = New System.Drawing.Point(221, 52)
        Me.txt5Height.Name = "txt5Height"
        Me.txt5Height.Size = New System.Drawing.Size(86, 20)
        Me.txt5Height.TabIndex = 11
        Me.txt5Height.Text = "0"
        Me.txt5Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt5Date
        '
        Me.txt5Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt5Date.Location = New System.Drawing.Point(221, 26)
        Me.txt5Date.Name = "txt5Date"
        Me.txt5Date.Size = New System.Drawing.Size(86, 20)
        Me.txt5Date.TabIndex = 10
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Silver
        Me.TabPage7.Controls.Add(Me.dp6Date)
        Me.TabPage7.Controls.Add(Me.Label19)
        Me.TabPage7.Controls.Add(Me.Label20)
        Me.TabPage7.Controls.Add(Me.Label21)
        Me.TabPage7.Controls.Add(Me.txt6Weight)
        Me.TabPage7.Controls.Add(Me.txt6Height)
        Me.TabPage7.Controls.Add(Me.txt6Date)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(394, 124)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "6 Months"
        '
        'dp6Date
        '
        Me.dp6Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp6Date.Location = New System.Drawing.Point(221, 26)
        Me.dp6Date.Name = "dp6Date"
        Me.dp6Date.Size = New System.Drawing.Size(84, 20)
        Me.dp6Date.TabIndex = 17
        Me.dp6Date.Visible = False
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(87, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Weight:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(87, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Height:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(87, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 16)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Date:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt6Weight
        '
        Me.txt6Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt6Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt6Weight.Name = "txt6Weight"
        Me.txt6Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt6Weight.TabIndex = 12
        Me.txt6Weight.Text = "0"
        Me.txt6Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt6Height
        '
        Me.txt6Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt6Height.Location = New System.Drawing.Point(221, 52)
        Me.txt6Height.Name = "txt6Height"
        Me.txt6Height.Size = New System.Drawing.Size(86, 20)
        Me.txt6Height.TabIndex = 11
        Me.txt6Height.Text = "0"
        Me.txt6Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt6Date
        '
        Me.txt6Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt6Date.Location = New System.Drawing.Point(221, 26)
        Me.txt6Date.Name = "txt6Date"
        Me.txt6Date.Size = New System.Drawing.Size(86, 20)
        Me.txt6Date.TabIndex = 10
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.Silver
        Me.TabPage8.Controls.Add(Me.dp7Date)
        Me.TabPage8.Controls.Add(Me.Label22)
        Me.TabPage8.Controls.Add(Me.Label23)
        Me.TabPage8.Controls.Add(Me.Label24)
        Me.TabPage8.Controls.Add(Me.txt7Weight)
        Me.TabPage8.Controls.Add(Me.txt7Height)
        Me.TabPage8.Controls.Add(Me.txt7Date)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(394, 124)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "7 Months"
        '
        'dp7Date
        '
        Me.dp7Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp7Date.Location = New System.Drawing.Point(221, 26)
        Me.dp7Date.Name = "dp7Date"
        Me.dp7Date.Size = New System.Drawing.Size(84, 20)
        Me.dp7Date.TabIndex = 17
        Me.dp7Date.Visible = False
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(87, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 16)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Weight:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(87, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 16)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Height:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(87, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 16)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Date:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt7Weight
        '
        Me.txt7Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt7Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt7Weight.Name = "txt7Weight"
        Me.txt7Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt7Weight.TabIndex = 12
        Me.txt7Weight.Text = "0"
        Me.txt7Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt7Height
        '
        Me.txt7Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt7Height.Location = New System.Drawing.Point(221, 52)
        Me.txt7Height.Name = "txt7Height"
        Me.txt7Height.Size = New System.Drawing.Size(86, 20)
        Me.txt7Height.TabIndex = 11
        Me.txt7Height.Text = "0"
        Me.txt7Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt7Date
        '
        Me.txt7Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt7Date.Location = New System.Drawing.Point(221, 26)
        Me.txt7Date.Name = "txt7Date"
        Me.txt7Date.Size = New System.Drawing.Size(86, 20)
        Me.txt7Date.TabIndex = 10
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.CadetBlue
        Me.TabPage9.Controls.Add(Me.dp8Date)
        Me.TabPage9.Controls.Add(Me.Label25)
        Me.TabPage9.Controls.Add(Me.Label26)
        Me.TabPage9.Controls.Add(Me.Label27)
        Me.TabPage9.Controls.Add(Me.txt8Weight)
        Me.TabPage9.Controls.Add(Me.txt8Height)
        Me.TabPage9.Controls.Add(Me.txt8Date)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(394, 124)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "8 Months"
        '
        'dp8Date
        '
        Me.dp8Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp8Date.Location = New System.Drawing.Point(221, 26)
        Me.dp8Date.Name = "dp8Date"
        Me.dp8Date.Size = New System.Drawing.Size(84, 20)
        Me.dp8Date.TabIndex = 18
        Me.dp8Date.Visible = False
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(87, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 16)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Weight:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(87, 55)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 16)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Height:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(87, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(128, 16)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Date:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt8Weight
        '
        Me.txt8Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt8Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt8Weight.Name = "txt8Weight"
        Me.txt8Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt8Weight.TabIndex = 12
        Me.txt8Weight.Text = "0"
        Me.txt8Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt8Height
        '
        Me.txt8Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt8Height.Location = New System.Drawing.Point(221, 52)
        Me.txt8Height.Name = "txt8Height"
        Me.txt8Height.Size = New System.Drawing.Size(86, 20)
        Me.txt8Height.TabIndex = 11
        Me.txt8Height.Text = "0"
        Me.txt8Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt8Date
        '
        Me.txt8Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt8Date.Location = New System.Drawing.Point(221, 26)
        Me.txt8Date.Name = "txt8Date"
        Me.txt8Date.Size = New System.Drawing.Size(86, 20)
        Me.txt8Date.TabIndex = 10
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Silver
        Me.TabPage10.Controls.Add(Me.dp9Date)
        Me.TabPage10.Controls.Add(Me.Label28)
        Me.TabPage10.Controls.Add(Me.Label29)
        Me.TabPage10.Controls.Add(Me.Label30)
        Me.TabPage10.Controls.Add(Me.txt9Weight)
        Me.TabPage10.Controls.Add(Me.txt9Height)
        Me.TabPage10.Controls.Add(Me.txt9Date)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(394, 124)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "9 Months"
        '
        'dp9Date
        '
        Me.dp9Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp9Date.Location = New System.Drawing.Point(221, 26)
        Me.dp9Date.Name = "dp9Date"
        Me.dp9Date.Size = New System.Drawing.Size(84, 20)
        Me.dp9Date.TabIndex = 17
        Me.dp9Date.Visible = False
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(87, 82)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 16)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "Weight:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(87, 55)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(128, 16)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "Height:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(87, 30)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 16)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Date:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt9Weight
        '
        Me.txt9Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt9Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt9Weight.Name = "txt9Weight"
        Me.txt9Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt9Weight.TabIndex = 12
        Me.txt9Weight.Text = "0"
        Me.txt9Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt9Height
        '
        Me.txt9Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt9Height.Location = New System.Drawing.Point(221, 52)
        Me.txt9Height.Name = "txt9Height"
        Me.txt9Height.Size = New System.Drawing.Size(86, 20)
        Me.txt9Height.TabIndex = 11
        Me.txt9Height.Text = "0"
        Me.txt9Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt9Date
        '
        Me.txt9Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt9Date.Location = New System.Drawing.Point(221, 26)
        Me.txt9Date.Name = "txt9Date"
        Me.txt9Date.Size = New System.Drawing.Size(86, 20)
        Me.txt9Date.TabIndex = 10
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.Silver
        Me.TabPage11.Controls.Add(Me.dp10Date)
        Me.TabPage11.Controls.Add(Me.Label31)
        Me.TabPage11.Controls.Add(Me.Label32)
        Me.TabPage11.Controls.Add(Me.Label33)
        Me.TabPage11.Controls.Add(Me.txt10Weight)
        Me.TabPage11.Controls.Add(Me.txt10Height)
        Me.TabPage11.Controls.Add(Me.txt10Date)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(394, 124)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "10 Months"
        '
        'dp10Date
        '
        Me.dp10Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp10Date.Location = New System.Drawing.Point(221, 26)
        Me.dp10Date.Name = "dp10Date"
        Me.dp10Date.Size = New System.Drawing.Size(84, 20)
        Me.dp10Date.TabIndex = 17
        Me.dp10Date.Visible = False
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(87, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(128, 16)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "Weight:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(87, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(128, 16)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Height:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(87, 30)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 16)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Date:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt10Weight
        '
        Me.txt10Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt10Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt10Weight.Name = "txt10Weight"
        Me.txt10Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt10Weight.TabIndex = 12
        Me.txt10Weight.Text = "0"
        Me.txt10Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt10Height
        '
        Me.txt10Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt10Height.Location = New System.Drawing.Point(221, 52)
        Me.txt10Height.Name = "txt10Height"
        Me.txt10Height.Size = New System.Drawing.Size(86, 20)
        Me.txt10Height.TabIndex = 11
        Me.txt10Height.Text = "0"
        Me.txt10Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt10Date
        '
        Me.txt10Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt10Date.Location = New System.Drawing.Point(221, 26)
        Me.txt10Date.Name = "txt10Date"
        Me.txt10Date.Size = New System.Drawing.Size(86, 20)
        Me.txt10Date.TabIndex = 10
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.Silver
        Me.TabPage12.Controls.Add(Me.dp11Date)
        Me.TabPage12.Controls.Add(Me.Label34)
        Me.TabPage12.Controls.Add(Me.Label35)
        Me.TabPage12.Controls.Add(Me.Label36)
        Me.TabPage12.Controls.Add(Me.txt11Weight)
        Me.TabPage12.Controls.Add(Me.txt11Height)
        Me.TabPage12.Controls.Add(Me.txt11Date)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(394, 124)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "11 Months"
        '
        'dp11Date
        '
        Me.dp11Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp11Date.Location = New System.Drawing.Point(221, 26)
        Me.dp11Date.Name = "dp11Date"
        Me.dp11Date.Size = New System.Drawing.Size(84, 20)
        Me.dp11Date.TabIndex = 17
        Me.dp11Date.Visible = False
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(87, 82)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(128, 16)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "Weight:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(87, 55)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 16)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "Height:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(87, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(128, 16)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "Date:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt11Weight
        '
        Me.txt11Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt11Weight.Location = New System.Drawing.Point(221, 78)
        Me.txt11Weight.Name = "txt11Weight"
        Me.txt11Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt11Weight.TabIndex = 12
        Me.txt11Weight.Text = "0"
        Me.txt11Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt11Height
        '
        Me.txt11Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt11Height.Location = New System.Drawing.Point(221, 52)
        Me.txt11Height.Name = "txt11Height"
        Me.txt11Height.Size = New System.Drawing.Size(86, 20)
        Me.txt11Height.TabIndex = 11
        Me.txt11Height.Text = "0"
        Me.txt11Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt11Date
        '
        Me.txt11Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt11Date.Location = New System.Drawing.Point(221, 26)
        Me.txt11Date.Name = "txt11Date"
        Me.txt11Date.Size = New System.Drawing.Size(86, 20)
        Me.txt11Date.TabIndex = 10
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.Silver
        Me.TabPage13.Controls.Add(Me.dp12Date)
        Me.TabPage13.Controls.Add(Me.Label3)
        Me.TabPage13.Controls.Add(Me.Label2)
        Me.TabPage13.Controls.Add(Me.Label1)
        Me.TabPage13.Controls.Add(Me.txt12Weight)
        Me.TabPage13.Controls.Add(Me.txt12Height)
        Me.TabPage13.Controls.Add(Me.txt12Date)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(394, 124)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "12 Months"
        '
        'dp12Date
        '
        Me.dp12Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp12Date.Location = New System.Drawing.Point(222, 28)
        Me.dp12Date.Name = "dp12Date"
        Me.dp12Date.Size = New System.Drawing.Size(84, 20)
        Me.dp12Date.TabIndex = 17
        Me.dp12Date.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(88, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Weight:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(88, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Height:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(88, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt12Weight
        '
        Me.txt12Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt12Weight.Location = New System.Drawing.Point(222, 80)
        Me.txt12Weight.Name = "txt12Weight"
        Me.txt12Weight.Size = New System.Drawing.Size(86, 20)
        Me.txt12Weight.TabIndex = 6
        Me.txt12Weight.Text = "0"
        Me.txt12Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt12Height
        '
        Me.txt12Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt12Height.Location = New System.Drawing.Point(222, 54)
        Me.txt12Height.Name = "txt12Height"
        Me.txt12Height.Size = New System.Drawing.Size(86, 20)
        Me.txt12Height.TabIndex = 5
        Me.txt12Height.Text = "0"
        Me.txt12Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt12Date
        '
        Me.txt12Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt12Date.Location = New System.Drawing.Point(222, 32)
        Me.txt12Date.Name = "txt12Date"
        Me.txt12Date.Size = New System.Drawing.Size(86, 20)
        Me.txt12Date.TabIndex = 4
        '
        'lblChild
        '
        Me.lblChild.BackColor = System.Drawing.Color.Transparent
        Me.lblChild.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChild.ForeColor = System.Drawing.Color.Black
        Me.lblChild.Location = New System.Drawing.Point(91, 16)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChild.Size = New System.Drawing.Size(117, 17)
        Me.lblChild.TabIndex = 71
        Me.lblChild.Text = "Child Name:"
        Me.lblChild.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(303, 13)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 70
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(228, 12)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 69
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(215, 11)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 68
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(384, 249)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 74
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdBirthDelete
        '
        Me.cmdBirthDelete.Image = CType(resources.GetObject("cmdBirthDelete.Image"), System.Drawing.Image)
        Me.cmdBirthDelete.Location = New System.Drawing.Point(44, 249)
        Me.cmdBirthDelete.Name = "cmdBirthDelete"
        Me.cmdBirthDelete.Size = New System.Drawing.Size(30, 27)
        Me.cmdBirthDelete.TabIndex = 73
        Me.cmdBirthDelete.UseVisualStyleBackColor = True
        '
        'cmdBirthNew
        '
        Me.cmdBirthNew.Image = CType(resources.GetObject("cmdBirthNew.Image"), System.Drawing.Image)
        Me.cmdBirthNew.Location = New System.Drawing.Point(14, 249)
        Me.cmdBirthNew.Name = "cmdBirthNew"
        Me.cmdBirthNew.Size = New System.Drawing.Size(30, 27)
        Me.cmdBirthNew.TabIndex = 72
        Me.cmdBirthNew.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.cboWeight)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(13, 195)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(194, 48)
        Me.Frame1.TabIndex = 75
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Weight Dimension:"
        '
        'cboWeight
        '
        Me.cboWeight.FormattingEnabled = True
        Me.cboWeight.Location = New System.Drawing.Point(62, 21)
        Me.cboWeight.Name = "cboWeight"
        Me.cboWeight.Size = New System.Drawing.Size(115, 21)
        Me.cboWeight.Sorted = True
        Me.cboWeight.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cboHeight)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(220, 195)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(194, 48)
        Me.Frame2.TabIndex = 76
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Height Dimension:"
        '
        'cboHeight
        '
        Me.cboHeight.FormattingEnabled = True
        Me.cboHeight.Location = New System.Drawing.Point(63, 20)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Size = New System.Drawing.Size(115, 21)
        Me.cboHeight.Sorted = True
        Me.cboHeight.TabIndex = 0
        '
        'frmWeightLength
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(424, 283)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdBirthDelete)
        Me.Controls.Add(Me.cmdBirthNew)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWeightLength"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Weight / Height"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
