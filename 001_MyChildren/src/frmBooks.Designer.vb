<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBooks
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
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Tab1 As System.Windows.Forms.TabControl
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBooks))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDeleteInfantBook = New System.Windows.Forms.Button
        Me.cmdNewBookInfant = New System.Windows.Forms.Button
        Me.cmdDeleteChildBook = New System.Windows.Forms.Button
        Me.cmdNewBookChild = New System.Windows.Forms.Button
        Me.cmdShowPictureInfant = New System.Windows.Forms.Button
        Me.cmdPastePictureInfant = New System.Windows.Forms.Button
        Me.cmdCopyPictureInfant = New System.Windows.Forms.Button
        Me.cmdDeletePictureInfant = New System.Windows.Forms.Button
        Me.cmdLoadPictureInfant = New System.Windows.Forms.Button
        Me.cmdShowPictureChild = New System.Windows.Forms.Button
        Me.cmdPastePictureChild = New System.Windows.Forms.Button
        Me.cmdCopyPictureChild = New System.Windows.Forms.Button
        Me.cmdDeletePictureChild = New System.Windows.Forms.Button
        Me.cmdLoadPictureChild = New System.Windows.Forms.Button
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dpInfantDate = New System.Windows.Forms.DateTimePicker
        Me.txtInfantDate = New System.Windows.Forms.TextBox
        Me.txtInfantBookName = New System.Windows.Forms.TextBox
        Me.txtInfantAuthor = New System.Windows.Forms.TextBox
        Me.txtInfantISBN = New System.Windows.Forms.TextBox
        Me.txtInfantPrice = New System.Windows.Forms.TextBox
        Me.txtInfantWhere = New System.Windows.Forms.TextBox
        Me.txtInfantSynop = New System.Windows.Forms.RichTextBox
        Me._Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.dpChildDate = New System.Windows.Forms.DateTimePicker
        Me.txtChildDate = New System.Windows.Forms.TextBox
        Me.txtChildBookName = New System.Windows.Forms.TextBox
        Me.txtChildAuthor = New System.Windows.Forms.TextBox
        Me.txtChildISBN = New System.Windows.Forms.TextBox
        Me.txtChildPrice = New System.Windows.Forms.TextBox
        Me.txtChildWhere = New System.Windows.Forms.TextBox
        Me.txtChildSynop = New System.Windows.Forms.RichTextBox
        Me._Image1_1 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me._Label4_1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDeleteInfantBook
        '
        Me.cmdDeleteInfantBook.Image = CType(resources.GetObject("cmdDeleteInfantBook.Image"), System.Drawing.Image)
        Me.cmdDeleteInfantBook.Location = New System.Drawing.Point(91, 391)
        Me.cmdDeleteInfantBook.Name = "cmdDeleteInfantBook"
        Me.cmdDeleteInfantBook.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteInfantBook.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.cmdDeleteInfantBook, "Delete selected Item record")
        Me.cmdDeleteInfantBook.UseVisualStyleBackColor = True
        '
        'cmdNewBookInfant
        '
        Me.cmdNewBookInfant.Image = CType(resources.GetObject("cmdNewBookInfant.Image"), System.Drawing.Image)
        Me.cmdNewBookInfant.Location = New System.Drawing.Point(63, 391)
        Me.cmdNewBookInfant.Name = "cmdNewBookInfant"
        Me.cmdNewBookInfant.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewBookInfant.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.cmdNewBookInfant, "Make a new Item record")
        Me.cmdNewBookInfant.UseVisualStyleBackColor = True
        '
        'cmdDeleteChildBook
        '
        Me.cmdDeleteChildBook.Image = CType(resources.GetObject("cmdDeleteChildBook.Image"), System.Drawing.Image)
        Me.cmdDeleteChildBook.Location = New System.Drawing.Point(84, 391)
        Me.cmdDeleteChildBook.Name = "cmdDeleteChildBook"
        Me.cmdDeleteChildBook.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteChildBook.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.cmdDeleteChildBook, "Delete selected Item record")
        Me.cmdDeleteChildBook.UseVisualStyleBackColor = True
        '
        'cmdNewBookChild
        '
        Me.cmdNewBookChild.Image = CType(resources.GetObject("cmdNewBookChild.Image"), System.Drawing.Image)
        Me.cmdNewBookChild.Location = New System.Drawing.Point(55, 391)
        Me.cmdNewBookChild.Name = "cmdNewBookChild"
        Me.cmdNewBookChild.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewBookChild.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.cmdNewBookChild, "Make a new Item record")
        Me.cmdNewBookChild.UseVisualStyleBackColor = True
        '
        'cmdShowPictureInfant
        '
        Me.cmdShowPictureInfant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPictureInfant.Image = CType(resources.GetObject("cmdShowPictureInfant.Image"), System.Drawing.Image)
        Me.cmdShowPictureInfant.Location = New System.Drawing.Point(298, 99)
        Me.cmdShowPictureInfant.Name = "cmdShowPictureInfant"
        Me.cmdShowPictureInfant.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPictureInfant.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.cmdShowPictureInfant, "Show picture in original size")
        Me.cmdShowPictureInfant.UseVisualStyleBackColor = True
        '
        'cmdPastePictureInfant
        '
        Me.cmdPastePictureInfant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePictureInfant.Image = CType(resources.GetObject("cmdPastePictureInfant.Image"), System.Drawing.Image)
        Me.cmdPastePictureInfant.Location = New System.Drawing.Point(298, 77)
        Me.cmdPastePictureInfant.Name = "cmdPastePictureInfant"
        Me.cmdPastePictureInfant.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePictureInfant.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.cmdPastePictureInfant, "Paste a Picture from the Clipboard")
        Me.cmdPastePictureInfant.UseVisualStyleBackColor = True
        '
        'cmdCopyPictureInfant
        '
        Me.cmdCopyPictureInfant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPictureInfant.Image = CType(resources.GetObject("cmdCopyPictureInfant.Image"), System.Drawing.Image)
        Me.cmdCopyPictureInfant.Location = New System.Drawing.Point(298, 55)
        Me.cmdCopyPictureInfant.Name = "cmdCopyPictureInfant"
        Me.cmdCopyPictureInfant.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPictureInfant.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.cmdCopyPictureInfant, "Copy this Picture")
        Me.cmdCopyPictureInfant.UseVisualStyleBackColor = True
        '
        'cmdDeletePictureInfant
        '
        Me.cmdDeletePictureInfant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePictureInfant.Image = CType(resources.GetObject("cmdDeletePictureInfant.Image"), System.Drawing.Image)
        Me.cmdDeletePictureInfant.Location = New System.Drawing.Point(298, 33)
        Me.cmdDeletePictureInfant.Name = "cmdDeletePictureInfant"
        Me.cmdDeletePictureInfant.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePictureInfant.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.cmdDeletePictureInfant, "Delete this Picture")
        Me.cmdDeletePictureInfant.UseVisualStyleBackColor = True
        '
        'cmdLoadPictureInfant
        '
        Me.cmdLoadPictureInfant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadPictureInfant.Image = CType(resources.GetObject("cmdLoadPictureInfant.Image"), System.Drawing.Image)
        Me.cmdLoadPictureInfant.Location = New System.Drawing.Point(298, 12)
        Me.cmdLoadPictureInfant.Name = "cmdLoadPictureInfant"
        Me.cmdLoadPictureInfant.Size = New System.Drawing.Size(26, 23)
        Me.cmdLoadPictureInfant.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cmdLoadPictureInfant, "Read Picture from disk")
        Me.cmdLoadPictureInfant.UseVisualStyleBackColor = True
        '
        'cmdShowPictureChild
        '
        Me.cmdShowPictureChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPictureChild.Image = CType(resources.GetObject("cmdShowPictureChild.Image"), System.Drawing.Image)
        Me.cmdShowPictureChild.Location = New System.Drawing.Point(304, 94)
        Me.cmdShowPictureChild.Name = "cmdShowPictureChild"
        Me.cmdShowPictureChild.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPictureChild.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cmdShowPictureChild, "Show picture in natural size")
        Me.cmdShowPictureChild.UseVisualStyleBackColor = True
        '
        'cmdPastePictureChild
        '
        Me.cmdPastePictureChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePictureChild.Image = CType(resources.GetObject("cmdPastePictureChild.Image"), System.Drawing.Image)
        Me.cmdPastePictureChild.Location = New System.Drawing.Point(304, 72)
        Me.cmdPastePictureChild.Name = "cmdPastePictureChild"
        Me.cmdPastePictureChild.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePictureChild.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.cmdPastePictureChild, "Paste a Picture from the Clipboard")
        Me.cmdPastePictureChild.UseVisualStyleBackColor = True
        '
        'cmdCopyPictureChild
        '
        Me.cmdCopyPictureChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPictureChild.Image = CType(resources.GetObject("cmdCopyPictureChild.Image"), System.Drawing.Image)
        Me.cmdCopyPictureChild.Location = New System.Drawing.Point(304, 50)
        Me.cmdCopyPictureChild.Name = "cmdCopyPictureChild"
        Me.cmdCopyPictureChild.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPictureChild.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.cmdCopyPictureChild, "Copy this Picture")
        Me.cmdCopyPictureChild.UseVisualStyleBackColor = True
        '
        'cmdDeletePictureChild
        '
        Me.cmdDeletePictureChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePictureChild.Image = CType(resources.GetObject("cmdDeletePictureChild.Image"), System.Drawing.Image)
        Me.cmdDeletePictureChild.Location = New System.Drawing.Point(304, 28)
        Me.cmdDeletePictureChild.Name = "cmdDeletePictureChild"
        Me.cmdDeletePictureChild.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePictureChild.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.cmdDeletePictureChild, "Delete this Picture")
        Me.cmdDeletePictureChild.UseVisualStyleBackColor = True
        '
        'cmdLoadPictureChild
        '
        Me.cmdLoadPictureChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadPictureChild.Image = CType(resources.GetObject("cmdLoadPictureChild.Image"), System.Drawing.Image)
        Me.cmdLoadPictureChild.Location = New System.Drawing.Point(304, 7)
        Me.cmdLoadPictureChild.Name = "cmdLoadPictureChild"
        Me.cmdLoadPictureChild.Size = New System.Drawing.Size(26, 23)
        Me.cmdLoadPictureChild.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.cmdLoadPictureChild, "Read Picture from disk")
        Me.cmdLoadPictureChild.UseVisualStyleBackColor = True
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.Tab1.Location = New System.Drawing.Point(12, 40)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(481, 454)
        Me.Tab1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.TabControl1)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cmdHelp)
        Me.TabPage1.Controls.Add(Me.cmdDeleteInfantBook)
        Me.TabPage1.Controls.Add(Me.cmdNewBookInfant)
        Me.TabPage1.Controls.Add(Me.List1_1)
        Me.TabPage1.Controls.Add(Me.List1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(473, 428)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Infant (0 -1 year)"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(132, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(338, 410)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.dpInfantDate)
        Me.TabPage3.Controls.Add(Me.txtInfantDate)
        Me.TabPage3.Controls.Add(Me.txtInfantBookName)
        Me.TabPage3.Controls.Add(Me.txtInfantAuthor)
        Me.TabPage3.Controls.Add(Me.txtInfantISBN)
        Me.TabPage3.Controls.Add(Me.txtInfantPrice)
        Me.TabPage3.Controls.Add(Me.txtInfantWhere)
        Me.TabPage3.Controls.Add(Me.txtInfantSynop)
        Me.TabPage3.Controls.Add(Me._Image1_0)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(330, 384)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Book Information"
        '
        'dpInfantDate
        '
        Me.dpInfantDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpInfantDate.Location = New System.Drawing.Point(122, 269)
        Me.dpInfantDate.Name = "dpInfantDate"
        Me.dpInfantDate.Size = New System.Drawing.Size(81, 20)
        Me.dpInfantDate.TabIndex = 54
        Me.dpInfantDate.Visible = False
        '
        'txtInfantDate
        '
        Me.txtInfantDate.AcceptsReturn = True
        Me.txtInfantDate.BackColor = System.Drawing.Color.White
        Me.txtInfantDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantDate.Location = New System.Drawing.Point(121, 270)
        Me.txtInfantDate.MaxLength = 0
        Me.txtInfantDate.Name = "txtInfantDate"
        Me.txtInfantDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantDate.Size = New System.Drawing.Size(81, 20)
        Me.txtInfantDate.TabIndex = 44
        '
        'txtInfantBookName
        '
        Me.txtInfantBookName.AcceptsReturn = True
        Me.txtInfantBookName.BackColor = System.Drawing.Color.White
        Me.txtInfantBookName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantBookName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantBookName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantBookName.Location = New System.Drawing.Point(122, 17)
        Me.txtInfantBookName.MaxLength = 100
        Me.txtInfantBookName.Name = "txtInfantBookName"
        Me.txtInfantBookName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantBookName.Size = New System.Drawing.Size(201, 20)
        Me.txtInfantBookName.TabIndex = 43
        '
        'txtInfantAuthor
        '
        Me.txtInfantAuthor.AcceptsReturn = True
        Me.txtInfantAuthor.BackColor = System.Drawing.Color.White
        Me.txtInfantAuthor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantAuthor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantAuthor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantAuthor.Location = New System.Drawing.Point(122, 37)
        Me.txtInfantAuthor.MaxLength = 80
        Me.txtInfantAuthor.Name = "txtInfantAuthor"
        Me.txtInfantAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantAuthor.Size = New System.Drawing.Size(201, 20)
        Me.txtInfantAuthor.TabIndex = 42
        '
        'txtInfantISBN
        '
        Me.txtInfantISBN.AcceptsReturn = True
        Me.txtInfantISBN.BackColor = System.Drawing.Color.White
        Me.txtInfantISBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantISBN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantISBN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantISBN.Location = New System.Drawing.Point(122, 245)
        Me.txtInfantISBN.MaxLength = 50
        Me.txtInfantISBN.Multiline = True
        Me.txtInfantISBN.Name = "txtInfantISBN"
        Me.txtInfantISBN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantISBN.Size = New System.Drawing.Size(201, 19)
        Me.txtInfantISBN.TabIndex = 41
        '
        'txtInfantPrice
        '
        Me.txtInfantPrice.AcceptsReturn = True
        Me.txtInfantPrice.BackColor = System.Drawing.Color.White
        Me.txtInfantPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantPrice.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantPrice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantPrice.Location = New System.Drawing.Point(122, 301)
        Me.txtInfantPrice.MaxLength = 80
        Me.txtInfantPrice.Name = "txtInfantPrice"
        Me.txtInfantPrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantPrice.Size = New System.Drawing.Size(81, 20)
        Me.txtInfantPrice.TabIndex = 40
        Me.txtInfantPrice.Text = "0"
        Me.txtInfantPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInfantWhere
        '
        Me.txtInfantWhere.AcceptsReturn = True
        Me.txtInfantWhere.BackColor = System.Drawing.Color.White
        Me.txtInfantWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantWhere.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfantWhere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfantWhere.Location = New System.Drawing.Point(122, 325)
        Me.txtInfantWhere.MaxLength = 0
        Me.txtInfantWhere.Multiline = True
        Me.txtInfantWhere.Name = "txtInfantWhere"
        Me.txtInfantWhere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfantWhere.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfantWhere.Size = New System.Drawing.Size(201, 43)
        Me.txtInfantWhere.TabIndex = 39
        '
        'txtInfantSynop
        '
        Me.txtInfantSynop.BackColor = System.Drawing.Color.White
        Me.txtInfantSynop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfantSynop.Location = New System.Drawing.Point(122, 61)
        Me.txtInfantSynop.Name = "txtInfantSynop"
        Me.txtInfantSynop.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtInfantSynop.Size = New System.Drawing.Size(201, 177)
        Me.txtInfantSynop.TabIndex = 45
        Me.txtInfantSynop.Text = ""
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me._Image1_0.Location = New System.Drawing.Point(6, 81)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(105, 157)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 53
        Me._Image1_0.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-6, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Book Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(-6, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Author:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-6, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(121, 17)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Synopsis:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(-6, 245)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(121, 17)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "ISBN Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(-6, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(121, 17)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Purchase Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(-6, 301)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Purchase Price:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(-6, 325)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(121, 33)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Purchased Where:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.cmdShowPictureInfant)
        Me.TabPage4.Controls.Add(Me.cmdPastePictureInfant)
        Me.TabPage4.Controls.Add(Me.cmdCopyPictureInfant)
        Me.TabPage4.Controls.Add(Me.cmdDeletePictureInfant)
        Me.TabPage4.Controls.Add(Me.cmdLoadPictureInfant)
        Me.TabPage4.Controls.Add(Me.Picture1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(330, 384)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Book Picture"
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Location = New System.Drawing.Point(6, 12)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(286, 354)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 59
        Me.Picture1.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(113, 18)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "Books"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(8, 391)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 48
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'List1_1
        '
        Me.List1_1.BackColor = System.Drawing.Color.White
        Me.List1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1_1.Location = New System.Drawing.Point(77, 45)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1_1.Size = New System.Drawing.Size(45, 340)
        Me.List1_1.TabIndex = 7
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.White
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.Location = New System.Drawing.Point(8, 45)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(113, 340)
        Me.List1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.TabControl2)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.cmdDeleteChildBook)
        Me.TabPage2.Controls.Add(Me.cmdNewBookChild)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.Controls.Add(Me._Label4_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(473, 428)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Child"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(119, 24)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(351, 394)
        Me.TabControl2.TabIndex = 51
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Silver
        Me.TabPage5.Controls.Add(Me.dpChildDate)
        Me.TabPage5.Controls.Add(Me.txtChildDate)
        Me.TabPage5.Controls.Add(Me.txtChildBookName)
        Me.TabPage5.Controls.Add(Me.txtChildAuthor)
        Me.TabPage5.Controls.Add(Me.txtChildISBN)
        Me.TabPage5.Controls.Add(Me.txtChildPrice)
        Me.TabPage5.Controls.Add(Me.txtChildWhere)
        Me.TabPage5.Controls.Add(Me.txtChildSynop)
        Me.TabPage5.Controls.Add(Me._Image1_1)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(343, 368)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Book Information"
        '
        'dpChildDate
        '
        Me.dpChildDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpChildDate.Location = New System.Drawing.Point(130, 261)
        Me.dpChildDate.Name = "dpChildDate"
        Me.dpChildDate.Size = New System.Drawing.Size(81, 20)
        Me.dpChildDate.TabIndex = 55
        Me.dpChildDate.Visible = False
        '
        'txtChildDate
        '
        Me.txtChildDate.AcceptsReturn = True
        Me.txtChildDate.BackColor = System.Drawing.Color.White
        Me.txtChildDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildDate.Location = New System.Drawing.Point(130, 261)
        Me.txtChildDate.MaxLength = 0
        Me.txtChildDate.Name = "txtChildDate"
        Me.txtChildDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildDate.Size = New System.Drawing.Size(81, 20)
        Me.txtChildDate.TabIndex = 45
        Me.txtChildDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChildBookName
        '
        Me.txtChildBookName.AcceptsReturn = True
        Me.txtChildBookName.BackColor = System.Drawing.Color.White
        Me.txtChildBookName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildBookName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildBookName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildBookName.Location = New System.Drawing.Point(130, 9)
        Me.txtChildBookName.MaxLength = 100
        Me.txtChildBookName.Name = "txtChildBookName"
        Me.txtChildBookName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildBookName.Size = New System.Drawing.Size(201, 20)
        Me.txtChildBookName.TabIndex = 44
        '
        'txtChildAuthor
        '
        Me.txtChildAuthor.AcceptsReturn = True
        Me.txtChildAuthor.BackColor = System.Drawing.Color.White
        Me.txtChildAuthor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildAuthor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildAuthor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildAuthor.Location = New System.Drawing.Point(130, 29)
        Me.txtChildAuthor.MaxLength = 80
        Me.txtChildAuthor.Name = "txtChildAuthor"
        Me.txtChildAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildAuthor.Size = New System.Drawing.Size(201, 20)
        Me.txtChildAuthor.TabIndex = 43
        '
        'txtChildISBN
        '
        Me.txtChildISBN.AcceptsReturn = True
        Me.txtChildISBN.BackColor = System.Drawing.Color.White
        Me.txtChildISBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildISBN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildISBN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildISBN.Location = New System.Drawing.Point(130, 237)
        Me.txtChildISBN.MaxLength = 50
        Me.txtChildISBN.Multiline = True
        Me.txtChildISBN.Name = "txtChildISBN"
        Me.txtChildISBN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildISBN.Size = New System.Drawing.Size(201, 19)
        Me.txtChildISBN.TabIndex = 42
        '
        'txtChildPrice
        '
        Me.txtChildPrice.AcceptsReturn = True
        Me.txtChildPrice.BackColor = System.Drawing.Color.White
        Me.txtChildPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildPrice.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildPrice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildPrice.Location = New System.Drawing.Point(130, 293)
        Me.txtChildPrice.MaxLength = 80
        Me.txtChildPrice.Name = "txtChildPrice"
        Me.txtChildPrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildPrice.Size = New System.Drawing.Size(81, 20)
        Me.txtChildPrice.TabIndex = 41
        Me.txtChildPrice.Text = "0"
        Me.txtChildPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtChildWhere
        '
        Me.txtChildWhere.AcceptsReturn = True
        Me.txtChildWhere.BackColor = System.Drawing.Color.White
        Me.txtChildWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildWhere.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChildWhere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChildWhere.Location = New System.Drawing.Point(130, 317)
        Me.txtChildWhere.MaxLength = 0
        Me.txtChildWhere.Multiline = True
        Me.txtChildWhere.Name = "txtChildWhere"
        Me.txtChildWhere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChildWhere.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildWhere.Size = New System.Drawing.Size(201, 43)
        Me.txtChildWhere.TabIndex = 40
        '
        'txtChildSynop
        '
        Me.txtChildSynop.BackColor = System.Drawing.Color.White
        Me.txtChildSynop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildSynop.Location = New System.Drawing.Point(130, 53)
        Me.txtChildSynop.Name = "txtChildSynop"
        Me.txtChildSynop.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtChildSynop.Size = New System.Drawing.Size(201, 177)
        Me.txtChildSynop.TabIndex = 46
        Me.txtChildSynop.Text = ""
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me._Image1_1.Location = New System.Drawing.Point(10, 93)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(105, 97)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 47
        Me._Image1_1.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(2, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(121, 17)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Book Name:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(2, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(121, 17)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Author:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(2, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(121, 17)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Synopsis:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2, 237)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(121, 17)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "ISBN Number:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(2, 261)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(121, 17)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "Purchase Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(2, 293)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(121, 17)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Purchase Price:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(2, 317)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(121, 41)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "Purchased Where:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Silver
        Me.TabPage6.Controls.Add(Me.cmdShowPictureChild)
        Me.TabPage6.Controls.Add(Me.cmdPastePictureChild)
        Me.TabPage6.Controls.Add(Me.cmdCopyPictureChild)
        Me.TabPage6.Controls.Add(Me.cmdDeletePictureChild)
        Me.TabPage6.Controls.Add(Me.cmdLoadPictureChild)
        Me.TabPage6.Controls.Add(Me.Picture2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(343, 368)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Book Picture"
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(12, 7)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(286, 354)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 65
        Me.Picture2.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(105, 18)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Books"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List2_1
        '
        Me.List2_1.BackColor = System.Drawing.Color.White
        Me.List2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2_1.Location = New System.Drawing.Point(63, 45)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2_1.Size = New System.Drawing.Size(45, 340)
        Me.List2_1.TabIndex = 23
        Me.List2_1.Visible = False
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.Color.White
        Me.List2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.Location = New System.Drawing.Point(8, 45)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(105, 340)
        Me.List2.TabIndex = 2
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.Color.Transparent
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(352, 336)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(57, 17)
        Me._Label4_1.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(168, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(117, 17)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Child Name:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(380, 14)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 35
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(305, 13)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 34
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(292, 12)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 33
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmBooks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(501, 505)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Tab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, -4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBooks"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Books To Remember"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents List1_1 As System.Windows.Forms.ListBox
	Public WithEvents List2_1 As System.Windows.Forms.ListBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteInfantBook As System.Windows.Forms.Button
    Friend WithEvents cmdNewBookInfant As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdDeleteChildBook As System.Windows.Forms.Button
    Friend WithEvents cmdNewBookChild As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dpInfantDate As System.Windows.Forms.DateTimePicker
    Public WithEvents txtInfantDate As System.Windows.Forms.TextBox
    Public WithEvents txtInfantBookName As System.Windows.Forms.TextBox
    Public WithEvents txtInfantAuthor As System.Windows.Forms.TextBox
    Public WithEvents txtInfantISBN As System.Windows.Forms.TextBox
    Public WithEvents txtInfantPrice As System.Windows.Forms.TextBox
    Public WithEvents txtInfantWhere As System.Windows.Forms.TextBox
    Public WithEvents txtInfantSynop As System.Windows.Forms.RichTextBox
    Public WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmdShowPictureInfant As System.Windows.Forms.Button
    Friend WithEvents cmdPastePictureInfant As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPictureInfant As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePictureInfant As System.Windows.Forms.Button
    Friend WithEvents cmdLoadPictureInfant As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents dpChildDate As System.Windows.Forms.DateTimePicker
    Public WithEvents txtChildDate As System.Windows.Forms.TextBox
    Public WithEvents txtChildBookName As System.Windows.Forms.TextBox
    Public WithEvents txtChildAuthor As System.Windows.Forms.TextBox
    Public WithEvents txtChildISBN As System.Windows.Forms.TextBox
    Public WithEvents txtChildPrice As System.Windows.Forms.TextBox
    Public WithEvents txtChildWhere As System.Windows.Forms.TextBox
    Public WithEvents txtChildSynop As System.Windows.Forms.RichTextBox
    Public WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents cmdShowPictureChild As System.Windows.Forms.Button
    Friend WithEvents cmdPastePictureChild As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPictureChild As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePictureChild As System.Windows.Forms.Button
    Friend WithEvents cmdLoadPictureChild As System.Windows.Forms.Button
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
#End Region 
End Class
