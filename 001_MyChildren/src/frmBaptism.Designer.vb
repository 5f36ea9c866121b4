<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBaptism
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
    Public WithEvents txtTime As System.Windows.Forms.TextBox
    Public WithEvents Date1 As System.Windows.Forms.TextBox
    Public WithEvents txtMinister As System.Windows.Forms.TextBox
    Public WithEvents txtWhere As System.Windows.Forms.TextBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public Cmd1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents txtGoodMother As System.Windows.Forms.TextBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents txtAttendee As System.Windows.Forms.TextBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents txtGifts As System.Windows.Forms.TextBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents txtNotes As System.Windows.Forms.TextBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents txtGotName As System.Windows.Forms.TextBox
    Public WithEvents txtChosenBy As System.Windows.Forms.TextBox
    Public WithEvents txtNamed As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents Tab1 As System.Windows.Forms.TabControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBaptism))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdShowPic = New System.Windows.Forms.Button
        Me.cmdPastePic = New System.Windows.Forms.Button
        Me.cmdCopyPic = New System.Windows.Forms.Button
        Me.cmdDeletePic = New System.Windows.Forms.Button
        Me.cmdNewPic = New System.Windows.Forms.Button
        Me.cmdDeleteBaptism = New System.Windows.Forms.Button
        Me.cmdNewBaptism = New System.Windows.Forms.Button
        Me.cmdShowBapPic = New System.Windows.Forms.Button
        Me.cmdPasteBapPic = New System.Windows.Forms.Button
        Me.cmdCopyBapPic = New System.Windows.Forms.Button
        Me.cmdDeleteBapPic = New System.Windows.Forms.Button
        Me.cmdLoadBapPic = New System.Windows.Forms.Button
        Me.cmdDeletePicture = New System.Windows.Forms.Button
        Me.cmdNewPicture = New System.Windows.Forms.Button
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.dpTime = New System.Windows.Forms.DateTimePicker
        Me.dpDate1 = New System.Windows.Forms.DateTimePicker
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.Date1 = New System.Windows.Forms.TextBox
        Me.txtMinister = New System.Windows.Forms.TextBox
        Me.txtWhere = New System.Windows.Forms.TextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtGoodMother = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtAttendee = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.txtGifts = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.txtGotName = New System.Windows.Forms.TextBox
        Me.txtChosenBy = New System.Windows.Forms.TextBox
        Me.txtNamed = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmdLoadAll = New System.Windows.Forms.Button
        Me.List3 = New System.Windows.Forms.ListBox
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me.cmdLoadReceipt = New System.Windows.Forms.Button
        Me.txtPictureNote = New System.Windows.Forms.TextBox
        Me.txtType = New System.Windows.Forms.TextBox
        Me.chkInDatabase = New System.Windows.Forms.CheckBox
        Me.txtPicturePath = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dpPicDate = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPicDate = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPicName = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.Location = New System.Drawing.Point(591, 316)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPic.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.cmdShowPic, "Show picture in natural size")
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(591, 294)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.cmdPastePic, "Paste a Picture from the Clipboard")
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(591, 272)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.cmdCopyPic, "Copy this Picture")
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(591, 250)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.cmdDeletePic, "Delete this Picture")
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(591, 229)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.cmdNewPic, "Read Picture from disk")
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'cmdDeleteBaptism
        '
        Me.cmdDeleteBaptism.Image = CType(resources.GetObject("cmdDeleteBaptism.Image"), System.Drawing.Image)
        Me.cmdDeleteBaptism.Location = New System.Drawing.Point(44, 535)
        Me.cmdDeleteBaptism.Name = "cmdDeleteBaptism"
        Me.cmdDeleteBaptism.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteBaptism.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.cmdDeleteBaptism, "Delete selected Item record")
        Me.cmdDeleteBaptism.UseVisualStyleBackColor = True
        '
        'cmdNewBaptism
        '
        Me.cmdNewBaptism.Image = CType(resources.GetObject("cmdNewBaptism.Image"), System.Drawing.Image)
        Me.cmdNewBaptism.Location = New System.Drawing.Point(13, 535)
        Me.cmdNewBaptism.Name = "cmdNewBaptism"
        Me.cmdNewBaptism.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewBaptism.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.cmdNewBaptism, "Make a new Item record")
        Me.cmdNewBaptism.UseVisualStyleBackColor = True
        '
        'cmdShowBapPic
        '
        Me.cmdShowBapPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowBapPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdShowBapPic.Image = CType(resources.GetObject("cmdShowBapPic.Image"), System.Drawing.Image)
        Me.cmdShowBapPic.Location = New System.Drawing.Point(336, 157)
        Me.cmdShowBapPic.Name = "cmdShowBapPic"
        Me.cmdShowBapPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowBapPic.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.cmdShowBapPic, "Show picture in natural size")
        Me.cmdShowBapPic.UseVisualStyleBackColor = True
        '
        'cmdPasteBapPic
        '
        Me.cmdPasteBapPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPasteBapPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPasteBapPic.Image = CType(resources.GetObject("cmdPasteBapPic.Image"), System.Drawing.Image)
        Me.cmdPasteBapPic.Location = New System.Drawing.Point(336, 135)
        Me.cmdPasteBapPic.Name = "cmdPasteBapPic"
        Me.cmdPasteBapPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPasteBapPic.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.cmdPasteBapPic, "Paste a Picture from the Clipboard")
        Me.cmdPasteBapPic.UseVisualStyleBackColor = True
        '
        'cmdCopyBapPic
        '
        Me.cmdCopyBapPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyBapPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCopyBapPic.Image = CType(resources.GetObject("cmdCopyBapPic.Image"), System.Drawing.Image)
        Me.cmdCopyBapPic.Location = New System.Drawing.Point(336, 113)
        Me.cmdCopyBapPic.Name = "cmdCopyBapPic"
        Me.cmdCopyBapPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyBapPic.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.cmdCopyBapPic, "Copy this Picture")
        Me.cmdCopyBapPic.UseVisualStyleBackColor = True
        '
        'cmdDeleteBapPic
        '
        Me.cmdDeleteBapPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteBapPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDeleteBapPic.Image = CType(resources.GetObject("cmdDeleteBapPic.Image"), System.Drawing.Image)
        Me.cmdDeleteBapPic.Location = New System.Drawing.Point(336, 91)
        Me.cmdDeleteBapPic.Name = "cmdDeleteBapPic"
        Me.cmdDeleteBapPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeleteBapPic.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.cmdDeleteBapPic, "Delete this Picture")
        Me.cmdDeleteBapPic.UseVisualStyleBackColor = True
        '
        'cmdLoadBapPic
        '
        Me.cmdLoadBapPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadBapPic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLoadBapPic.Image = CType(resources.GetObject("cmdLoadBapPic.Image"), System.Drawing.Image)
        Me.cmdLoadBapPic.Location = New System.Drawing.Point(336, 70)
        Me.cmdLoadBapPic.Name = "cmdLoadBapPic"
        Me.cmdLoadBapPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdLoadBapPic.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.cmdLoadBapPic, "Read Picture from disk")
        Me.cmdLoadBapPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePicture
        '
        Me.cmdDeletePicture.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDeletePicture.Image = CType(resources.GetObject("cmdDeletePicture.Image"), System.Drawing.Image)
        Me.cmdDeletePicture.Location = New System.Drawing.Point(450, 434)
        Me.cmdDeletePicture.Name = "cmdDeletePicture"
        Me.cmdDeletePicture.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeletePicture.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.cmdDeletePicture, "Delete selected Picture")
        Me.cmdDeletePicture.UseVisualStyleBackColor = True
        '
        'cmdNewPicture
        '
        Me.cmdNewPicture.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNewPicture.Image = CType(resources.GetObject("cmdNewPicture.Image"), System.Drawing.Image)
        Me.cmdNewPicture.Location = New System.Drawing.Point(421, 434)
        Me.cmdNewPicture.Name = "cmdNewPicture"
        Me.cmdNewPicture.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewPicture.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.cmdNewPicture, "Insert a new Picture")
        Me.cmdNewPicture.UseVisualStyleBackColor = True
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Controls.Add(Me.TabPage5)
        Me.Tab1.Controls.Add(Me.TabPage6)
        Me.Tab1.Controls.Add(Me.TabPage7)
        Me.Tab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.Tab1.Location = New System.Drawing.Point(11, 38)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(661, 492)
        Me.Tab1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(653, 466)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Baptism"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.PictureBox2)
        Me.Frame1.Controls.Add(Me.dpTime)
        Me.Frame1.Controls.Add(Me.dpDate1)
        Me.Frame1.Controls.Add(Me.cmdShowPic)
        Me.Frame1.Controls.Add(Me.cmdPastePic)
        Me.Frame1.Controls.Add(Me.cmdCopyPic)
        Me.Frame1.Controls.Add(Me.cmdDeletePic)
        Me.Frame1.Controls.Add(Me.cmdNewPic)
        Me.Frame1.Controls.Add(Me.txtTime)
        Me.Frame1.Controls.Add(Me.Date1)
        Me.Frame1.Controls.Add(Me.txtMinister)
        Me.Frame1.Controls.Add(Me.txtWhere)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Image1)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(8, 14)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(633, 443)
        Me.Frame1.TabIndex = 13
        Me.Frame1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(14, 230)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(215, 201)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'dpTime
        '
        Me.dpTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpTime.Location = New System.Drawing.Point(275, 67)
        Me.dpTime.Name = "dpTime"
        Me.dpTime.ShowUpDown = True
        Me.dpTime.Size = New System.Drawing.Size(85, 20)
        Me.dpTime.TabIndex = 55
        Me.dpTime.Visible = False
        '
        'dpDate1
        '
        Me.dpDate1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDate1.Location = New System.Drawing.Point(275, 44)
        Me.dpDate1.Name = "dpDate1"
        Me.dpDate1.Size = New System.Drawing.Size(85, 20)
        Me.dpDate1.TabIndex = 54
        Me.dpDate1.Visible = False
        '
        'txtTime
        '
        Me.txtTime.AcceptsReturn = True
        Me.txtTime.BackColor = System.Drawing.Color.White
        Me.txtTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTime.Location = New System.Drawing.Point(275, 67)
        Me.txtTime.MaxLength = 0
        Me.txtTime.Name = "txtTime"
        Me.txtTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTime.Size = New System.Drawing.Size(73, 20)
        Me.txtTime.TabIndex = 27
        Me.txtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Date1
        '
        Me.Date1.AcceptsReturn = True
        Me.Date1.BackColor = System.Drawing.Color.White
        Me.Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Date1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Date1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Date1.Location = New System.Drawing.Point(275, 44)
        Me.Date1.MaxLength = 0
        Me.Date1.Name = "Date1"
        Me.Date1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Date1.Size = New System.Drawing.Size(73, 20)
        Me.Date1.TabIndex = 0
        Me.Date1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinister
        '
        Me.txtMinister.AcceptsReturn = True
        Me.txtMinister.BackColor = System.Drawing.Color.White
        Me.txtMinister.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinister.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinister.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinister.Location = New System.Drawing.Point(275, 186)
        Me.txtMinister.MaxLength = 0
        Me.txtMinister.Name = "txtMinister"
        Me.txtMinister.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMinister.Size = New System.Drawing.Size(342, 20)
        Me.txtMinister.TabIndex = 16
        '
        'txtWhere
        '
        Me.txtWhere.AcceptsReturn = True
        Me.txtWhere.BackColor = System.Drawing.Color.White
        Me.txtWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWhere.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWhere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWhere.Location = New System.Drawing.Point(275, 93)
        Me.txtWhere.MaxLength = 0
        Me.txtWhere.Multiline = True
        Me.txtWhere.Name = "txtWhere"
        Me.txtWhere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWhere.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhere.Size = New System.Drawing.Size(342, 87)
        Me.txtWhere.TabIndex = 15
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(151, 406)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(28, 25)
        Me.Picture1.TabIndex = 14
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(130, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(139, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Minister Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(130, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(139, 17)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Where:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(130, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(139, 17)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Christening time:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(130, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(139, 17)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Christening date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(366, 230)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(221, 201)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 29
        Me.Image1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(363, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(139, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Church picture:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.Frame2)
        Me.TabPage2.ForeColor = System.Drawing.Color.White
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(653, 466)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Goodfathers/Goodmothers"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.txtGoodMother)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(16, 18)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(620, 439)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Names, Address and notes about Goodmothers / Goodfathers:"
        '
        'txtGoodMother
        '
        Me.txtGoodMother.AcceptsReturn = True
        Me.txtGoodMother.BackColor = System.Drawing.SystemColors.Window
        Me.txtGoodMother.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGoodMother.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGoodMother.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGoodMother.Location = New System.Drawing.Point(16, 24)
        Me.txtGoodMother.MaxLength = 0
        Me.txtGoodMother.Multiline = True
        Me.txtGoodMother.Name = "txtGoodMother"
        Me.txtGoodMother.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGoodMother.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGoodMother.Size = New System.Drawing.Size(588, 401)
        Me.txtGoodMother.TabIndex = 29
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(653, 466)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Attendees"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.txtAttendee)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(16, 56)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(593, 401)
        Me.Frame3.TabIndex = 11
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Attendees, Names and family relation:"
        '
        'txtAttendee
        '
        Me.txtAttendee.AcceptsReturn = True
        Me.txtAttendee.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttendee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAttendee.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttendee.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttendee.Location = New System.Drawing.Point(8, 24)
        Me.txtAttendee.MaxLength = 0
        Me.txtAttendee.Multiline = True
        Me.txtAttendee.Name = "txtAttendee"
        Me.txtAttendee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttendee.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAttendee.Size = New System.Drawing.Size(569, 369)
        Me.txtAttendee.TabIndex = 30
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.Frame4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(653, 466)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Gifts"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.txtGifts)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(16, 24)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(593, 441)
        Me.Frame4.TabIndex = 10
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Baptism gifts and from whom:"
        '
        'txtGifts
        '
        Me.txtGifts.AcceptsReturn = True
        Me.txtGifts.BackColor = System.Drawing.SystemColors.Window
        Me.txtGifts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGifts.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGifts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGifts.Location = New System.Drawing.Point(8, 24)
        Me.txtGifts.MaxLength = 0
        Me.txtGifts.Multiline = True
        Me.txtGifts.Name = "txtGifts"
        Me.txtGifts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGifts.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGifts.Size = New System.Drawing.Size(569, 402)
        Me.txtGifts.TabIndex = 31
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Silver
        Me.TabPage5.Controls.Add(Me.Frame5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(653, 466)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Notes"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Transparent
        Me.Frame5.Controls.Add(Me.txtNotes)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(16, 23)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(593, 434)
        Me.Frame5.TabIndex = 9
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Baptism notes:"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotes.Location = New System.Drawing.Point(10, 32)
        Me.txtNotes.MaxLength = 0
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(569, 390)
        Me.txtNotes.TabIndex = 32
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Silver
        Me.TabPage6.Controls.Add(Me.Frame6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(653, 466)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "MyName"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Transparent
        Me.Frame6.Controls.Add(Me.txtGotName)
        Me.Frame6.Controls.Add(Me.txtChosenBy)
        Me.Frame6.Controls.Add(Me.txtNamed)
        Me.Frame6.Controls.Add(Me.Label8)
        Me.Frame6.Controls.Add(Me.Label7)
        Me.Frame6.Controls.Add(Me.Label6)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(38, 30)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(585, 409)
        Me.Frame6.TabIndex = 2
        Me.Frame6.TabStop = False
        '
        'txtGotName
        '
        Me.txtGotName.AcceptsReturn = True
        Me.txtGotName.BackColor = System.Drawing.Color.White
        Me.txtGotName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGotName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGotName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGotName.Location = New System.Drawing.Point(150, 176)
        Me.txtGotName.MaxLength = 0
        Me.txtGotName.Multiline = True
        Me.txtGotName.Name = "txtGotName"
        Me.txtGotName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGotName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGotName.Size = New System.Drawing.Size(419, 219)
        Me.txtGotName.TabIndex = 5
        '
        'txtChosenBy
        '
        Me.txtChosenBy.AcceptsReturn = True
        Me.txtChosenBy.BackColor = System.Drawing.Color.White
        Me.txtChosenBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChosenBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChosenBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChosenBy.Location = New System.Drawing.Point(152, 64)
        Me.txtChosenBy.MaxLength = 0
        Me.txtChosenBy.Multiline = True
        Me.txtChosenBy.Name = "txtChosenBy"
        Me.txtChosenBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChosenBy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChosenBy.Size = New System.Drawing.Size(419, 99)
        Me.txtChosenBy.TabIndex = 4
        '
        'txtNamed
        '
        Me.txtNamed.AcceptsReturn = True
        Me.txtNamed.BackColor = System.Drawing.Color.White
        Me.txtNamed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNamed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNamed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNamed.Location = New System.Drawing.Point(152, 24)
        Me.txtNamed.MaxLength = 0
        Me.txtNamed.Name = "txtNamed"
        Me.txtNamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNamed.Size = New System.Drawing.Size(411, 20)
        Me.txtNamed.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(125, 73)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Got this name because:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(125, 73)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "This name was chosen by:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(125, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "I was named:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Silver
        Me.TabPage7.Controls.Add(Me.cmdLoadAll)
        Me.TabPage7.Controls.Add(Me.List3)
        Me.TabPage7.Controls.Add(Me.cmdDeletePicture)
        Me.TabPage7.Controls.Add(Me.cmdNewPicture)
        Me.TabPage7.Controls.Add(Me.List2_1)
        Me.TabPage7.Controls.Add(Me.List2)
        Me.TabPage7.Controls.Add(Me.cmdLoadReceipt)
        Me.TabPage7.Controls.Add(Me.txtPictureNote)
        Me.TabPage7.Controls.Add(Me.txtType)
        Me.TabPage7.Controls.Add(Me.chkInDatabase)
        Me.TabPage7.Controls.Add(Me.txtPicturePath)
        Me.TabPage7.Controls.Add(Me.Label12)
        Me.TabPage7.Controls.Add(Me.cmdShowBapPic)
        Me.TabPage7.Controls.Add(Me.cmdPasteBapPic)
        Me.TabPage7.Controls.Add(Me.cmdCopyBapPic)
        Me.TabPage7.Controls.Add(Me.cmdDeleteBapPic)
        Me.TabPage7.Controls.Add(Me.cmdLoadBapPic)
        Me.TabPage7.Controls.Add(Me.PictureBox1)
        Me.TabPage7.Controls.Add(Me.dpPicDate)
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Controls.Add(Me.txtPicDate)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.txtPicName)
        Me.TabPage7.Controls.Add(Me.Label11)
        Me.TabPage7.Controls.Add(Me.Label13)
        Me.TabPage7.ForeColor = System.Drawing.Color.White
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(653, 466)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Baptism Pictures"
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.BackColor = System.Drawing.Color.Transparent
        Me.cmdLoadAll.BackgroundImage = CType(resources.GetObject("cmdLoadAll.BackgroundImage"), System.Drawing.Image)
        Me.cmdLoadAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdLoadAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadAll.ForeColor = System.Drawing.Color.Yellow
        Me.cmdLoadAll.Location = New System.Drawing.Point(484, 436)
        Me.cmdLoadAll.Name = "cmdLoadAll"
        Me.cmdLoadAll.Size = New System.Drawing.Size(163, 25)
        Me.cmdLoadAll.TabIndex = 61
        Me.cmdLoadAll.Text = "&Load From Disk"
        Me.cmdLoadAll.UseVisualStyleBackColor = False
        '
        'List3
        '
        Me.List3.FormattingEnabled = True
        Me.List3.Location = New System.Drawing.Point(498, 12)
        Me.List3.Name = "List3"
        Me.List3.Size = New System.Drawing.Size(149, 420)
        Me.List3.TabIndex = 60
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(443, 12)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(55, 420)
        Me.List2_1.TabIndex = 56
        Me.List2_1.Visible = False
        '
        'List2
        '
        Me.List2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(419, 12)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(79, 418)
        Me.List2.TabIndex = 55
        '
        'cmdLoadReceipt
        '
        Me.cmdLoadReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLoadReceipt.Image = CType(resources.GetObject("cmdLoadReceipt.Image"), System.Drawing.Image)
        Me.cmdLoadReceipt.Location = New System.Drawing.Point(391, 343)
        Me.cmdLoadReceipt.Name = "cmdLoadReceipt"
        Me.cmdLoadReceipt.Size = New System.Drawing.Size(22, 20)
        Me.cmdLoadReceipt.TabIndex = 54
        Me.cmdLoadReceipt.UseVisualStyleBackColor = True
        '
        'txtPictureNote
        '
        Me.txtPictureNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPictureNote.Location = New System.Drawing.Point(22, 411)
        Me.txtPictureNote.Multiline = True
        Me.txtPictureNote.Name = "txtPictureNote"
        Me.txtPictureNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPictureNote.Size = New System.Drawing.Size(363, 48)
        Me.txtPictureNote.TabIndex = 52
        '
        'txtType
        '
        Me.txtType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtType.Location = New System.Drawing.Point(321, 369)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(64, 20)
        Me.txtType.TabIndex = 49
        '
        'chkInDatabase
        '
        Me.chkInDatabase.AutoSize = True
        Me.chkInDatabase.ForeColor = System.Drawing.Color.Black
        Me.chkInDatabase.Location = New System.Drawing.Point(22, 369)
        Me.chkInDatabase.Name = "chkInDatabase"
        Me.chkInDatabase.Size = New System.Drawing.Size(126, 17)
        Me.chkInDatabase.TabIndex = 48
        Me.chkInDatabase.Text = "Picture In Database?"
        Me.chkInDatabase.UseVisualStyleBackColor = True
        '
        'txtPicturePath
        '
        Me.txtPicturePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicturePath.Location = New System.Drawing.Point(22, 345)
        Me.txtPicturePath.Name = "txtPicturePath"
        Me.txtPicturePath.Size = New System.Drawing.Size(363, 20)
        Me.txtPicturePath.TabIndex = 47
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(19, 321)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(171, 26)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Picture Path:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(22, 70)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(308, 248)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'dpPicDate
        '
        Me.dpPicDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpPicDate.Location = New System.Drawing.Point(161, 38)
        Me.dpPicDate.Name = "dpPicDate"
        Me.dpPicDate.Size = New System.Drawing.Size(97, 20)
        Me.dpPicDate.TabIndex = 9
        Me.dpPicDate.Visible = False
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(38, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Picture Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPicDate
        '
        Me.txtPicDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicDate.Location = New System.Drawing.Point(160, 38)
        Me.txtPicDate.Name = "txtPicDate"
        Me.txtPicDate.Size = New System.Drawing.Size(98, 20)
        Me.txtPicDate.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(38, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 15)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Picture Name:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPicName
        '
        Me.txtPicName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicName.Location = New System.Drawing.Point(160, 12)
        Me.txtPicName.Name = "txtPicName"
        Me.txtPicName.Size = New System.Drawing.Size(225, 20)
        Me.txtPicName.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(211, 364)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 26)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Picture Type:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(19, 389)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 26)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "Picture Note:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(642, 535)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 55
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(574, 10)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(51, 20)
        Me.txtChild.TabIndex = 60
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(487, 10)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(52, 17)
        Me.lstChild.TabIndex = 59
        Me.lstChild.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(305, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(164, 25)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "Child Name:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(475, 11)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 57
        '
        'frmBaptism
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(684, 563)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdDeleteBaptism)
        Me.Controls.Add(Me.cmdNewBaptism)
        Me.Controls.Add(Me.Tab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, -8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBaptism"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baptism"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdShowPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents dpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteBaptism As System.Windows.Forms.Button
    Friend WithEvents cmdNewBaptism As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents dpPicDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPicDate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPicName As System.Windows.Forms.TextBox
    Friend WithEvents cmdShowBapPic As System.Windows.Forms.Button
    Friend WithEvents cmdPasteBapPic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyBapPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteBapPic As System.Windows.Forms.Button
    Friend WithEvents cmdLoadBapPic As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdLoadReceipt As System.Windows.Forms.Button
    Friend WithEvents txtPictureNote As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents chkInDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents txtPicturePath As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeletePicture As System.Windows.Forms.Button
    Friend WithEvents cmdNewPicture As System.Windows.Forms.Button
    Friend WithEvents List3 As System.Windows.Forms.ListBox
    Friend WithEvents cmdLoadAll As System.Windows.Forms.Button
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
#End Region
End Class
