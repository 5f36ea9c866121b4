<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHospital
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Tab1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtHospitalNotes As System.Windows.Forms.TextBox
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents txtNotesAcq As System.Windows.Forms.TextBox
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents txtTimeLeft As System.Windows.Forms.TextBox
	Friend WithEvents dpTimeLeft As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtDateLeft As System.Windows.Forms.TextBox
	Friend WithEvents dpDateLeft As System.Windows.Forms.DateTimePicker
	Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtWhoDrowe As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtTheCar As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents cmdShowPic As System.Windows.Forms.Button
	Friend WithEvents cmdPastePic As System.Windows.Forms.Button
	Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
	Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
	Friend WithEvents cmdNewPic As System.Windows.Forms.Button
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtOurAddress As System.Windows.Forms.TextBox
	Friend WithEvents dpHomeAt As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtHomeAt As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents txtSleptAt As System.Windows.Forms.TextBox
	Friend WithEvents dpSleptAt As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents txtMetHome As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents txtPersonsVisit As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents txtWoke As System.Windows.Forms.TextBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdDeleteHospital As System.Windows.Forms.Button
	Friend WithEvents cmdNewHospital As System.Windows.Forms.Button
	Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHospital))
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtHospitalNotes = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtNotesAcq = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdShowPic = New System.Windows.Forms.Button
        Me.cmdPastePic = New System.Windows.Forms.Button
        Me.cmdCopyPic = New System.Windows.Forms.Button
        Me.cmdDeletePic = New System.Windows.Forms.Button
        Me.cmdNewPic = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTheCar = New System.Windows.Forms.TextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtWhoDrowe = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTimeLeft = New System.Windows.Forms.TextBox
        Me.dpTimeLeft = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDateLeft = New System.Windows.Forms.TextBox
        Me.dpDateLeft = New System.Windows.Forms.DateTimePicker
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPersonsVisit = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtWoke = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSleptAt = New System.Windows.Forms.TextBox
        Me.dpSleptAt = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMetHome = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtHomeAt = New System.Windows.Forms.TextBox
        Me.dpHomeAt = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtOurAddress = New System.Windows.Forms.TextBox
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdDeleteHospital = New System.Windows.Forms.Button
        Me.cmdNewHospital = New System.Windows.Forms.Button
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.Tab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Location = New System.Drawing.Point(12, 43)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(722, 492)
        Me.Tab1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(714, 466)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Notes"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtHospitalNotes)
        Me.Frame1.ForeColor = System.Drawing.Color.Yellow
        Me.Frame1.Location = New System.Drawing.Point(17, 21)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(672, 431)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Notes from the Hospital:"
        '
        'txtHospitalNotes
        '
        Me.txtHospitalNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospitalNotes.Location = New System.Drawing.Point(18, 32)
        Me.txtHospitalNotes.Multiline = True
        Me.txtHospitalNotes.Name = "txtHospitalNotes"
        Me.txtHospitalNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHospitalNotes.Size = New System.Drawing.Size(636, 385)
        Me.txtHospitalNotes.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.Frame2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(714, 466)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Acquaintance "
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtNotesAcq)
        Me.Frame2.ForeColor = System.Drawing.Color.Yellow
        Me.Frame2.Location = New System.Drawing.Point(21, 18)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(672, 431)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Acquaintance  from the Hospital, names and addresses:"
        '
        'txtNotesAcq
        '
        Me.txtNotesAcq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotesAcq.Location = New System.Drawing.Point(18, 32)
        Me.txtNotesAcq.Multiline = True
        Me.txtNotesAcq.Name = "txtNotesAcq"
        Me.txtNotesAcq.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotesAcq.Size = New System.Drawing.Size(636, 385)
        Me.txtNotesAcq.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(714, 466)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Departure"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Controls.Add(Me.cmdShowPic)
        Me.Frame3.Controls.Add(Me.cmdPastePic)
        Me.Frame3.Controls.Add(Me.cmdCopyPic)
        Me.Frame3.Controls.Add(Me.cmdDeletePic)
        Me.Frame3.Controls.Add(Me.cmdNewPic)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.txtTheCar)
        Me.Frame3.Controls.Add(Me.Picture1)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.txtWhoDrowe)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.Controls.Add(Me.txtTimeLeft)
        Me.Frame3.Controls.Add(Me.dpTimeLeft)
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Controls.Add(Me.txtDateLeft)
        Me.Frame3.Controls.Add(Me.dpDateLeft)
        Me.Frame3.Location = New System.Drawing.Point(13, 18)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(686, 438)
        Me.Frame3.TabIndex = 0
        Me.Frame3.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(169, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 19)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Car picture:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.Location = New System.Drawing.Point(544, 289)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdShowPic.TabIndex = 51
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(544, 267)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdPastePic.TabIndex = 50
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(544, 245)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdCopyPic.TabIndex = 49
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.Location = New System.Drawing.Point(544, 224)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(26, 23)
        Me.cmdDeletePic.TabIndex = 48
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(544, 202)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(26, 23)
        Me.cmdNewPic.TabIndex = 47
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(130, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 19)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "The car was a:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTheCar
        '
        Me.txtTheCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTheCar.Location = New System.Drawing.Point(325, 148)
        Me.txtTheCar.Name = "txtTheCar"
        Me.txtTheCar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTheCar.Size = New System.Drawing.Size(213, 20)
        Me.txtTheCar.TabIndex = 17
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(325, 196)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(213, 199)
        Me.Picture1.TabIndex = 16
        Me.Picture1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(136, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 19)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Who drowe the car:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWhoDrowe
        '
        Me.txtWhoDrowe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWhoDrowe.Location = New System.Drawing.Point(325, 112)
        Me.txtWhoDrowe.Name = "txtWhoDrowe"
        Me.txtWhoDrowe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhoDrowe.Size = New System.Drawing.Size(345, 20)
        Me.txtWhoDrowe.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(130, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Time left hospital:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeLeft
        '
        Me.txtTimeLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimeLeft.Location = New System.Drawing.Point(326, 68)
        Me.txtTimeLeft.Name = "txtTimeLeft"
        Me.txtTimeLeft.Size = New System.Drawing.Size(93, 20)
        Me.txtTimeLeft.TabIndex = 12
        '
        'dpTimeLeft
        '
        Me.dpTimeLeft.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpTimeLeft.Location = New System.Drawing.Point(325, 67)
        Me.dpTimeLeft.Name = "dpTimeLeft"
        Me.dpTimeLeft.Size = New System.Drawing.Size(94, 20)
        Me.dpTimeLeft.TabIndex = 11
        Me.dpTimeLeft.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(130, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date left hospital:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateLeft
        '
        Me.txtDateLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateLeft.Location = New System.Drawing.Point(325, 34)
        Me.txtDateLeft.Name = "txtDateLeft"
        Me.txtDateLeft.Size = New System.Drawing.Size(94, 20)
        Me.txtDateLeft.TabIndex = 10
        '
        'dpDateLeft
        '
        Me.dpDateLeft.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDateLeft.Location = New System.Drawing.Point(325, 33)
        Me.dpDateLeft.Name = "dpDateLeft"
        Me.dpDateLeft.Size = New System.Drawing.Size(93, 20)
        Me.dpDateLeft.TabIndex = 9
        Me.dpDateLeft.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.Frame4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(714, 466)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Home again"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Label11)
        Me.Frame4.Controls.Add(Me.txtPersonsVisit)
        Me.Frame4.Controls.Add(Me.Label10)
        Me.Frame4.Controls.Add(Me.txtWoke)
        Me.Frame4.Controls.Add(Me.Label9)
        Me.Frame4.Controls.Add(Me.txtSleptAt)
        Me.Frame4.Controls.Add(Me.dpSleptAt)
        Me.Frame4.Controls.Add(Me.Label8)
        Me.Frame4.Controls.Add(Me.txtMetHome)
        Me.Frame4.Controls.Add(Me.Label7)
        Me.Frame4.Controls.Add(Me.txtHomeAt)
        Me.Frame4.Controls.Add(Me.dpHomeAt)
        Me.Frame4.Controls.Add(Me.Label6)
        Me.Frame4.Controls.Add(Me.txtOurAddress)
        Me.Frame4.ForeColor = System.Drawing.Color.Yellow
        Me.Frame4.Location = New System.Drawing.Point(15, 15)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(679, 435)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Home from the hospital:"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 324)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(258, 27)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "First persons who visited me at home:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPersonsVisit
        '
        Me.txtPersonsVisit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPersonsVisit.Location = New System.Drawing.Point(272, 324)
        Me.txtPersonsVisit.Multiline = True
        Me.txtPersonsVisit.Name = "txtPersonsVisit"
        Me.txtPersonsVisit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPersonsVisit.Size = New System.Drawing.Size(383, 96)
        Me.txtPersonsVisit.TabIndex = 64
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(9, 294)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(257, 25)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Woke number of times first night:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWoke
        '
        Me.txtWoke.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWoke.Location = New System.Drawing.Point(272, 298)
        Me.txtWoke.Name = "txtWoke"
        Me.txtWoke.Size = New System.Drawing.Size(90, 20)
        Me.txtWoke.TabIndex = 62
        Me.txtWoke.Text = "0"
        Me.txtWoke.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 272)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(254, 27)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Slept first night at (hour):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSleptAt
        '
        Me.txtSleptAt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSleptAt.Location = New System.Drawing.Point(272, 272)
        Me.txtSleptAt.Name = "txtSleptAt"
        Me.txtSleptAt.Size = New System.Drawing.Size(90, 20)
        Me.txtSleptAt.TabIndex = 60
        '
        'dpSleptAt
        '
        Me.dpSleptAt.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpSleptAt.Location = New System.Drawing.Point(272, 272)
        Me.dpSleptAt.Name = "dpSleptAt"
        Me.dpSleptAt.Size = New System.Drawing.Size(92, 20)
        Me.dpSleptAt.TabIndex = 59
        Me.dpSleptAt.Visible = False
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(251, 26)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "We were met at home by:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMetHome
        '
        Me.txtMetHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMetHome.Location = New System.Drawing.Point(272, 159)
        Me.txtMetHome.Multiline = True
        Me.txtMetHome.Name = "txtMetHome"
        Me.txtMetHome.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMetHome.Size = New System.Drawing.Size(383, 107)
        Me.txtMetHome.TabIndex = 57
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(18, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(248, 26)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "We came home at (hour):"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHomeAt
        '
        Me.txtHomeAt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHomeAt.Location = New System.Drawing.Point(272, 133)
        Me.txtHomeAt.Name = "txtHomeAt"
        Me.txtHomeAt.Size = New System.Drawing.Size(90, 20)
        Me.txtHomeAt.TabIndex = 55
        '
        'dpHomeAt
        '
        Me.dpHomeAt.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dpHomeAt.Location = New System.Drawing.Point(272, 133)
        Me.dpHomeAt.Name = "dpHomeAt"
        Me.dpHomeAt.Size = New System.Drawing.Size(92, 20)
        Me.dpHomeAt.TabIndex = 54
        Me.dpHomeAt.Visible = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(83, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(183, 19)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Our address was:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOurAddress
        '
        Me.txtOurAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOurAddress.Location = New System.Drawing.Point(272, 19)
        Me.txtOurAddress.Multiline = True
        Me.txtOurAddress.Name = "txtOurAddress"
        Me.txtOurAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOurAddress.Size = New System.Drawing.Size(383, 107)
        Me.txtOurAddress.TabIndex = 15
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(653, 21)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(46, 20)
        Me.txtChild.TabIndex = 57
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(557, 24)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(47, 17)
        Me.lstChild.TabIndex = 56
        Me.lstChild.Visible = False
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(375, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 19)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Child Name:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(532, 21)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(198, 21)
        Me.cboChild.TabIndex = 54
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(704, 537)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 60
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdDeleteHospital
        '
        Me.cmdDeleteHospital.Image = CType(resources.GetObject("cmdDeleteHospital.Image"), System.Drawing.Image)
        Me.cmdDeleteHospital.Location = New System.Drawing.Point(42, 537)
        Me.cmdDeleteHospital.Name = "cmdDeleteHospital"
        Me.cmdDeleteHospital.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteHospital.TabIndex = 59
        Me.cmdDeleteHospital.UseVisualStyleBackColor = True
        '
        'cmdNewHospital
        '
        Me.cmdNewHospital.Image = CType(resources.GetObject("cmdNewHospital.Image"), System.Drawing.Image)
        Me.cmdNewHospital.Location = New System.Drawing.Point(12, 537)
        Me.cmdNewHospital.Name = "cmdNewHospital"
        Me.cmdNewHospital.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewHospital.TabIndex = 58
        Me.cmdNewHospital.UseVisualStyleBackColor = True
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmHospital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(741, 568)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdDeleteHospital)
        Me.Controls.Add(Me.cmdNewHospital)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.Tab1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHospital"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hospital"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
