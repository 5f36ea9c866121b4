<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToys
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmToys))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dpBabyDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdBabyPicShow = New System.Windows.Forms.Button()
        Me.cmdBabyPicPaste = New System.Windows.Forms.Button()
        Me.cmdbabyPicCopy = New System.Windows.Forms.Button()
        Me.cmdBabyPicDelete = New System.Windows.Forms.Button()
        Me.cmdBabyPicLoad = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBabyNote = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtbabyPurchase = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBabyDate = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBabyName = New System.Windows.Forms.TextBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdbabyDelete = New System.Windows.Forms.Button()
        Me.cmdbabyNew = New System.Windows.Forms.Button()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdChildDelete = New System.Windows.Forms.Button()
        Me.cmdChildNew = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dpChildDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdChildShowPic = New System.Windows.Forms.Button()
        Me.cmdChildPastePic = New System.Windows.Forms.Button()
        Me.cmdChildCopyPic = New System.Windows.Forms.Button()
        Me.cmdChildDeletePic = New System.Windows.Forms.Button()
        Me.cmdChildLoadPic = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtChildNote = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtChildPurchase = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChildDate = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(491, 408)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.cmdHelp)
        Me.TabPage1.Controls.Add(Me.cmdbabyDelete)
        Me.TabPage1.Controls.Add(Me.cmdbabyNew)
        Me.TabPage1.Controls.Add(Me.List1_1)
        Me.TabPage1.Controls.Add(Me.List1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(483, 382)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Baby (0-1 Year)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dpBabyDate)
        Me.GroupBox2.Controls.Add(Me.cmdBabyPicShow)
        Me.GroupBox2.Controls.Add(Me.cmdBabyPicPaste)
        Me.GroupBox2.Controls.Add(Me.cmdbabyPicCopy)
        Me.GroupBox2.Controls.Add(Me.cmdBabyPicDelete)
        Me.GroupBox2.Controls.Add(Me.cmdBabyPicLoad)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtBabyNote)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtbabyPurchase)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtBabyDate)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtBabyName)
        Me.GroupBox2.Location = New System.Drawing.Point(152, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(314, 363)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        '
        'dpBabyDate
        '
        Me.dpBabyDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpBabyDate.Location = New System.Drawing.Point(127, 52)
        Me.dpBabyDate.Name = "dpBabyDate"
        Me.dpBabyDate.Size = New System.Drawing.Size(77, 20)
        Me.dpBabyDate.TabIndex = 68
        Me.dpBabyDate.Visible = False
        '
        'cmdBabyPicShow
        '
        Me.cmdBabyPicShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicShow.Image = CType(resources.GetObject("cmdBabyPicShow.Image"), System.Drawing.Image)
        Me.cmdBabyPicShow.Location = New System.Drawing.Point(272, 300)
        Me.cmdBabyPicShow.Name = "cmdBabyPicShow"
        Me.cmdBabyPicShow.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicShow.TabIndex = 66
        Me.cmdBabyPicShow.UseVisualStyleBackColor = True
        '
        'cmdBabyPicPaste
        '
        Me.cmdBabyPicPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicPaste.Image = CType(resources.GetObject("cmdBabyPicPaste.Image"), System.Drawing.Image)
        Me.cmdBabyPicPaste.Location = New System.Drawing.Point(272, 278)
        Me.cmdBabyPicPaste.Name = "cmdBabyPicPaste"
        Me.cmdBabyPicPaste.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicPaste.TabIndex = 65
        Me.cmdBabyPicPaste.UseVisualStyleBackColor = True
        '
        'cmdbabyPicCopy
        '
        Me.cmdbabyPicCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdbabyPicCopy.Image = CType(resources.GetObject("cmdbabyPicCopy.Image"), System.Drawing.Image)
        Me.cmdbabyPicCopy.Location = New System.Drawing.Point(272, 256)
        Me.cmdbabyPicCopy.Name = "cmdbabyPicCopy"
        Me.cmdbabyPicCopy.Size = New System.Drawing.Size(26, 23)
        Me.cmdbabyPicCopy.TabIndex = 64
        Me.cmdbabyPicCopy.UseVisualStyleBackColor = True
        '
        'cmdBabyPicDelete
        '
        Me.cmdBabyPicDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicDelete.Image = CType(resources.GetObject("cmdBabyPicDelete.Image"), System.Drawing.Image)
        Me.cmdBabyPicDelete.Location = New System.Drawing.Point(272, 234)
        Me.cmdBabyPicDelete.Name = "cmdBabyPicDelete"
        Me.cmdBabyPicDelete.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicDelete.TabIndex = 63
        Me.cmdBabyPicDelete.UseVisualStyleBackColor = True
        '
        'cmdBabyPicLoad
        '
        Me.cmdBabyPicLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicLoad.Image = CType(resources.GetObject("cmdBabyPicLoad.Image"), System.Drawing.Image)
        Me.cmdBabyPicLoad.Location = New System.Drawing.Point(272, 213)
        Me.cmdBabyPicLoad.Name = "cmdBabyPicLoad"
        Me.cmdBabyPicLoad.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicLoad.TabIndex = 62
        Me.cmdBabyPicLoad.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Toy Picture:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(127, 210)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(139, 147)
        Me.Picture1.TabIndex = 8
        Me.Picture1.TabStop = False
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Toy Note:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBabyNote
        '
        Me.txtBabyNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBabyNote.Location = New System.Drawing.Point(127, 104)
        Me.txtBabyNote.Multiline = True
        Me.txtBabyNote.Name = "txtBabyNote"
        Me.txtBabyNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBabyNote.Size = New System.Drawing.Size(173, 100)
        Me.txtBabyNote.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Purchase Price:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbabyPurchase
        '
        Me.txtbabyPurchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbabyPurchase.Location = New System.Drawing.Point(127, 78)
        Me.txtbabyPurchase.Name = "txtbabyPurchase"
        Me.txtbabyPurchase.Size = New System.Drawing.Size(80, 20)
        Me.txtbabyPurchase.TabIndex = 4
        Me.txtbabyPurchase.Text = "0"
        Me.txtbabyPurchase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 16)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Purchase Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBabyDate
        '
        Me.txtBabyDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBabyDate.Location = New System.Drawing.Point(127, 52)
        Me.txtBabyDate.Name = "txtBabyDate"
        Me.txtBabyDate.Size = New System.Drawing.Size(80, 20)
        Me.txtBabyDate.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(15, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Toy Name:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBabyName
        '
        Me.txtBabyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBabyName.Location = New System.Drawing.Point(127, 26)
        Me.txtBabyName.Name = "txtBabyName"
        Me.txtBabyName.Size = New System.Drawing.Size(173, 20)
        Me.txtBabyName.TabIndex = 0
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(6, 347)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 67
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdbabyDelete
        '
        Me.cmdbabyDelete.Image = CType(resources.GetObject("cmdbabyDelete.Image"), System.Drawing.Image)
        Me.cmdbabyDelete.Location = New System.Drawing.Point(106, 347)
        Me.cmdbabyDelete.Name = "cmdbabyDelete"
        Me.cmdbabyDelete.Size = New System.Drawing.Size(30, 27)
        Me.cmdbabyDelete.TabIndex = 66
        Me.cmdbabyDelete.UseVisualStyleBackColor = True
        '
        'cmdbabyNew
        '
        Me.cmdbabyNew.Image = CType(resources.GetObject("cmdbabyNew.Image"), System.Drawing.Image)
        Me.cmdbabyNew.Location = New System.Drawing.Point(70, 347)
        Me.cmdbabyNew.Name = "cmdbabyNew"
        Me.cmdbabyNew.Size = New System.Drawing.Size(30, 27)
        Me.cmdbabyNew.TabIndex = 65
        Me.cmdbabyNew.UseVisualStyleBackColor = True
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(74, 18)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(62, 316)
        Me.List1_1.TabIndex = 64
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(6, 18)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(130, 314)
        Me.List1.TabIndex = 63
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.cmdChildDelete)
        Me.TabPage2.Controls.Add(Me.cmdChildNew)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.List2_1)
        Me.TabPage2.Controls.Add(Me.List2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(483, 382)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Childhood"
        '
        'cmdChildDelete
        '
        Me.cmdChildDelete.Image = CType(resources.GetObject("cmdChildDelete.Image"), System.Drawing.Image)
        Me.cmdChildDelete.Location = New System.Drawing.Point(111, 349)
        Me.cmdChildDelete.Name = "cmdChildDelete"
        Me.cmdChildDelete.Size = New System.Drawing.Size(30, 27)
        Me.cmdChildDelete.TabIndex = 45
        Me.cmdChildDelete.UseVisualStyleBackColor = True
        '
        'cmdChildNew
        '
        Me.cmdChildNew.Image = CType(resources.GetObject("cmdChildNew.Image"), System.Drawing.Image)
        Me.cmdChildNew.Location = New System.Drawing.Point(75, 349)
        Me.cmdChildNew.Name = "cmdChildNew"
        Me.cmdChildNew.Size = New System.Drawing.Size(30, 27)
        Me.cmdChildNew.TabIndex = 44
        Me.cmdChildNew.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dpChildDate)
        Me.GroupBox1.Controls.Add(Me.cmdChildShowPic)
        Me.GroupBox1.Controls.Add(Me.cmdChildPastePic)
        Me.GroupBox1.Controls.Add(Me.cmdChildCopyPic)
        Me.GroupBox1.Controls.Add(Me.cmdChildDeletePic)
        Me.GroupBox1.Controls.Add(Me.cmdChildLoadPic)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Picture2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtChildNote)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtChildPurchase)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtChildDate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtChildName)
        Me.GroupBox1.Location = New System.Drawing.Point(154, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(314, 363)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'dpChildDate
        '
        Me.dpChildDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpChildDate.Location = New System.Drawing.Point(127, 52)
        Me.dpChildDate.Name = "dpChildDate"
        Me.dpChildDate.Size = New System.Drawing.Size(77, 20)
        Me.dpChildDate.TabIndex = 67
        Me.dpChildDate.Visible = False
        '
        'cmdChildShowPic
        '
        Me.cmdChildShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildShowPic.Image = CType(resources.GetObject("cmdChildShowPic.Image"), System.Drawing.Image)
        Me.cmdChildShowPic.Location = New System.Drawing.Point(272, 300)
        Me.cmdChildShowPic.Name = "cmdChildShowPic"
        Me.cmdChildShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildShowPic.TabIndex = 66
        Me.cmdChildShowPic.UseVisualStyleBackColor = True
        '
        'cmdChildPastePic
        '
        Me.cmdChildPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildPastePic.Image = CType(resources.GetObject("cmdChildPastePic.Image"), System.Drawing.Image)
        Me.cmdChildPastePic.Location = New System.Drawing.Point(272, 278)
        Me.cmdChildPastePic.Name = "cmdChildPastePic"
        Me.cmdChildPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildPastePic.TabIndex = 65
        Me.cmdChildPastePic.UseVisualStyleBackColor = True
        '
        'cmdChildCopyPic
        '
        Me.cmdChildCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildCopyPic.Image = CType(resources.GetObject("cmdChildCopyPic.Image"), System.Drawing.Image)
        Me.cmdChildCopyPic.Location = New System.Drawing.Point(272, 256)
        Me.cmdChildCopyPic.Name = "cmdChildCopyPic"
        Me.cmdChildCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildCopyPic.TabIndex = 64
        Me.cmdChildCopyPic.UseVisualStyleBackColor = True
        '
        'cmdChildDeletePic
        '
        Me.cmdChildDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildDeletePic.Image = CType(resources.GetObject("cmdChildDeletePic.Image"), System.Drawing.Image)
        Me.cmdChildDeletePic.Location = New System.Drawing.Point(272, 234)
        Me.cmdChildDeletePic.Name = "cmdChildDeletePic"
        Me.cmdChildDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildDeletePic.TabIndex = 63
        Me.cmdChildDeletePic.UseVisualStyleBackColor = True
        '
        'cmdChildLoadPic
        '
        Me.cmdChildLoadPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChildLoadPic.Image = CType(resources.GetObject("cmdChildLoadPic.Image"), System.Drawing.Image)
        Me.cmdChildLoadPic.Location = New System.Drawing.Point(272, 213)
        Me.cmdChildLoadPic.Name = "cmdChildLoadPic"
        Me.cmdChildLoadPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdChildLoadPic.TabIndex = 62
        Me.cmdChildLoadPic.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(17, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Toy Picture:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.Location = New System.Drawing.Point(127, 210)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(139, 147)
        Me.Picture2.TabIndex = 8
        Me.Picture2.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Toy Note:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildNote
        '
        Me.txtChildNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildNote.Location = New System.Drawing.Point(127, 104)
        Me.txtChildNote.Multiline = True
        Me.txtChildNote.Name = "txtChildNote"
        Me.txtChildNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChildNote.Size = New System.Drawing.Size(173, 100)
        Me.txtChildNote.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(15, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Purchase Price:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildPurchase
        '
        Me.txtChildPurchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildPurchase.Location = New System.Drawing.Point(127, 78)
        Me.txtChildPurchase.Name = "txtChildPurchase"
        Me.txtChildPurchase.Size = New System.Drawing.Size(80, 20)
        Me.txtChildPurchase.TabIndex = 4
        Me.txtChildPurchase.Text = "0"
        Me.txtChildPurchase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Purchase Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildDate
        '
        Me.txtChildDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildDate.Location = New System.Drawing.Point(127, 52)
        Me.txtChildDate.Name = "txtChildDate"
        Me.txtChildDate.Size = New System.Drawing.Size(80, 20)
        Me.txtChildDate.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Toy Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildName
        '
        Me.txtChildName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildName.Location = New System.Drawing.Point(127, 26)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.Size = New System.Drawing.Size(173, 20)
        Me.txtChildName.TabIndex = 0
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(79, 20)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(62, 316)
        Me.List2_1.TabIndex = 1
        Me.List2_1.Visible = False
        '
        'List2
        '
        Me.List2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(11, 20)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(130, 314)
        Me.List2.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(206, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(117, 17)
        Me.Label11.TabIndex = 78
        Me.Label11.Text = "Child Name:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(417, 17)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 81
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(342, 16)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 80
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(329, 15)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(176, 21)
        Me.cboChild.TabIndex = 79
        '
        'frmToys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(516, 459)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmToys"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toys To remember"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtChildNote As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtChildPurchase As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtChildDate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChildName As System.Windows.Forms.TextBox
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdChildShowPic As System.Windows.Forms.Button
    Friend WithEvents cmdChildPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdChildCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdChildDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdChildLoadPic As System.Windows.Forms.Button
    Friend WithEvents cmdChildDelete As System.Windows.Forms.Button
    Friend WithEvents cmdChildNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBabyPicShow As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicPaste As System.Windows.Forms.Button
    Friend WithEvents cmdbabyPicCopy As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicDelete As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicLoad As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBabyNote As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtbabyPurchase As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBabyDate As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBabyName As System.Windows.Forms.TextBox
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdbabyDelete As System.Windows.Forms.Button
    Friend WithEvents cmdbabyNew As System.Windows.Forms.Button
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents dpChildDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dpBabyDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
End Class
