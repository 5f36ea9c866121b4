<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBirth
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtBirthTime As System.Windows.Forms.TextBox
	Public WithEvents txtHospitalTime As System.Windows.Forms.TextBox
	Public WithEvents txtTimeLabour As System.Windows.Forms.TextBox
	Public WithEvents txtBirthDate As System.Windows.Forms.TextBox
	Public WithEvents txtHospitalDate As System.Windows.Forms.TextBox
	Public WithEvents txtDateLabour As System.Windows.Forms.TextBox
	Public WithEvents txtLabourStart As System.Windows.Forms.TextBox
	Public WithEvents txtLabourSymp As System.Windows.Forms.TextBox
	Public WithEvents txtMetBy As System.Windows.Forms.TextBox
	Public WithEvents txtLabourDur As System.Windows.Forms.TextBox
	Public WithEvents cboLabourDur As System.Windows.Forms.ComboBox
	Public WithEvents chkBoy As System.Windows.Forms.CheckBox
	Public WithEvents chkGirl As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtHairColor As System.Windows.Forms.TextBox
	Public WithEvents txtEyeColor As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents txtWeight As System.Windows.Forms.TextBox
	Public WithEvents cboWeightDim As System.Windows.Forms.ComboBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents txtHeight As System.Windows.Forms.TextBox
	Public WithEvents cboHeightDim As System.Windows.Forms.ComboBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteBirth As System.Windows.Forms.Button
    Friend WithEvents cmdNewCategory As System.Windows.Forms.Button
    Friend WithEvents dpTimeLabour As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpDateLabour As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpBirthTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpBirthDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpHospitalTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpHospitalDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents txtNotes As System.Windows.Forms.TextBox
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents txtDoctor As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents txtHospitalName As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents txtNurse As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents picHospital As System.Windows.Forms.PictureBox
    Friend WithEvents cmdShowPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBirth))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDeleteBirth = New System.Windows.Forms.Button()
        Me.cmdNewCategory = New System.Windows.Forms.Button()
        Me.cmdShowPic = New System.Windows.Forms.Button()
        Me.cmdPastePic = New System.Windows.Forms.Button()
        Me.cmdCopyPic = New System.Windows.Forms.Button()
        Me.cmdDeletePic = New System.Windows.Forms.Button()
        Me.cmdNewPic = New System.Windows.Forms.Button()
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.dpBirthTime = New System.Windows.Forms.DateTimePicker()
        Me.dpBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.dpHospitalTime = New System.Windows.Forms.DateTimePicker()
        Me.dpHospitalDate = New System.Windows.Forms.DateTimePicker()
        Me.dpTimeLabour = New System.Windows.Forms.DateTimePicker()
        Me.dpDateLabour = New System.Windows.Forms.DateTimePicker()
        Me.txtBirthTime = New System.Windows.Forms.TextBox()
        Me.txtHospitalTime = New System.Windows.Forms.TextBox()
        Me.txtTimeLabour = New System.Windows.Forms.TextBox()
        Me.txtBirthDate = New System.Windows.Forms.TextBox()
        Me.txtHospitalDate = New System.Windows.Forms.TextBox()
        Me.txtDateLabour = New System.Windows.Forms.TextBox()
        Me.txtLabourStart = New System.Windows.Forms.TextBox()
        Me.txtLabourSymp = New System.Windows.Forms.TextBox()
        Me.txtMetBy = New System.Windows.Forms.TextBox()
        Me.txtLabourDur = New System.Windows.Forms.TextBox()
        Me.cboLabourDur = New System.Windows.Forms.ComboBox()
        Me.chkBoy = New System.Windows.Forms.CheckBox()
        Me.chkGirl = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.txtHairColor = New System.Windows.Forms.TextBox()
        Me.txtEyeColor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.cboWeightDim = New System.Windows.Forms.ComboBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.cboHeightDim = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.picHospital = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtNurse = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDoctor = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtHospitalName = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHospital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdDeleteBirth
        '
        Me.cmdDeleteBirth.Image = CType(resources.GetObject("cmdDeleteBirth.Image"), System.Drawing.Image)
        Me.cmdDeleteBirth.Location = New System.Drawing.Point(379, 467)
        Me.cmdDeleteBirth.Name = "cmdDeleteBirth"
        Me.cmdDeleteBirth.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteBirth.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.cmdDeleteBirth, "Delete selected Item record")
        Me.cmdDeleteBirth.UseVisualStyleBackColor = True
        '
        'cmdNewCategory
        '
        Me.cmdNewCategory.Image = CType(resources.GetObject("cmdNewCategory.Image"), System.Drawing.Image)
        Me.cmdNewCategory.Location = New System.Drawing.Point(350, 467)
        Me.cmdNewCategory.Name = "cmdNewCategory"
        Me.cmdNewCategory.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewCategory.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cmdNewCategory, "Make a new Item record")
        Me.cmdNewCategory.UseVisualStyleBackColor = True
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.Location = New System.Drawing.Point(184, 417)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPic.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.cmdShowPic, "Show picture in natural size")
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(184, 395)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.cmdPastePic, "Paste a Picture from the Clipboard")
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(184, 373)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.cmdCopyPic, "Copy this Picture")
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(184, 351)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cmdDeletePic, "Delete this Picture")
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(184, 330)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.cmdNewPic, "Read Picture from disk")
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.Tab1.Location = New System.Drawing.Point(11, 39)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(508, 523)
        Me.Tab1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.cmdHelp)
        Me.TabPage1.Controls.Add(Me.cmdDeleteBirth)
        Me.TabPage1.Controls.Add(Me.cmdNewCategory)
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Controls.Add(Me.Frame5)
        Me.TabPage1.Controls.Add(Me.Frame6)
        Me.TabPage1.Controls.Add(Me.Frame7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(500, 497)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "The Birth"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(354, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(142, 139)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(467, 467)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 42
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Silver
        Me.Frame1.Controls.Add(Me.dpBirthTime)
        Me.Frame1.Controls.Add(Me.dpBirthDate)
        Me.Frame1.Controls.Add(Me.dpHospitalTime)
        Me.Frame1.Controls.Add(Me.dpHospitalDate)
        Me.Frame1.Controls.Add(Me.dpTimeLabour)
        Me.Frame1.Controls.Add(Me.dpDateLabour)
        Me.Frame1.Controls.Add(Me.txtBirthTime)
        Me.Frame1.Controls.Add(Me.txtHospitalTime)
        Me.Frame1.Controls.Add(Me.txtTimeLabour)
        Me.Frame1.Controls.Add(Me.txtBirthDate)
        Me.Frame1.Controls.Add(Me.txtHospitalDate)
        Me.Frame1.Controls.Add(Me.txtDateLabour)
        Me.Frame1.Controls.Add(Me.txtLabourStart)
        Me.Frame1.Controls.Add(Me.txtLabourSymp)
        Me.Frame1.Controls.Add(Me.txtMetBy)
        Me.Frame1.Controls.Add(Me.txtLabourDur)
        Me.Frame1.Controls.Add(Me.cboLabourDur)
        Me.Frame1.Controls.Add(Me.chkBoy)
        Me.Frame1.Controls.Add(Me.chkGirl)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(9, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(337, 486)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        '
        'dpBirthTime
        '
        Me.dpBirthTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpBirthTime.Location = New System.Drawing.Point(128, 431)
        Me.dpBirthTime.Name = "dpBirthTime"
        Me.dpBirthTime.Size = New System.Drawing.Size(81, 20)
        Me.dpBirthTime.TabIndex = 38
        Me.dpBirthTime.Visible = False
        '
        'dpBirthDate
        '
        Me.dpBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dpBirthDate.Location = New System.Drawing.Point(128, 407)
        Me.dpBirthDate.Name = "dpBirthDate"
        Me.dpBirthDate.Size = New System.Drawing.Size(81, 20)
        Me.dpBirthDate.TabIndex = 37
        Me.dpBirthDate.Visible = False
        '
        'dpHospitalTime
        '
        Me.dpHospitalTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpHospitalTime.Location = New System.Drawing.Point(128, 247)
        Me.dpHospitalTime.Name = "dpHospitalTime"
        Me.dpHospitalTime.Size = New System.Drawing.Size(81, 20)
        Me.dpHospitalTime.TabIndex = 36
        Me.dpHospitalTime.Visible = False
        '
        'dpHospitalDate
        '
        Me.dpHospitalDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dpHospitalDate.Location = New System.Drawing.Point(127, 223)
        Me.dpHospitalDate.Name = "dpHospitalDate"
        Me.dpHospitalDate.Size = New System.Drawing.Size(81, 20)
        Me.dpHospitalDate.TabIndex = 35
        Me.dpHospitalDate.Visible = False
        '
        'dpTimeLabour
        '
        Me.dpTimeLabour.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpTimeLabour.Location = New System.Drawing.Point(129, 48)
        Me.dpTimeLabour.Name = "dpTimeLabour"
        Me.dpTimeLabour.ShowUpDown = True
        Me.dpTimeLabour.Size = New System.Drawing.Size(80, 20)
        Me.dpTimeLabour.TabIndex = 34
        Me.dpTimeLabour.Visible = False
        '
        'dpDateLabour
        '
        Me.dpDateLabour.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dpDateLabour.Location = New System.Drawing.Point(128, 24)
        Me.dpDateLabour.Name = "dpDateLabour"
        Me.dpDateLabour.Size = New System.Drawing.Size(81, 20)
        Me.dpDateLabour.TabIndex = 33
        Me.dpDateLabour.Visible = False
        '
        'txtBirthTime
        '
        Me.txtBirthTime.AcceptsReturn = True
        Me.txtBirthTime.BackColor = System.Drawing.Color.White
        Me.txtBirthTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthTime.Location = New System.Drawing.Point(128, 431)
        Me.txtBirthTime.MaxLength = 0
        Me.txtBirthTime.Name = "txtBirthTime"
        Me.txtBirthTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthTime.Size = New System.Drawing.Size(81, 20)
        Me.txtBirthTime.TabIndex = 18
        Me.txtBirthTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHospitalTime
        '
        Me.txtHospitalTime.AcceptsReturn = True
        Me.txtHospitalTime.BackColor = System.Drawing.Color.White
        Me.txtHospitalTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospitalTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHospitalTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHospitalTime.Location = New System.Drawing.Point(127, 247)
        Me.txtHospitalTime.MaxLength = 0
        Me.txtHospitalTime.Name = "txtHospitalTime"
        Me.txtHospitalTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHospitalTime.Size = New System.Drawing.Size(81, 20)
        Me.txtHospitalTime.TabIndex = 17
        Me.txtHospitalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTimeLabour
        '
        Me.txtTimeLabour.AcceptsReturn = True
        Me.txtTimeLabour.BackColor = System.Drawing.Color.White
        Me.txtTimeLabour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimeLabour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeLabour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeLabour.Location = New System.Drawing.Point(128, 48)
        Me.txtTimeLabour.MaxLength = 0
        Me.txtTimeLabour.Name = "txtTimeLabour"
        Me.txtTimeLabour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeLabour.Size = New System.Drawing.Size(81, 20)
        Me.txtTimeLabour.TabIndex = 16
        Me.txtTimeLabour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBirthDate
        '
        Me.txtBirthDate.AcceptsReturn = True
        Me.txtBirthDate.BackColor = System.Drawing.Color.White
        Me.txtBirthDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirthDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthDate.Location = New System.Drawing.Point(128, 407)
        Me.txtBirthDate.MaxLength = 0
        Me.txtBirthDate.Name = "txtBirthDate"
        Me.txtBirthDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthDate.Size = New System.Drawing.Size(81, 20)
        Me.txtBirthDate.TabIndex = 15
        Me.txtBirthDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHospitalDate
        '
        Me.txtHospitalDate.AcceptsReturn = True
        Me.txtHospitalDate.BackColor = System.Drawing.Color.White
        Me.txtHospitalDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospitalDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHospitalDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHospitalDate.Location = New System.Drawing.Point(127, 223)
        Me.txtHospitalDate.MaxLength = 0
        Me.txtHospitalDate.Name = "txtHospitalDate"
        Me.txtHospitalDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHospitalDate.Size = New System.Drawing.Size(81, 20)
        Me.txtHospitalDate.TabIndex = 14
        Me.txtHospitalDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDateLabour
        '
        Me.txtDateLabour.AcceptsReturn = True
        Me.txtDateLabour.BackColor = System.Drawing.Color.White
        Me.txtDateLabour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateLabour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDateLabour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDateLabour.Location = New System.Drawing.Point(128, 24)
        Me.txtDateLabour.MaxLength = 0
        Me.txtDateLabour.Name = "txtDateLabour"
        Me.txtDateLabour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateLabour.Size = New System.Drawing.Size(81, 20)
        Me.txtDateLabour.TabIndex = 13
        Me.txtDateLabour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLabourStart
        '
        Me.txtLabourStart.AcceptsReturn = True
        Me.txtLabourStart.BackColor = System.Drawing.Color.White
        Me.txtLabourStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabourStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLabourStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLabourStart.Location = New System.Drawing.Point(128, 74)
        Me.txtLabourStart.MaxLength = 0
        Me.txtLabourStart.Multiline = True
        Me.txtLabourStart.Name = "txtLabourStart"
        Me.txtLabourStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLabourStart.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLabourStart.Size = New System.Drawing.Size(201, 66)
        Me.txtLabourStart.TabIndex = 12
        '
        'txtLabourSymp
        '
        Me.txtLabourSymp.AcceptsReturn = True
        Me.txtLabourSymp.BackColor = System.Drawing.Color.White
        Me.txtLabourSymp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabourSymp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLabourSymp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLabourSymp.Location = New System.Drawing.Point(128, 146)
        Me.txtLabourSymp.MaxLength = 0
        Me.txtLabourSymp.Multiline = True
        Me.txtLabourSymp.Name = "txtLabourSymp"
        Me.txtLabourSymp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLabourSymp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLabourSymp.Size = New System.Drawing.Size(201, 71)
        Me.txtLabourSymp.TabIndex = 11
        '
        'txtMetBy
        '
        Me.txtMetBy.AcceptsReturn = True
        Me.txtMetBy.BackColor = System.Drawing.Color.White
        Me.txtMetBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMetBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMetBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMetBy.Location = New System.Drawing.Point(127, 281)
        Me.txtMetBy.MaxLength = 0
        Me.txtMetBy.Multiline = True
        Me.txtMetBy.Name = "txtMetBy"
        Me.txtMetBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMetBy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMetBy.Size = New System.Drawing.Size(202, 87)
        Me.txtMetBy.TabIndex = 10
        '
        'txtLabourDur
        '
        Me.txtLabourDur.AcceptsReturn = True
        Me.txtLabourDur.BackColor = System.Drawing.Color.White
        Me.txtLabourDur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabourDur.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLabourDur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLabourDur.Location = New System.Drawing.Point(128, 375)
        Me.txtLabourDur.MaxLength = 0
        Me.txtLabourDur.Name = "txtLabourDur"
        Me.txtLabourDur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLabourDur.Size = New System.Drawing.Size(65, 20)
        Me.txtLabourDur.TabIndex = 9
        Me.txtLabourDur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLabourDur
        '
        Me.cboLabourDur.BackColor = System.Drawing.Color.White
        Me.cboLabourDur.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLabourDur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLabourDur.Location = New System.Drawing.Point(200, 375)
        Me.cboLabourDur.Name = "cboLabourDur"
        Me.cboLabourDur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLabourDur.Size = New System.Drawing.Size(81, 21)
        Me.cboLabourDur.TabIndex = 8
        '
        'chkBoy
        '
        Me.chkBoy.BackColor = System.Drawing.Color.Transparent
        Me.chkBoy.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBoy.ForeColor = System.Drawing.Color.Black
        Me.chkBoy.Location = New System.Drawing.Point(245, 412)
        Me.chkBoy.Name = "chkBoy"
        Me.chkBoy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBoy.Size = New System.Drawing.Size(80, 17)
        Me.chkBoy.TabIndex = 7
        Me.chkBoy.Text = "Boy"
        Me.chkBoy.UseVisualStyleBackColor = False
        '
        'chkGirl
        '
        Me.chkGirl.BackColor = System.Drawing.Color.Transparent
        Me.chkGirl.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGirl.ForeColor = System.Drawing.Color.Black
        Me.chkGirl.Location = New System.Drawing.Point(245, 436)
        Me.chkGirl.Name = "chkGirl"
        Me.chkGirl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGirl.Size = New System.Drawing.Size(71, 17)
        Me.chkGirl.TabIndex = 6
        Me.chkGirl.Text = "Girl"
        Me.chkGirl.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(117, 17)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Date Of Labour:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(117, 17)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Time Of Labour:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(117, 47)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Where did labour start:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(117, 45)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Symptons:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(117, 24)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Went to Hospital date:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 247)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(117, 25)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Went to Hospital time:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(5, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(117, 39)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Was Met By:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 380)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Labour Duration:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 407)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(117, 17)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Date Of Birth:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 434)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(117, 17)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Time Of Birth:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Silver
        Me.Frame5.Controls.Add(Me.txtHairColor)
        Me.Frame5.Controls.Add(Me.txtEyeColor)
        Me.Frame5.Controls.Add(Me.Label12)
        Me.Frame5.Controls.Add(Me.Label13)
        Me.Frame5.ForeColor = System.Drawing.Color.White
        Me.Frame5.Location = New System.Drawing.Point(352, 159)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(142, 89)
        Me.Frame5.TabIndex = 30
        Me.Frame5.TabStop = False
        '
        'txtHairColor
        '
        Me.txtHairColor.AcceptsReturn = True
        Me.txtHairColor.BackColor = System.Drawing.Color.White
        Me.txtHairColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHairColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHairColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHairColor.Location = New System.Drawing.Point(8, 64)
        Me.txtHairColor.MaxLength = 0
        Me.txtHairColor.Name = "txtHairColor"
        Me.txtHairColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHairColor.Size = New System.Drawing.Size(120, 20)
        Me.txtHairColor.TabIndex = 32
        Me.txtHairColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEyeColor
        '
        Me.txtEyeColor.AcceptsReturn = True
        Me.txtEyeColor.BackColor = System.Drawing.Color.White
        Me.txtEyeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEyeColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEyeColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEyeColor.Location = New System.Drawing.Point(8, 24)
        Me.txtEyeColor.MaxLength = 0
        Me.txtEyeColor.Name = "txtEyeColor"
        Me.txtEyeColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEyeColor.Size = New System.Drawing.Size(120, 20)
        Me.txtEyeColor.TabIndex = 31
        Me.txtEyeColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(110, 17)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Eye Color:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(110, 17)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Hair Color:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Silver
        Me.Frame6.Controls.Add(Me.txtWeight)
        Me.Frame6.Controls.Add(Me.cboWeightDim)
        Me.Frame6.ForeColor = System.Drawing.Color.Black
        Me.Frame6.Location = New System.Drawing.Point(354, 276)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(140, 65)
        Me.Frame6.TabIndex = 35
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Baby Weight:"
        '
        'txtWeight
        '
        Me.txtWeight.AcceptsReturn = True
        Me.txtWeight.BackColor = System.Drawing.Color.White
        Me.txtWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWeight.Location = New System.Drawing.Point(16, 32)
        Me.txtWeight.MaxLength = 0
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWeight.Size = New System.Drawing.Size(58, 20)
        Me.txtWeight.TabIndex = 37
        Me.txtWeight.Text = "0"
        Me.txtWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWeightDim
        '
        Me.cboWeightDim.BackColor = System.Drawing.Color.White
        Me.cboWeightDim.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboWeightDim.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboWeightDim.Location = New System.Drawing.Point(80, 32)
        Me.cboWeightDim.Name = "cboWeightDim"
        Me.cboWeightDim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboWeightDim.Size = New System.Drawing.Size(54, 21)
        Me.cboWeightDim.TabIndex = 36
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.Silver
        Me.Frame7.Controls.Add(Me.txtHeight)
        Me.Frame7.Controls.Add(Me.cboHeightDim)
        Me.Frame7.ForeColor = System.Drawing.Color.Black
        Me.Frame7.Location = New System.Drawing.Point(352, 365)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(142, 73)
        Me.Frame7.TabIndex = 39
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Baby Height:"
        '
        'txtHeight
        '
        Me.txtHeight.AcceptsReturn = True
        Me.txtHeight.BackColor = System.Drawing.Color.White
        Me.txtHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeight.Location = New System.Drawing.Point(16, 29)
        Me.txtHeight.MaxLength = 0
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeight.Size = New System.Drawing.Size(58, 20)
        Me.txtHeight.TabIndex = 41
        Me.txtHeight.Text = "0"
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboHeightDim
        '
        Me.cboHeightDim.BackColor = System.Drawing.Color.White
        Me.cboHeightDim.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHeightDim.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHeightDim.Location = New System.Drawing.Point(79, 29)
        Me.cboHeightDim.Name = "cboHeightDim"
        Me.cboHeightDim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHeightDim.Size = New System.Drawing.Size(57, 21)
        Me.cboHeightDim.TabIndex = 40
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(500, 497)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "On The Hospital/Clinic"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.cmdShowPic)
        Me.GroupBox1.Controls.Add(Me.cmdPastePic)
        Me.GroupBox1.Controls.Add(Me.cmdCopyPic)
        Me.GroupBox1.Controls.Add(Me.cmdDeletePic)
        Me.GroupBox1.Controls.Add(Me.cmdNewPic)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.picHospital)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtNurse)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtDoctor)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtHospitalName)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(466, 454)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 319)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(129, 129)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 54
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(25, 197)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(185, 18)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "Hospital/Clinic Picture:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picHospital
        '
        Me.picHospital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHospital.Location = New System.Drawing.Point(216, 197)
        Me.picHospital.Name = "picHospital"
        Me.picHospital.Size = New System.Drawing.Size(239, 242)
        Me.picHospital.TabIndex = 47
        Me.picHospital.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(25, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(185, 18)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Nurse(s) Name(s):"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNurse
        '
        Me.txtNurse.AcceptsReturn = True
        Me.txtNurse.BackColor = System.Drawing.Color.White
        Me.txtNurse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNurse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNurse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNurse.Location = New System.Drawing.Point(216, 71)
        Me.txtNurse.MaxLength = 100
        Me.txtNurse.Multiline = True
        Me.txtNurse.Name = "txtNurse"
        Me.txtNurse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNurse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNurse.Size = New System.Drawing.Size(244, 110)
        Me.txtNurse.TabIndex = 45
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(25, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(185, 18)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Doctor/Midwife Name:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDoctor
        '
        Me.txtDoctor.AcceptsReturn = True
        Me.txtDoctor.BackColor = System.Drawing.Color.White
        Me.txtDoctor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDoctor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDoctor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDoctor.Location = New System.Drawing.Point(216, 45)
        Me.txtDoctor.MaxLength = 100
        Me.txtDoctor.Name = "txtDoctor"
        Me.txtDoctor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDoctor.Size = New System.Drawing.Size(244, 20)
        Me.txtDoctor.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(25, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(185, 18)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Hospital/Clinic Name:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtHospitalName
        '
        Me.txtHospitalName.AcceptsReturn = True
        Me.txtHospitalName.BackColor = System.Drawing.Color.White
        Me.txtHospitalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospitalName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHospitalName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHospitalName.Location = New System.Drawing.Point(216, 19)
        Me.txtHospitalName.MaxLength = 100
        Me.txtHospitalName.Name = "txtHospitalName"
        Me.txtHospitalName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHospitalName.Size = New System.Drawing.Size(244, 20)
        Me.txtHospitalName.TabIndex = 41
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.txtNotes)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(500, 497)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Birth Notes"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotes.Location = New System.Drawing.Point(18, 20)
        Me.txtNotes.MaxLength = 0
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(465, 457)
        Me.txtNotes.TabIndex = 44
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(312, 15)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 1
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(325, 16)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 2
        Me.lstChild.Visible = False
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(400, 17)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 3
        Me.txtChild.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(188, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(117, 17)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Child Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(16, 32)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(465, 457)
        Me.TextBox1.TabIndex = 43
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmBirth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(526, 569)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Tab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, -8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBirth"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "The Birth"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHospital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
