<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyChildren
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
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public Cmd1 As System.Windows.Forms.PrintDialog
    Public WithEvents StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyChildren))
        Me.Cmd1 = New System.Windows.Forms.PrintDialog()
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPregnancy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIamPregnant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPregnancyControl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPregnancyNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAntenatal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTerm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPregToRemember = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPregFaNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthRem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthThe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthDairy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthAcq = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthLeaving = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthPram = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthWhenBorne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBirthFaNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaptism = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapChrist = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapGodmother = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBapFaNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfWeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeeth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfFood = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfHealth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfBooks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfToys = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfFaNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildhood = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildBirthDays = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildHealth = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildBooks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildToys = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChildFaNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuChildren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMidwife = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHoroscope = New System.Windows.Forms.ToolStripMenuItem()
        Me.space9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDatabaseCompact = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbove = New System.Windows.Forms.ToolStripMenuItem()
        Me.space4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelpFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteMemoruBookSetUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteMemoryBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.picStatusbackPicture = New System.Windows.Forms.PictureBox()
        Me.picButtonBackPicture = New System.Windows.Forms.PictureBox()
        Me.picToolstripBackPicture = New System.Windows.Forms.PictureBox()
        Me.StatusBar1.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        CType(Me.picStatusbackPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picButtonBackPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picToolstripBackPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.BackColor = System.Drawing.Color.Black
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.StatusBar1_Panel1, Me.ToolStripStatusLabel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 552)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1049, 22)
        Me.StatusBar1.TabIndex = 0
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'StatusBar1_Panel1
        '
        Me.StatusBar1_Panel1.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.StatusBar1_Panel1.AutoSize = False
        Me.StatusBar1_Panel1.BackColor = System.Drawing.Color.DimGray
        Me.StatusBar1_Panel1.BackgroundImage = CType(resources.GetObject("StatusBar1_Panel1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1_Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusBar1_Panel1.ForeColor = System.Drawing.Color.White
        Me.StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.StatusBar1_Panel1.Name = "StatusBar1_Panel1"
        Me.StatusBar1_Panel1.Size = New System.Drawing.Size(600, 22)
        Me.StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripStatusLabel1.BackgroundImage = CType(resources.GetObject("ToolStripStatusLabel1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripStatusLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(124, 17)
        Me.ToolStripStatusLabel1.Text = "http://www.ralvarix.example"
        '
        'mnuFiles
        '
        Me.mnuFiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.mnuExit})
        Me.mnuFiles.ForeColor = System.Drawing.Color.White
        Me.mnuFiles.Image = CType(resources.GetObject("mnuFiles.Image"), System.Drawing.Image)
        Me.mnuFiles.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFiles.Name = "mnuFiles"
        Me.mnuFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mnuFiles.Size = New System.Drawing.Size(74, 36)
        Me.mnuFiles.Text = "&Files"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem1.Text = "User Record"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem6.Text = "Change Screen Language"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem5.Text = "Edit Screen Text"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem2.Text = "Register Program"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem3.Text = "Update Program"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem4.Text = "Write Mail To RalvaRix"
        '
        'mnuExit
        '
        Me.mnuExit.Image = CType(resources.GetObject("mnuExit.Image"), System.Drawing.Image)
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(208, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuPregnancy
        '
        Me.mnuPregnancy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIamPregnant, Me.mnuPregnancyControl, Me.mnuPregnancyNotes, Me.mnuAntenatal, Me.mnuTerm, Me.mnuPregToRemember, Me.mnuPregFaNotes})
        Me.mnuPregnancy.ForeColor = System.Drawing.Color.White
        Me.mnuPregnancy.Image = CType(resources.GetObject("mnuPregnancy.Image"), System.Drawing.Image)
        Me.mnuPregnancy.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuPregnancy.Name = "mnuPregnancy"
        Me.mnuPregnancy.Size = New System.Drawing.Size(107, 36)
        Me.mnuPregnancy.Text = "&Pregnancy"
        '
        'mnuIamPregnant
        '
        Me.mnuIamPregnant.Name = "mnuIamPregnant"
        Me.mnuIamPregnant.Size = New System.Drawing.Size(173, 22)
        Me.mnuIamPregnant.Text = "I am Pregnant"
        '
        'mnuPregnancyControl
        '
        Me.mnuPregnancyControl.Name = "mnuPregnancyControl"
        Me.mnuPregnancyControl.Size = New System.Drawing.Size(173, 22)
        Me.mnuPregnancyControl.Text = "Pregnancy Control"
        '
        'mnuPregnancyNotes
        '
        Me.mnuPregnancyNotes.Name = "mnuPregnancyNotes"
        Me.mnuPregnancyNotes.Size = New System.Drawing.Size(173, 22)
        Me.mnuPregnancyNotes.Text = "Pregnancy Notes"
        '
        'mnuAntenatal
        '
        Me.mnuAntenatal.Name = "mnuAntenatal"
        Me.mnuAntenatal.Size = New System.Drawing.Size(173, 22)
        Me.mnuAntenatal.Text = "Antenatal Classes"
        '
        'mnuTerm
        '
        Me.mnuTerm.Name = "mnuTerm"
        Me.mnuTerm.Size = New System.Drawing.Size(173, 22)
        Me.mnuTerm.Text = "Term"
        '
        'mnuPregToRemember
        '
        Me.mnuPregToRemember.Name = "mnuPregToRemember"
        Me.mnuPregToRemember.Size = New System.Drawing.Size(173, 22)
        Me.mnuPregToRemember.Text = "To Remember"
        '
        'mnuPregFaNotes
        '
        Me.mnuPregFaNotes.Name = "mnuPregFaNotes"
        Me.mnuPregFaNotes.Size = New System.Drawing.Size(173, 22)
        Me.mnuPregFaNotes.Text = "Fathers Notes"
        '
        'mnuBirth
        '
        Me.mnuBirth.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBirthRem, Me.mnuBirthThe, Me.mnuBirthDairy, Me.mnuBirthAcq, Me.mnuBirthLeaving, Me.mnuHome, Me.mnuBirthPic, Me.mnuBirthVideo, Me.mnuBirthPram, Me.mnuBirthWhenBorne, Me.mnuBirthFaNotes})
        Me.mnuBirth.ForeColor = System.Drawing.Color.White
        Me.mnuBirth.Image = CType(resources.GetObject("mnuBirth.Image"), System.Drawing.Image)
        Me.mnuBirth.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuBirth.Name = "mnuBirth"
        Me.mnuBirth.Size = New System.Drawing.Size(76, 36)
        Me.mnuBirth.Text = "&Birth"
        '
        'mnuBirthRem
        '
        Me.mnuBirthRem.Name = "mnuBirthRem"
        Me.mnuBirthRem.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthRem.Text = "Remember .."
        '
        'mnuBirthThe
        '
        Me.mnuBirthThe.Name = "mnuBirthThe"
        Me.mnuBirthThe.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthThe.Text = "The Birth"
        '
        'mnuBirthDairy
        '
        Me.mnuBirthDairy.Name = "mnuBirthDairy"
        Me.mnuBirthDairy.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthDairy.Text = "Birth Diary"
        '
        'mnuBirthAcq
        '
        Me.mnuBirthAcq.Name = "mnuBirthAcq"
        Me.mnuBirthAcq.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthAcq.Text = "Hospital Acquaintance"
        '
        'mnuBirthLeaving
        '
        Me.mnuBirthLeaving.Name = "mnuBirthLeaving"
        Me.mnuBirthLeaving.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthLeaving.Text = "Leaving Hospital"
        '
        'mnuHome
        '
        Me.mnuHome.Name = "mnuHome"
        Me.mnuHome.Size = New System.Drawing.Size(194, 22)
        Me.mnuHome.Text = "Home"
        '
        'mnuBirthPic
        '
        Me.mnuBirthPic.Name = "mnuBirthPic"
        Me.mnuBirthPic.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthPic.Text = "Pictures"
        '
        'mnuBirthVideo
        '
        Me.mnuBirthVideo.Name = "mnuBirthVideo"
        Me.mnuBirthVideo.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthVideo.Text = "Video"
        '
        'mnuBirthPram
        '
        Me.mnuBirthPram.Name = "mnuBirthPram"
        Me.mnuBirthPram.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthPram.Text = "My first Pram"
        '
        'mnuBirthWhenBorne
        '
        Me.mnuBirthWhenBorne.Name = "mnuBirthWhenBorne"
        Me.mnuBirthWhenBorne.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthWhenBorne.Text = "When I Was Born"
        '
        'mnuBirthFaNotes
        '
        Me.mnuBirthFaNotes.Name = "mnuBirthFaNotes"
        Me.mnuBirthFaNotes.Size = New System.Drawing.Size(194, 22)
        Me.mnuBirthFaNotes.Text = "Fathers Notes"
        '
        'mnuBaptism
        '
        Me.mnuBaptism.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBapNames, Me.mnuBapChrist, Me.mnuBapGodmother, Me.mnuBapPic, Me.mnuBapVideo, Me.mnuBapFaNotes})
        Me.mnuBaptism.ForeColor = System.Drawing.Color.White
        Me.mnuBaptism.Image = CType(resources.GetObject("mnuBaptism.Image"), System.Drawing.Image)
        Me.mnuBaptism.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuBaptism.Name = "mnuBaptism"
        Me.mnuBaptism.Size = New System.Drawing.Size(94, 36)
        Me.mnuBaptism.Text = "&Babtism"
        '
        'mnuBapNames
        '
        Me.mnuBapNames.Name = "mnuBapNames"
        Me.mnuBapNames.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapNames.Text = "Names"
        '
        'mnuBapChrist
        '
        Me.mnuBapChrist.Name = "mnuBapChrist"
        Me.mnuBapChrist.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapChrist.Text = "The Christening"
        '
        'mnuBapGodmother
        '
        Me.mnuBapGodmother.Name = "mnuBapGodmother"
        Me.mnuBapGodmother.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapGodmother.Text = "Godmothers"
        '
        'mnuBapPic
        '
        Me.mnuBapPic.Name = "mnuBapPic"
        Me.mnuBapPic.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapPic.Text = "Pictures"
        '
        'mnuBapVideo
        '
        Me.mnuBapVideo.Name = "mnuBapVideo"
        Me.mnuBapVideo.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapVideo.Text = "Video"
        '
        'mnuBapFaNotes
        '
        Me.mnuBapFaNotes.Name = "mnuBapFaNotes"
        Me.mnuBapFaNotes.Size = New System.Drawing.Size(158, 22)
        Me.mnuBapFaNotes.Text = "Fathers Notes"
        '
        'mnuInfant
        '
        Me.mnuInfant.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInfWeight, Me.mnuTeeth, Me.mnuInfFirst, Me.mnuInfFood, Me.mnuInfHealth, Me.mnuInfBooks, Me.mnuInfToys, Me.mnuInfPic, Me.mnuInfVideo, Me.mnuInfFaNotes})
        Me.mnuInfant.ForeColor = System.Drawing.Color.White
        Me.mnuInfant.Image = CType(resources.GetObject("mnuInfant.Image"), System.Drawing.Image)
        Me.mnuInfant.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuInfant.Name = "mnuInfant"
        Me.mnuInfant.Size = New System.Drawing.Size(93, 36)
        Me.mnuInfant.Text = "&Infancy "
        '
        'mnuInfWeight
        '
        Me.mnuInfWeight.Name = "mnuInfWeight"
        Me.mnuInfWeight.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfWeight.Text = "Weight / Height"
        '
        'mnuTeeth
        '
        Me.mnuTeeth.Name = "mnuTeeth"
        Me.mnuTeeth.Size = New System.Drawing.Size(159, 22)
        Me.mnuTeeth.Text = "Teeth"
        '
        'mnuInfFirst
        '
        Me.mnuInfFirst.Name = "mnuInfFirst"
        Me.mnuInfFirst.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfFirst.Text = "First time .."
        '
        'mnuInfFood
        '
        Me.mnuInfFood.Name = "mnuInfFood"
        Me.mnuInfFood.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfFood.Text = "Food Habits"
        '
        'mnuInfHealth
        '
        Me.mnuInfHealth.Name = "mnuInfHealth"
        Me.mnuInfHealth.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfHealth.Text = "Health"
        '
        'mnuInfBooks
        '
        Me.mnuInfBooks.Name = "mnuInfBooks"
        Me.mnuInfBooks.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfBooks.Text = "Books"
        '
        'mnuInfToys
        '
        Me.mnuInfToys.Name = "mnuInfToys"
        Me.mnuInfToys.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfToys.Text = "Toys"
        '
        'mnuInfPic
        '
        Me.mnuInfPic.Name = "mnuInfPic"
        Me.mnuInfPic.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfPic.Text = "Pictures"
        '
        'mnuInfVideo
        '
        Me.mnuInfVideo.Name = "mnuInfVideo"
        Me.mnuInfVideo.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfVideo.Text = "Video"
        '
        'mnuInfFaNotes
        '
        Me.mnuInfFaNotes.Name = "mnuInfFaNotes"
        Me.mnuInfFaNotes.Size = New System.Drawing.Size(159, 22)
        Me.mnuInfFaNotes.Text = "Fathers Notes"
        '
        'mnuChildhood
        '
        Me.mnuChildhood.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuChildBirthDays, Me.mnuChildHealth, Me.mnuChildBooks, Me.mnuChildToys, Me.mnuChildPic, Me.mnuChildVideo, Me.mnuChildFaNotes})
        Me.mnuChildhood.ForeColor = System.Drawing.Color.White
        Me.mnuChildhood.Image = CType(resources.GetObject("mnuChildhood.Image"), System.Drawing.Image)
        Me.mnuChildhood.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuChildhood.Name = "mnuChildhood"
        Me.mnuChildhood.Size = New System.Drawing.Size(110, 36)
        Me.mnuChildhood.Text = "&Childhood "
        '
        'mnuChildBirthDays
        '
        Me.mnuChildBirthDays.Name = "mnuChildBirthDays"
        Me.mnuChildBirthDays.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildBirthDays.Text = "Birthdays"
        '
        'mnuChildHealth
        '
        Me.mnuChildHealth.Name = "mnuChildHealth"
        Me.mnuChildHealth.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildHealth.Text = "Health"
        '
        'mnuChildBooks
        '
        Me.mnuChildBooks.Name = "mnuChildBooks"
        Me.mnuChildBooks.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildBooks.Text = "Books"
        '
        'mnuChildToys
        '
        Me.mnuChildToys.Name = "mnuChildToys"
        Me.mnuChildToys.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildToys.Text = "Toys"
        '
        'mnuChildPic
        '
        Me.mnuChildPic.Name = "mnuChildPic"
        Me.mnuChildPic.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildPic.Text = "Pictures"
        '
        'mnuChildVideo
        '
        Me.mnuChildVideo.Name = "mnuChildVideo"
        Me.mnuChildVideo.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildVideo.Text = "Video"
        '
        'mnuChildFaNotes
        '
        Me.mnuChildFaNotes.Name = "mnuChildFaNotes"
        Me.mnuChildFaNotes.Size = New System.Drawing.Size(146, 22)
        Me.mnuChildFaNotes.Text = "Fathers Notes"
        '
        'mnuDatabase
        '
        Me.mnuDatabase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripSeparator2, Me.mnuChildren, Me.mnuMidwife, Me.mnuHoroscope, Me.space9, Me.ToolStripMenuItem7, Me.ToolStripSeparator1, Me.mnuDatabaseCompact})
        Me.mnuDatabase.ForeColor = System.Drawing.Color.White
        Me.mnuDatabase.Image = CType(resources.GetObject("mnuDatabase.Image"), System.Drawing.Image)
        Me.mnuDatabase.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuDatabase.Name = "mnuDatabase"
        Me.mnuDatabase.Size = New System.Drawing.Size(99, 36)
        Me.mnuDatabase.Text = "&Database"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem8.Text = "Dimensions"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        '
        'mnuChildren
        '
        Me.mnuChildren.Name = "mnuChildren"
        Me.mnuChildren.Size = New System.Drawing.Size(179, 22)
        Me.mnuChildren.Text = "Children"
        '
        'mnuMidwife
        '
        Me.mnuMidwife.Name = "mnuMidwife"
        Me.mnuMidwife.Size = New System.Drawing.Size(179, 22)
        Me.mnuMidwife.Text = "Midwife"
        '
        'mnuHoroscope
        '
        Me.mnuHoroscope.Name = "mnuHoroscope"
        Me.mnuHoroscope.Size = New System.Drawing.Size(179, 22)
        Me.mnuHoroscope.Text = "Horoscope"
        '
        'space9
        '
        Me.space9.Name = "space9"
        Me.space9.Size = New System.Drawing.Size(176, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem7.Text = "Internet Addresses"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(176, 6)
        '
        'mnuDatabaseCompact
        '
        Me.mnuDatabaseCompact.Name = "mnuDatabaseCompact"
        Me.mnuDatabaseCompact.Size = New System.Drawing.Size(179, 22)
        Me.mnuDatabaseCompact.Text = "Compact / back-Up"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbove, Me.space4, Me.mnuHelpFile})
        Me.mnuHelp.ForeColor = System.Drawing.Color.White
        Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(76, 36)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbove
        '
        Me.mnuAbove.Name = "mnuAbove"
        Me.mnuAbove.Size = New System.Drawing.Size(119, 22)
        Me.mnuAbove.Text = "About...."
        '
        'space4
        '
        Me.space4.Name = "space4"
        Me.space4.Size = New System.Drawing.Size(116, 6)
        '
        'mnuHelpFile
        '
        Me.mnuHelpFile.Name = "mnuHelpFile"
        Me.mnuHelpFile.Size = New System.Drawing.Size(119, 22)
        Me.mnuHelpFile.Text = "Help"
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.Black
        Me.MainMenu1.BackgroundImage = CType(resources.GetObject("MainMenu1.BackgroundImage"), System.Drawing.Image)
        Me.MainMenu1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainMenu1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFiles, Me.mnuPregnancy, Me.mnuBirth, Me.mnuBaptism, Me.mnuInfant, Me.mnuChildhood, Me.mnuDatabase, Me.ToolStripMenuItem48, Me.mnuHelp})
        Me.MainMenu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1049, 40)
        Me.MainMenu1.TabIndex = 3
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem50, Me.CompleteMemoryBookToolStripMenuItem, Me.ToolStripMenuItem49})
        Me.ToolStripMenuItem48.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem48.Image = CType(resources.GetObject("ToolStripMenuItem48.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem48.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(76, 36)
        Me.ToolStripMenuItem48.Text = "&Print"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintSetUpToolStripMenuItem, Me.CompleteMemoruBookSetUpToolStripMenuItem})
        Me.ToolStripMenuItem50.Image = CType(resources.GetObject("ToolStripMenuItem50.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem50.Text = "Print Set-Up"
        '
        'PrintSetUpToolStripMenuItem
        '
        Me.PrintSetUpToolStripMenuItem.Image = CType(resources.GetObject("PrintSetUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintSetUpToolStripMenuItem.Name = "PrintSetUpToolStripMenuItem"
        Me.PrintSetUpToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.PrintSetUpToolStripMenuItem.Text = "Print Set-Up"
        '
        'CompleteMemoruBookSetUpToolStripMenuItem
        '
        Me.CompleteMemoruBookSetUpToolStripMenuItem.Image = CType(resources.GetObject("CompleteMemoruBookSetUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompleteMemoruBookSetUpToolStripMenuItem.Name = "CompleteMemoruBookSetUpToolStripMenuItem"
        Me.CompleteMemoruBookSetUpToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.CompleteMemoruBookSetUpToolStripMenuItem.Text = "Complete memory Book Set-Up"
        '
        'CompleteMemoryBookToolStripMenuItem
        '
        Me.CompleteMemoryBookToolStripMenuItem.Image = CType(resources.GetObject("CompleteMemoryBookToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompleteMemoryBookToolStripMenuItem.Name = "CompleteMemoryBookToolStripMenuItem"
        Me.CompleteMemoryBookToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CompleteMemoryBookToolStripMenuItem.Text = "Complete Memory Book"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = CType(resources.GetObject("ToolStripMenuItem49.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem49.Text = "Print Options"
        '
        'picStatusbackPicture
        '
        Me.picStatusbackPicture.Location = New System.Drawing.Point(511, 305)
        Me.picStatusbackPicture.Name = "picStatusbackPicture"
        Me.picStatusbackPicture.Size = New System.Drawing.Size(26, 28)
        Me.picStatusbackPicture.TabIndex = 58
        Me.picStatusbackPicture.TabStop = False
        Me.picStatusbackPicture.Visible = False
        '
        'picButtonBackPicture
        '
        Me.picButtonBackPicture.Location = New System.Drawing.Point(511, 271)
        Me.picButtonBackPicture.Name = "picButtonBackPicture"
        Me.picButtonBackPicture.Size = New System.Drawing.Size(26, 28)
        Me.picButtonBackPicture.TabIndex = 57
        Me.picButtonBackPicture.TabStop = False
        Me.picButtonBackPicture.Visible = False
        '
        'picToolstripBackPicture
        '
        Me.picToolstripBackPicture.Location = New System.Drawing.Point(511, 242)
        Me.picToolstripBackPicture.Name = "picToolstripBackPicture"
        Me.picToolstripBackPicture.Size = New System.Drawing.Size(26, 28)
        Me.picToolstripBackPicture.TabIndex = 56
        Me.picToolstripBackPicture.TabStop = False
        Me.picToolstripBackPicture.Visible = False
        '
        'frmMyChildren
        '
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1049, 574)
        Me.Controls.Add(Me.picStatusbackPicture)
        Me.Controls.Add(Me.picButtonBackPicture)
        Me.Controls.Add(Me.picToolstripBackPicture)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMyChildren"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.picStatusbackPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picButtonBackPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picToolstripBackPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents mnuFiles As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPregnancy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuIamPregnant As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPregnancyControl As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPregnancyNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAntenatal As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTerm As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPregToRemember As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPregFaNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthRem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthThe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthDairy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthAcq As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthLeaving As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHome As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthPic As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthVideo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthPram As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthWhenBorne As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBirthFaNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBaptism As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapNames As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapChrist As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapGodmother As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapPic As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapVideo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBapFaNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfant As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfWeight As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTeeth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfFirst As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfFood As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfHealth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfBooks As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfToys As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfPic As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfVideo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInfFaNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildhood As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildBirthDays As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildHealth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildBooks As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildToys As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildPic As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildVideo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildFaNotes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDatabase As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChildren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMidwife As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHoroscope As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents space9 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDatabaseCompact As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbove As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents space4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuHelpFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picStatusbackPicture As System.Windows.Forms.PictureBox
    Friend WithEvents picButtonBackPicture As System.Windows.Forms.PictureBox
    Friend WithEvents picToolstripBackPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CompleteMemoryBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSetUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteMemoruBookSetUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
#End Region
End Class
