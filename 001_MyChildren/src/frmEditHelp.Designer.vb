<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditHelp))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtFontSize0 = New System.Windows.Forms.NumericUpDown
        Me.txtFonts0 = New System.Windows.Forms.TextBox
        Me.lblHelp = New System.Windows.Forms.Label
        Me.Text1_0 = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbLanguage0 = New System.Windows.Forms.ComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnBold = New System.Windows.Forms.ToolStripButton
        Me.btnUnderline = New System.Windows.Forms.ToolStripButton
        Me.btnItalic = New System.Windows.Forms.ToolStripButton
        Me.btnLeft = New System.Windows.Forms.ToolStripButton
        Me.btnJustify = New System.Windows.Forms.ToolStripButton
        Me.btnRight = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.btnPaste = New System.Windows.Forms.ToolStripButton
        Me.btnCopy = New System.Windows.Forms.ToolStripButton
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.btnPicture = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.txtFontSize1 = New System.Windows.Forms.NumericUpDown
        Me.txtFonts1 = New System.Windows.Forms.TextBox
        Me.Text1_1 = New System.Windows.Forms.RichTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbLanguage1 = New System.Windows.Forms.ComboBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btnBold1 = New System.Windows.Forms.ToolStripButton
        Me.btnUline1 = New System.Windows.Forms.ToolStripButton
        Me.btnItalic1 = New System.Windows.Forms.ToolStripButton
        Me.btnLeft1 = New System.Windows.Forms.ToolStripButton
        Me.btnMid1 = New System.Windows.Forms.ToolStripButton
        Me.btnRight1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.btnCopy1 = New System.Windows.Forms.ToolStripButton
        Me.btnPaste1 = New System.Windows.Forms.ToolStripButton
        Me.btnUndu1 = New System.Windows.Forms.ToolStripButton
        Me.btnPicture1 = New System.Windows.Forms.ToolStripButton
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.txtFontSize0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.txtFontSize1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AccessibleName = "Panel1"
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtFontSize0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtFonts0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblHelp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Text1_0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbLanguage0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Panel1.ForeColor = System.Drawing.Color.Black
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AccessibleName = "Panel2"
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFontSize1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFonts1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Text1_1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbLanguage1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel2.ForeColor = System.Drawing.Color.Black
        Me.SplitContainer1.Size = New System.Drawing.Size(666, 638)
        Me.SplitContainer1.SplitterDistance = 324
        Me.SplitContainer1.TabIndex = 0
        '
        'txtFontSize0
        '
        Me.txtFontSize0.Location = New System.Drawing.Point(43, 38)
        Me.txtFontSize0.Name = "txtFontSize0"
        Me.txtFontSize0.Size = New System.Drawing.Size(50, 20)
        Me.txtFontSize0.TabIndex = 23
        '
        'txtFonts0
        '
        Me.txtFonts0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFonts0.Location = New System.Drawing.Point(99, 38)
        Me.txtFonts0.Name = "txtFonts0"
        Me.txtFonts0.Size = New System.Drawing.Size(208, 20)
        Me.txtFonts0.TabIndex = 20
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Location = New System.Drawing.Point(10, 72)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(39, 13)
        Me.lblHelp.TabIndex = 7
        Me.lblHelp.Text = "lblHelp"
        Me.lblHelp.Visible = False
        '
        'Text1_0
        '
        Me.Text1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1_0.EnableAutoDragDrop = True
        Me.Text1_0.Location = New System.Drawing.Point(16, 120)
        Me.Text1_0.Name = "Text1_0"
        Me.Text1_0.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.Text1_0.Size = New System.Drawing.Size(291, 508)
        Me.Text1_0.TabIndex = 6
        Me.Text1_0.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "The English Text"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLanguage0
        '
        Me.cmbLanguage0.FormattingEnabled = True
        Me.cmbLanguage0.Location = New System.Drawing.Point(99, 64)
        Me.cmbLanguage0.Name = "cmbLanguage0"
        Me.cmbLanguage0.Size = New System.Drawing.Size(208, 21)
        Me.cmbLanguage0.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Silver
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnLeft, Me.btnJustify, Me.btnRight, Me.ToolStripButton4, Me.btnPaste, Me.btnCopy, Me.btnDelete, Me.btnPicture, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(324, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnBold
        '
        Me.btnBold.BackColor = System.Drawing.Color.Silver
        Me.btnBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(23, 22)
        Me.btnBold.Text = "Bold"
        '
        'btnUnderline
        '
        Me.btnUnderline.BackColor = System.Drawing.Color.Silver
        Me.btnUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(23, 22)
        Me.btnUnderline.Text = "Underline"
        '
        'btnItalic
        '
        Me.btnItalic.BackColor = System.Drawing.Color.Silver
        Me.btnItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(23, 22)
        Me.btnItalic.Text = "Italic"
        '
        'btnLeft
        '
        Me.btnLeft.BackColor = System.Drawing.Color.Silver
        Me.btnLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(23, 22)
        Me.btnLeft.Text = "Left"
        '
        'btnJustify
        '
        Me.btnJustify.BackColor = System.Drawing.Color.Silver
        Me.btnJustify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnJustify.Image = CType(resources.GetObject("btnJustify.Image"), System.Drawing.Image)
        Me.btnJustify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnJustify.Name = "btnJustify"
        Me.btnJustify.Size = New System.Drawing.Size(23, 22)
        Me.btnJustify.Text = "Justify"
        '
        'btnRight
        '
        Me.btnRight.BackColor = System.Drawing.Color.Silver
        Me.btnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 22)
        Me.btnRight.Text = "ToolStripButton12"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.ToolTipText = "Select a new text font"
        '
        'btnPaste
        '
        Me.btnPaste.BackColor = System.Drawing.Color.Silver
        Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste.Text = "Paste"
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.Silver
        Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy.Text = "Copy"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Silver
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "Re-Do"
        '
        'btnPicture
        '
        Me.btnPicture.BackColor = System.Drawing.Color.Silver
        Me.btnPicture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPicture.Image = CType(resources.GetObject("btnPicture.Image"), System.Drawing.Image)
        Me.btnPicture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Size = New System.Drawing.Size(23, 22)
        Me.btnPicture.Text = "Picture"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Select text color"
        '
        'txtFontSize1
        '
        Me.txtFontSize1.Location = New System.Drawing.Point(245, 38)
        Me.txtFontSize1.Name = "txtFontSize1"
        Me.txtFontSize1.Size = New System.Drawing.Size(50, 20)
        Me.txtFontSize1.TabIndex = 24
        '
        'txtFonts1
        '
        Me.txtFonts1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFonts1.Location = New System.Drawing.Point(18, 38)
        Me.txtFonts1.Name = "txtFonts1"
        Me.txtFonts1.Size = New System.Drawing.Size(221, 20)
        Me.txtFonts1.TabIndex = 19
        '
        'Text1_1
        '
        Me.Text1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1_1.Location = New System.Drawing.Point(19, 120)
        Me.Text1_1.Name = "Text1_1"
        Me.Text1_1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.Text1_1.Size = New System.Drawing.Size(301, 508)
        Me.Text1_1.TabIndex = 10
        Me.Text1_1.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Your Language Text"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLanguage1
        '
        Me.cmbLanguage1.FormattingEnabled = True
        Me.cmbLanguage1.Location = New System.Drawing.Point(19, 64)
        Me.cmbLanguage1.Name = "cmbLanguage1"
        Me.cmbLanguage1.Size = New System.Drawing.Size(220, 21)
        Me.cmbLanguage1.TabIndex = 7
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Silver
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBold1, Me.btnUline1, Me.btnItalic1, Me.btnLeft1, Me.btnMid1, Me.btnRight1, Me.ToolStripButton2, Me.btnPaste1, Me.btnCopy1, Me.btnUndu1, Me.btnPicture1, Me.ToolStripButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(338, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnBold1
        '
        Me.btnBold1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold1.Image = CType(resources.GetObject("btnBold1.Image"), System.Drawing.Image)
        Me.btnBold1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold1.Name = "btnBold1"
        Me.btnBold1.Size = New System.Drawing.Size(23, 22)
        Me.btnBold1.Text = "Bold"
        '
        'btnUline1
        '
        Me.btnUline1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUline1.Image = CType(resources.GetObject("btnUline1.Image"), System.Drawing.Image)
        Me.btnUline1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUline1.Name = "btnUline1"
        Me.btnUline1.Size = New System.Drawing.Size(23, 22)
        Me.btnUline1.Text = "Underline"
        '
        'btnItalic1
        '
        Me.btnItalic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic1.Image = CType(resources.GetObject("btnItalic1.Image"), System.Drawing.Image)
        Me.btnItalic1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic1.Name = "btnItalic1"
        Me.btnItalic1.Size = New System.Drawing.Size(23, 22)
        Me.btnItalic1.Text = "Italic"
        '
        'btnLeft1
        '
        Me.btnLeft1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLeft1.Image = CType(resources.GetObject("btnLeft1.Image"), System.Drawing.Image)
        Me.btnLeft1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLeft1.Name = "btnLeft1"
        Me.btnLeft1.Size = New System.Drawing.Size(23, 22)
        Me.btnLeft1.Text = "Left"
        '
        'btnMid1
        '
        Me.btnMid1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMid1.Image = CType(resources.GetObject("btnMid1.Image"), System.Drawing.Image)
        Me.btnMid1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMid1.Name = "btnMid1"
        Me.btnMid1.Size = New System.Drawing.Size(23, 22)
        Me.btnMid1.Text = "Justify"
        '
        'btnRight1
        '
        Me.btnRight1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight1.Image = CType(resources.GetObject("btnRight1.Image"), System.Drawing.Image)
        Me.btnRight1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight1.Name = "btnRight1"
        Me.btnRight1.Size = New System.Drawing.Size(23, 22)
        Me.btnRight1.Text = "ToolStripButton9"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Select text color"
        '
        'btnCopy1
        '
        Me.btnCopy1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy1.Image = CType(resources.GetObject("btnCopy1.Image"), System.Drawing.Image)
        Me.btnCopy1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy1.Name = "btnCopy1"
        Me.btnCopy1.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy1.Text = "Copy"
        '
        'btnPaste1
        '
        Me.btnPaste1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste1.Image = CType(resources.GetObject("btnPaste1.Image"), System.Drawing.Image)
        Me.btnPaste1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste1.Name = "btnPaste1"
        Me.btnPaste1.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste1.Text = "Paste"
        '
        'btnUndu1
        '
        Me.btnUndu1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndu1.Image = CType(resources.GetObject("btnUndu1.Image"), System.Drawing.Image)
        Me.btnUndu1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndu1.Name = "btnUndu1"
        Me.btnUndu1.Size = New System.Drawing.Size(23, 22)
        Me.btnUndu1.Text = "Re-Do"
        '
        'btnPicture1
        '
        Me.btnPicture1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPicture1.Image = CType(resources.GetObject("btnPicture1.Image"), System.Drawing.Image)
        Me.btnPicture1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPicture1.Name = "btnPicture1"
        Me.btnPicture1.Size = New System.Drawing.Size(23, 22)
        Me.btnPicture1.Text = "Picture"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.ToolTipText = "Select a text color"
        '
        'frmEditHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(666, 638)
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Help"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.txtFontSize0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.txtFontSize1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnderline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnJustify As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbLanguage0 As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPicture As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBold1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUline1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnItalic1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLeft1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMid1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCopy1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPaste1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUndu1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPicture1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLanguage1 As System.Windows.Forms.ComboBox
    Friend WithEvents Text1_0 As System.Windows.Forms.RichTextBox
    Friend WithEvents Text1_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRight1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents txtFonts1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFonts0 As System.Windows.Forms.TextBox
    Friend WithEvents txtFontSize0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtFontSize1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
End Class
