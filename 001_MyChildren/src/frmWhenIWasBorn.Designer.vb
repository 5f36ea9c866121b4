<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWhenIWasBorn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWhenIWasBorn))
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtNewspapersWrote = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtMilk = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDim = New System.Windows.Forms.ComboBox()
        Me.txtWage = New System.Windows.Forms.TextBox()
        Me.txtPetrol = New System.Windows.Forms.TextBox()
        Me.txtNewspaper = New System.Windows.Forms.TextBox()
        Me.txtBread = New System.Windows.Forms.TextBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboCurrency2 = New System.Windows.Forms.ComboBox()
        Me.cboCurrency1 = New System.Windows.Forms.ComboBox()
        Me.txtDiv2 = New System.Windows.Forms.TextBox()
        Me.txtDiv1 = New System.Windows.Forms.TextBox()
        Me.txtEuro = New System.Windows.Forms.TextBox()
        Me.txtDollar = New System.Windows.Forms.TextBox()
        Me.txtDmark = New System.Windows.Forms.TextBox()
        Me.txtYen = New System.Windows.Forms.TextBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.txtFashion = New System.Windows.Forms.TextBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.cmdBabyPicShow = New System.Windows.Forms.Button()
        Me.cmdBabyPicPaste = New System.Windows.Forms.Button()
        Me.cmdbabyPicCopy = New System.Windows.Forms.Button()
        Me.cmdBabyPicDelete = New System.Windows.Forms.Button()
        Me.cmdBabyPicLoad = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdWhenBornDelete = New System.Windows.Forms.Button()
        Me.cmdbabyNew = New System.Windows.Forms.Button()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(397, 22)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(117, 17)
        Me.lblName.TabIndex = 82
        Me.lblName.Text = "Child Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(606, 18)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 81
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(534, 18)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 80
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(521, 17)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(193, 21)
        Me.cboChild.TabIndex = 79
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtNewspapersWrote)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(12, 41)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(360, 227)
        Me.Frame1.TabIndex = 83
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "The Newspapers Wrote About:"
        '
        'txtNewspapersWrote
        '
        Me.txtNewspapersWrote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNewspapersWrote.Location = New System.Drawing.Point(13, 20)
        Me.txtNewspapersWrote.Multiline = True
        Me.txtNewspapersWrote.Name = "txtNewspapersWrote"
        Me.txtNewspapersWrote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNewspapersWrote.Size = New System.Drawing.Size(330, 200)
        Me.txtNewspapersWrote.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Label25)
        Me.Frame2.Controls.Add(Me.Label26)
        Me.Frame2.Controls.Add(Me.txtMilk)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.cboDim)
        Me.Frame2.Controls.Add(Me.txtWage)
        Me.Frame2.Controls.Add(Me.txtPetrol)
        Me.Frame2.Controls.Add(Me.txtNewspaper)
        Me.Frame2.Controls.Add(Me.txtBread)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(378, 41)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(339, 153)
        Me.Frame2.TabIndex = 84
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "The Price Of:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(240, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 13)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "US$"
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(26, 38)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 19)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "A Pint Of Milk:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMilk
        '
        Me.txtMilk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMilk.Location = New System.Drawing.Point(160, 38)
        Me.txtMilk.Name = "txtMilk"
        Me.txtMilk.Size = New System.Drawing.Size(74, 20)
        Me.txtMilk.TabIndex = 13
        Me.txtMilk.Text = "0"
        Me.txtMilk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(239, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "US$"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(239, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "US$"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(239, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "US$"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(240, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "US$"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(27, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "The Hourly Wage Was:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(27, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Petrol:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(25, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 19)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "A Newspaper:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(26, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "A Bread:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDim
        '
        Me.cboDim.FormattingEnabled = True
        Me.cboDim.Location = New System.Drawing.Point(273, 87)
        Me.cboDim.Name = "cboDim"
        Me.cboDim.Size = New System.Drawing.Size(51, 21)
        Me.cboDim.TabIndex = 4
        '
        'txtWage
        '
        Me.txtWage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWage.Location = New System.Drawing.Point(159, 113)
        Me.txtWage.Name = "txtWage"
        Me.txtWage.Size = New System.Drawing.Size(74, 20)
        Me.txtWage.TabIndex = 3
        Me.txtWage.Text = "0"
        Me.txtWage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPetrol
        '
        Me.txtPetrol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPetrol.Location = New System.Drawing.Point(159, 87)
        Me.txtPetrol.Name = "txtPetrol"
        Me.txtPetrol.Size = New System.Drawing.Size(74, 20)
        Me.txtPetrol.TabIndex = 2
        Me.txtPetrol.Text = "0"
        Me.txtPetrol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewspaper
        '
        Me.txtNewspaper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNewspaper.Location = New System.Drawing.Point(159, 62)
        Me.txtNewspaper.Name = "txtNewspaper"
        Me.txtNewspaper.Size = New System.Drawing.Size(74, 20)
        Me.txtNewspaper.TabIndex = 1
        Me.txtNewspaper.Text = "0"
        Me.txtNewspaper.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBread
        '
        Me.txtBread.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBread.Location = New System.Drawing.Point(160, 13)
        Me.txtBread.Name = "txtBread"
        Me.txtBread.Size = New System.Drawing.Size(74, 20)
        Me.txtBread.TabIndex = 0
        Me.txtBread.Text = "0"
        Me.txtBread.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label24)
        Me.Frame3.Controls.Add(Me.Label23)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.Label21)
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.Label19)
        Me.Frame3.Controls.Add(Me.Label18)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.cboCurrency2)
        Me.Frame3.Controls.Add(Me.cboCurrency1)
        Me.Frame3.Controls.Add(Me.txtDiv2)
        Me.Frame3.Controls.Add(Me.txtDiv1)
        Me.Frame3.Controls.Add(Me.txtEuro)
        Me.Frame3.Controls.Add(Me.txtDollar)
        Me.Frame3.Controls.Add(Me.txtDmark)
        Me.Frame3.Controls.Add(Me.txtYen)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(378, 200)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(339, 224)
        Me.Frame3.TabIndex = 85
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Currency Exchange:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(279, 173)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(28, 13)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "US$"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(279, 147)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "US$"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(282, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(28, 13)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "US$"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(282, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "US$"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(282, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 13)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "US$"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(282, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "US$"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(235, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "against"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(235, 173)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "against"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(235, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "against"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(235, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "against"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(236, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "against"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(235, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "against"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 19)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Exchange Rate Euro:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 19)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Exchange Rate US$:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(145, 19)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Exchange Rate D-Mark:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 19)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Exchange Rate YEN:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency2
        '
        Me.cboCurrency2.FormattingEnabled = True
        Me.cboCurrency2.Location = New System.Drawing.Point(42, 170)
        Me.cboCurrency2.Name = "cboCurrency2"
        Me.cboCurrency2.Size = New System.Drawing.Size(108, 21)
        Me.cboCurrency2.TabIndex = 9
        '
        'cboCurrency1
        '
        Me.cboCurrency1.FormattingEnabled = True
        Me.cboCurrency1.Location = New System.Drawing.Point(42, 144)
        Me.cboCurrency1.Name = "cboCurrency1"
        Me.cboCurrency1.Size = New System.Drawing.Size(108, 21)
        Me.cboCurrency1.TabIndex = 8
        '
        'txtDiv2
        '
        Me.txtDiv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv2.Location = New System.Drawing.Point(156, 170)
        Me.txtDiv2.Name = "txtDiv2"
        Me.txtDiv2.Size = New System.Drawing.Size(74, 20)
        Me.txtDiv2.TabIndex = 6
        Me.txtDiv2.Text = "0"
        Me.txtDiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDiv1
        '
        Me.txtDiv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv1.Location = New System.Drawing.Point(156, 144)
        Me.txtDiv1.Name = "txtDiv1"
        Me.txtDiv1.Size = New System.Drawing.Size(74, 20)
        Me.txtDiv1.TabIndex = 5
        Me.txtDiv1.Text = "0"
        Me.txtDiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEuro
        '
        Me.txtEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuro.Location = New System.Drawing.Point(156, 118)
        Me.txtEuro.Name = "txtEuro"
        Me.txtEuro.Size = New System.Drawing.Size(74, 20)
        Me.txtEuro.TabIndex = 4
        Me.txtEuro.Text = "0"
        Me.txtEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDollar
        '
        Me.txtDollar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDollar.Location = New System.Drawing.Point(156, 92)
        Me.txtDollar.Name = "txtDollar"
        Me.txtDollar.Size = New System.Drawing.Size(74, 20)
        Me.txtDollar.TabIndex = 3
        Me.txtDollar.Text = "0"
        Me.txtDollar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDmark
        '
        Me.txtDmark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDmark.Location = New System.Drawing.Point(156, 66)
        Me.txtDmark.Name = "txtDmark"
        Me.txtDmark.Size = New System.Drawing.Size(74, 20)
        Me.txtDmark.TabIndex = 2
        Me.txtDmark.Text = "0"
        Me.txtDmark.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYen
        '
        Me.txtYen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYen.Location = New System.Drawing.Point(156, 40)
        Me.txtYen.Name = "txtYen"
        Me.txtYen.Size = New System.Drawing.Size(74, 20)
        Me.txtYen.TabIndex = 1
        Me.txtYen.Text = "0"
        Me.txtYen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.txtFashion)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(377, 430)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(338, 158)
        Me.Frame4.TabIndex = 86
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "What Was The Fashion:"
        '
        'txtFashion
        '
        Me.txtFashion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFashion.Location = New System.Drawing.Point(14, 19)
        Me.txtFashion.Multiline = True
        Me.txtFashion.Name = "txtFashion"
        Me.txtFashion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFashion.Size = New System.Drawing.Size(303, 133)
        Me.txtFashion.TabIndex = 1
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.cmdBabyPicShow)
        Me.Frame5.Controls.Add(Me.cmdBabyPicPaste)
        Me.Frame5.Controls.Add(Me.cmdbabyPicCopy)
        Me.Frame5.Controls.Add(Me.cmdBabyPicDelete)
        Me.Frame5.Controls.Add(Me.cmdBabyPicLoad)
        Me.Frame5.Controls.Add(Me.Picture1)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(15, 278)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(356, 284)
        Me.Frame5.TabIndex = 87
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Fashion Picture:"
        '
        'cmdBabyPicShow
        '
        Me.cmdBabyPicShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicShow.Image = CType(resources.GetObject("cmdBabyPicShow.Image"), System.Drawing.Image)
        Me.cmdBabyPicShow.Location = New System.Drawing.Point(293, 111)
        Me.cmdBabyPicShow.Name = "cmdBabyPicShow"
        Me.cmdBabyPicShow.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicShow.TabIndex = 71
        Me.cmdBabyPicShow.UseVisualStyleBackColor = True
        '
        'cmdBabyPicPaste
        '
        Me.cmdBabyPicPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicPaste.Image = CType(resources.GetObject("cmdBabyPicPaste.Image"), System.Drawing.Image)
        Me.cmdBabyPicPaste.Location = New System.Drawing.Point(293, 89)
        Me.cmdBabyPicPaste.Name = "cmdBabyPicPaste"
        Me.cmdBabyPicPaste.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicPaste.TabIndex = 70
        Me.cmdBabyPicPaste.UseVisualStyleBackColor = True
        '
        'cmdbabyPicCopy
        '
        Me.cmdbabyPicCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdbabyPicCopy.Image = CType(resources.GetObject("cmdbabyPicCopy.Image"), System.Drawing.Image)
        Me.cmdbabyPicCopy.Location = New System.Drawing.Point(293, 67)
        Me.cmdbabyPicCopy.Name = "cmdbabyPicCopy"
        Me.cmdbabyPicCopy.Size = New System.Drawing.Size(26, 23)
        Me.cmdbabyPicCopy.TabIndex = 69
        Me.cmdbabyPicCopy.UseVisualStyleBackColor = True
        '
        'cmdBabyPicDelete
        '
        Me.cmdBabyPicDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicDelete.Image = CType(resources.GetObject("cmdBabyPicDelete.Image"), System.Drawing.Image)
        Me.cmdBabyPicDelete.Location = New System.Drawing.Point(293, 45)
        Me.cmdBabyPicDelete.Name = "cmdBabyPicDelete"
        Me.cmdBabyPicDelete.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicDelete.TabIndex = 68
        Me.cmdBabyPicDelete.UseVisualStyleBackColor = True
        '
        'cmdBabyPicLoad
        '
        Me.cmdBabyPicLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBabyPicLoad.Image = CType(resources.GetObject("cmdBabyPicLoad.Image"), System.Drawing.Image)
        Me.cmdBabyPicLoad.Location = New System.Drawing.Point(293, 24)
        Me.cmdBabyPicLoad.Name = "cmdBabyPicLoad"
        Me.cmdBabyPicLoad.Size = New System.Drawing.Size(26, 23)
        Me.cmdBabyPicLoad.TabIndex = 67
        Me.cmdBabyPicLoad.UseVisualStyleBackColor = True
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(18, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(269, 243)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(13, 568)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 90
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdWhenBornDelete
        '
        Me.cmdWhenBornDelete.Image = CType(resources.GetObject("cmdWhenBornDelete.Image"), System.Drawing.Image)
        Me.cmdWhenBornDelete.Location = New System.Drawing.Point(341, 567)
        Me.cmdWhenBornDelete.Name = "cmdWhenBornDelete"
        Me.cmdWhenBornDelete.Size = New System.Drawing.Size(30, 27)
        Me.cmdWhenBornDelete.TabIndex = 89
        Me.cmdWhenBornDelete.UseVisualStyleBackColor = True
        '
        'cmdbabyNew
        '
        Me.cmdbabyNew.Image = CType(resources.GetObject("cmdbabyNew.Image"), System.Drawing.Image)
        Me.cmdbabyNew.Location = New System.Drawing.Point(305, 567)
        Me.cmdbabyNew.Name = "cmdbabyNew"
        Me.cmdbabyNew.Size = New System.Drawing.Size(30, 27)
        Me.cmdbabyNew.TabIndex = 88
        Me.cmdbabyNew.UseVisualStyleBackColor = True
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmWhenIWasBorn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(730, 600)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdWhenBornDelete)
        Me.Controls.Add(Me.cmdbabyNew)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWhenIWasBorn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "When I Was Born then..."
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNewspapersWrote As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDim As System.Windows.Forms.ComboBox
    Friend WithEvents txtWage As System.Windows.Forms.TextBox
    Friend WithEvents txtPetrol As System.Windows.Forms.TextBox
    Friend WithEvents txtNewspaper As System.Windows.Forms.TextBox
    Friend WithEvents txtBread As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiv1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuro As System.Windows.Forms.TextBox
    Friend WithEvents txtDollar As System.Windows.Forms.TextBox
    Friend WithEvents txtDmark As System.Windows.Forms.TextBox
    Friend WithEvents txtYen As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCurrency1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDiv2 As System.Windows.Forms.TextBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFashion As System.Windows.Forms.TextBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdBabyPicShow As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicPaste As System.Windows.Forms.Button
    Friend WithEvents cmdbabyPicCopy As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicDelete As System.Windows.Forms.Button
    Friend WithEvents cmdBabyPicLoad As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdWhenBornDelete As System.Windows.Forms.Button
    Friend WithEvents cmdbabyNew As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtMilk As System.Windows.Forms.TextBox
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
End Class
