<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeeth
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeeth))
        Me.lblChild = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lblLowerTeeth = New System.Windows.Forms.Label
        Me.lblHead1_0 = New System.Windows.Forms.Label
        Me.lblHead2_0 = New System.Windows.Forms.Label
        Me.lblUpperTeeth = New System.Windows.Forms.Label
        Me.lblHead1_1 = New System.Windows.Forms.Label
        Me.lblHead2_1 = New System.Windows.Forms.Label
        Me.Label1_0 = New System.Windows.Forms.Label
        Me.txtTeeth1 = New System.Windows.Forms.TextBox
        Me.Label1_1 = New System.Windows.Forms.Label
        Me.txtTeeth2 = New System.Windows.Forms.TextBox
        Me.Label1_2 = New System.Windows.Forms.Label
        Me.txtTeeth3 = New System.Windows.Forms.TextBox
        Me.Label1_3 = New System.Windows.Forms.Label
        Me.txtTeeth4 = New System.Windows.Forms.TextBox
        Me.Label1_4 = New System.Windows.Forms.Label
        Me.txtTeeth5 = New System.Windows.Forms.TextBox
        Me.Label1_5 = New System.Windows.Forms.Label
        Me.txtTeeth6 = New System.Windows.Forms.TextBox
        Me.Label1_6 = New System.Windows.Forms.Label
        Me.txtTeeth7 = New System.Windows.Forms.TextBox
        Me.Label1_7 = New System.Windows.Forms.Label
        Me.txtTeeth8 = New System.Windows.Forms.TextBox
        Me.Label1_8 = New System.Windows.Forms.Label
        Me.txtTeeth9 = New System.Windows.Forms.TextBox
        Me.Label1_9 = New System.Windows.Forms.Label
        Me.txtTeeth10 = New System.Windows.Forms.TextBox
        Me.Label1_10 = New System.Windows.Forms.Label
        Me.txtTeeth11 = New System.Windows.Forms.TextBox
        Me.Label1_11 = New System.Windows.Forms.Label
        Me.txtTeeth12 = New System.Windows.Forms.TextBox
        Me.Label1_12 = New System.Windows.Forms.Label
        Me.txtTeeth13 = New System.Windows.Forms.TextBox
        Me.Label1_13 = New System.Windows.Forms.Label
        Me.txtTeeth14 = New System.Windows.Forms.TextBox
        Me.Label1_14 = New System.Windows.Forms.Label
        Me.txtTeeth15 = New System.Windows.Forms.TextBox
        Me.Label1_15 = New System.Windows.Forms.Label
        Me.txtTeeth16 = New System.Windows.Forms.TextBox
        Me.Label1_16 = New System.Windows.Forms.Label
        Me.txtTeeth17 = New System.Windows.Forms.TextBox
        Me.Label1_17 = New System.Windows.Forms.Label
        Me.txtTeeth18 = New System.Windows.Forms.TextBox
        Me.Label1_18 = New System.Windows.Forms.Label
        Me.txtTeeth19 = New System.Windows.Forms.TextBox
        Me.Label1_19 = New System.Windows.Forms.Label
        Me.txtTeeth20 = New System.Windows.Forms.TextBox
        Me.dpTeeth = New System.Windows.Forms.DateTimePicker
        Me.picTeeth = New System.Windows.Forms.PictureBox
        Me.cmdNewPic = New System.Windows.Forms.Button
        Me.cmdDeletePic = New System.Windows.Forms.Button
        Me.cmdCopyPic = New System.Windows.Forms.Button
        Me.cmdPastePic = New System.Windows.Forms.Button
        Me.cmdShowPic = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.cmdNewTeeth = New System.Windows.Forms.Button
        Me.cmdDeleteTeeth = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lblChild
        '
        Me.lblChild.Location = New System.Drawing.Point(12, 12)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(117, 17)
        Me.lblChild.TabIndex = 0
        Me.lblChild.Text = "Child Name:"
        Me.lblChild.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboChild
        '
        Me.cboChild.Location = New System.Drawing.Point(135, 9)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(197, 21)
        Me.cboChild.TabIndex = 1
        Me.cboChild.FormattingEnabled = True
        '
        'lstChild
        '
        Me.lstChild.Location = New System.Drawing.Point(340, 9)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 2
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Visible = False
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(400, 9)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 3
        Me.txtChild.Visible = False
        '
        'lblLowerTeeth
        '
        Me.lblLowerTeeth.Location = New System.Drawing.Point(12, 40)
        Me.lblLowerTeeth.Name = "lblLowerTeeth"
        Me.lblLowerTeeth.Size = New System.Drawing.Size(250, 17)
        Me.lblLowerTeeth.TabIndex = 4
        Me.lblLowerTeeth.Text = "Lower teeth"
        '
        'lblHead1_0
        '
        Me.lblHead1_0.Location = New System.Drawing.Point(12, 60)
        Me.lblHead1_0.Name = "lblHead1_0"
        Me.lblHead1_0.Size = New System.Drawing.Size(150, 17)
        Me.lblHead1_0.TabIndex = 5
        Me.lblHead1_0.Text = "Tooth"
        '
        'lblHead2_0
        '
        Me.lblHead2_0.Location = New System.Drawing.Point(168, 60)
        Me.lblHead2_0.Name = "lblHead2_0"
        Me.lblHead2_0.Size = New System.Drawing.Size(90, 17)
        Me.lblHead2_0.TabIndex = 6
        Me.lblHead2_0.Text = "Date"
        '
        'lblUpperTeeth
        '
        Me.lblUpperTeeth.Location = New System.Drawing.Point(280, 40)
        Me.lblUpperTeeth.Name = "lblUpperTeeth"
        Me.lblUpperTeeth.Size = New System.Drawing.Size(250, 17)
        Me.lblUpperTeeth.TabIndex = 7
        Me.lblUpperTeeth.Text = "Upper teeth"
        '
        'lblHead1_1
        '
        Me.lblHead1_1.Location = New System.Drawing.Point(280, 60)
        Me.lblHead1_1.Name = "lblHead1_1"
        Me.lblHead1_1.Size = New System.Drawing.Size(150, 17)
        Me.lblHead1_1.TabIndex = 8
        Me.lblHead1_1.Text = "Tooth"
        '
        'lblHead2_1
        '
        Me.lblHead2_1.Location = New System.Drawing.Point(436, 60)
        Me.lblHead2_1.Name = "lblHead2_1"
        Me.lblHead2_1.Size = New System.Drawing.Size(90, 17)
        Me.lblHead2_1.TabIndex = 9
        Me.lblHead2_1.Text = "Date"
        '
        'Label1_0
        '
        Me.Label1_0.Location = New System.Drawing.Point(12, 80)
        Me.Label1_0.Name = "Label1_0"
        Me.Label1_0.Size = New System.Drawing.Size(150, 20)
        Me.Label1_0.TabIndex = 10
        Me.Label1_0.Text = "Right second molar"
        Me.Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth1
        '
        Me.txtTeeth1.Location = New System.Drawing.Point(168, 80)
        Me.txtTeeth1.Name = "txtTeeth1"
        Me.txtTeeth1.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth1.TabIndex = 11
        Me.txtTeeth1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_1
        '
        Me.Label1_1.Location = New System.Drawing.Point(12, 104)
        Me.Label1_1.Name = "Label1_1"
        Me.Label1_1.Size = New System.Drawing.Size(150, 20)
        Me.Label1_1.TabIndex = 12
        Me.Label1_1.Text = "Right first molar"
        Me.Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth2
        '
        Me.txtTeeth2.Location = New System.Drawing.Point(168, 104)
        Me.txtTeeth2.Name = "txtTeeth2"
        Me.txtTeeth2.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth2.TabIndex = 13
        Me.txtTeeth2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_2
        '
        Me.Label1_2.Location = New System.Drawing.Point(12, 128)
        Me.Label1_2.Name = "Label1_2"
        Me.Label1_2.Size = New System.Drawing.Size(150, 20)
        Me.Label1_2.TabIndex = 14
        Me.Label1_2.Text = "Right canine"
        Me.Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth3
        '
        Me.txtTeeth3.Location = New System.Drawing.Point(168, 128)
        Me.txtTeeth3.Name = "txtTeeth3"
        Me.txtTeeth3.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth3.TabIndex = 15
        Me.txtTeeth3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_3
        '
        Me.Label1_3.Location = New System.Drawing.Point(12, 152)
        Me.Label1_3.Name = "Label1_3"
        Me.Label1_3.Size = New System.Drawing.Size(150, 20)
        Me.Label1_3.TabIndex = 16
        Me.Label1_3.Text = "Right lateral incisor"
        Me.Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth4
        '
        Me.txtTeeth4.Location = New System.Drawing.Point(168, 152)
        Me.txtTeeth4.Name = "txtTeeth4"
        Me.txtTeeth4.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth4.TabIndex = 17
        Me.txtTeeth4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_4
        '
        Me.Label1_4.Location = New System.Drawing.Point(12, 176)
        Me.Label1_4.Name = "Label1_4"
        Me.Label1_4.Size = New System.Drawing.Size(150, 20)
        Me.Label1_4.TabIndex = 18
        Me.Label1_4.Text = "Right central incisor"
        Me.Label1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth5
        '
        Me.txtTeeth5.Location = New System.Drawing.Point(168, 176)
        Me.txtTeeth5.Name = "txtTeeth5"
        Me.txtTeeth5.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth5.TabIndex = 19
        Me.txtTeeth5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_5
        '
        Me.Label1_5.Location = New System.Drawing.Point(12, 200)
        Me.Label1_5.Name = "Label1_5"
        Me.Label1_5.Size = New System.Drawing.Size(150, 20)
        Me.Label1_5.TabIndex = 20
        Me.Label1_5.Text = "Left central incisor"
        Me.Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth6
        '
        Me.txtTeeth6.Location = New System.Drawing.Point(168, 200)
        Me.txtTeeth6.Name = "txtTeeth6"
        Me.txtTeeth6.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth6.TabIndex = 21
        Me.txtTeeth6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_6
        '
        Me.Label1_6.Location = New System.Drawing.Point(12, 224)
        Me.Label1_6.Name = "Label1_6"
        Me.Label1_6.Size = New System.Drawing.Size(150, 20)
        Me.Label1_6.TabIndex = 22
        Me.Label1_6.Text = "Left lateral incisor"
        Me.Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth7
        '
        Me.txtTeeth7.Location = New System.Drawing.Point(168, 224)
        Me.txtTeeth7.Name = "txtTeeth7"
        Me.txtTeeth7.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth7.TabIndex = 23
        Me.txtTeeth7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_7
        '
        Me.Label1_7.Location = New System.Drawing.Point(12, 248)
        Me.Label1_7.Name = "Label1_7"
        Me.Label1_7.Size = New System.Drawing.Size(150, 20)
        Me.Label1_7.TabIndex = 24
        Me.Label1_7.Text = "Left canine"
        Me.Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth8
        '
        Me.txtTeeth8.Location = New System.Drawing.Point(168, 248)
        Me.txtTeeth8.Name = "txtTeeth8"
        Me.txtTeeth8.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth8.TabIndex = 25
        Me.txtTeeth8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_8
        '
        Me.Label1_8.Location = New System.Drawing.Point(12, 272)
        Me.Label1_8.Name = "Label1_8"
        Me.Label1_8.Size = New System.Drawing.Size(150, 20)
        Me.Label1_8.TabIndex = 26
        Me.Label1_8.Text = "Left first molar"
        Me.Label1_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth9
        '
        Me.txtTeeth9.Location = New System.Drawing.Point(168, 272)
        Me.txtTeeth9.Name = "txtTeeth9"
        Me.txtTeeth9.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth9.TabIndex = 27
        Me.txtTeeth9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_9
        '
        Me.Label1_9.Location = New System.Drawing.Point(12, 296)
        Me.Label1_9.Name = "Label1_9"
        Me.Label1_9.Size = New System.Drawing.Size(150, 20)
        Me.Label1_9.TabIndex = 28
        Me.Label1_9.Text = "Left second molar"
        Me.Label1_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth10
        '
        Me.txtTeeth10.Location = New System.Drawing.Point(168, 296)
        Me.txtTeeth10.Name = "txtTeeth10"
        Me.txtTeeth10.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth10.TabIndex = 29
        Me.txtTeeth10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_10
        '
        Me.Label1_10.Location = New System.Drawing.Point(280, 80)
        Me.Label1_10.Name = "Label1_10"
        Me.Label1_10.Size = New System.Drawing.Size(150, 20)
        Me.Label1_10.TabIndex = 30
        Me.Label1_10.Text = "Right second molar"
        Me.Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth11
        '
        Me.txtTeeth11.Location = New System.Drawing.Point(436, 80)
        Me.txtTeeth11.Name = "txtTeeth11"
        Me.txtTeeth11.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth11.TabIndex = 31
        Me.txtTeeth11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_11
        '
        Me.Label1_11.Location = New System.Drawing.Point(280, 104)
        Me.Label1_11.Name = "Label1_11"
        Me.Label1_11.Size = New System.Drawing.Size(150, 20)
        Me.Label1_11.TabIndex = 32
        Me.Label1_11.Text = "Right first molar"
        Me.Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth12
        '
        Me.txtTeeth12.Location = New System.Drawing.Point(436, 104)
        Me.txtTeeth12.Name = "txtTeeth12"
        Me.txtTeeth12.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth12.TabIndex = 33
        Me.txtTeeth12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_12
        '
        Me.Label1_12.Location = New System.Drawing.Point(280, 128)
        Me.Label1_12.Name = "Label1_12"
        Me.Label1_12.Size = New System.Drawing.Size(150, 20)
        Me.Label1_12.TabIndex = 34
        Me.Label1_12.Text = "Right canine"
        Me.Label1_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth13
        '
        Me.txtTeeth13.Location = New System.Drawing.Point(436, 128)
        Me.txtTeeth13.Name = "txtTeeth13"
        Me.txtTeeth13.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth13.TabIndex = 35
        Me.txtTeeth13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_13
        '
        Me.Label1_13.Location = New System.Drawing.Point(280, 152)
        Me.Label1_13.Name = "Label1_13"
        Me.Label1_13.Size = New System.Drawing.Size(150, 20)
        Me.Label1_13.TabIndex = 36
        Me.Label1_13.Text = "Right lateral incisor"
        Me.Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth14
        '
        Me.txtTeeth14.Location = New System.Drawing.Point(436, 152)
        Me.txtTeeth14.Name = "txtTeeth14"
        Me.txtTeeth14.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth14.TabIndex = 37
        Me.txtTeeth14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_14
        '
        Me.Label1_14.Location = New System.Drawing.Point(280, 176)
        Me.Label1_14.Name = "Label1_14"
        Me.Label1_14.Size = New System.Drawing.Size(150, 20)
        Me.Label1_14.TabIndex = 38
        Me.Label1_14.Text = "Right central incisor"
        Me.Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth15
        '
        Me.txtTeeth15.Location = New System.Drawing.Point(436, 176)
        Me.txtTeeth15.Name = "txtTeeth15"
        Me.txtTeeth15.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth15.TabIndex = 39
        Me.txtTeeth15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_15
        '
        Me.Label1_15.Location = New System.Drawing.Point(280, 200)
        Me.Label1_15.Name = "Label1_15"
        Me.Label1_15.Size = New System.Drawing.Size(150, 20)
        Me.Label1_15.TabIndex = 40
        Me.Label1_15.Text = "Left central incisor"
        Me.Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth16
        '
        Me.txtTeeth16.Location = New System.Drawing.Point(436, 200)
        Me.txtTeeth16.Name = "txtTeeth16"
        Me.txtTeeth16.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth16.TabIndex = 41
        Me.txtTeeth16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_16
        '
        Me.Label1_16.Location = New System.Drawing.Point(280, 224)
        Me.Label1_16.Name = "Label1_16"
        Me.Label1_16.Size = New System.Drawing.Size(150, 20)
        Me.Label1_16.TabIndex = 42
        Me.Label1_16.Text = "Left lateral incisor"
        Me.Label1_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth17
        '
        Me.txtTeeth17.Location = New System.Drawing.Point(436, 224)
        Me.txtTeeth17.Name = "txtTeeth17"
        Me.txtTeeth17.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth17.TabIndex = 43
        Me.txtTeeth17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_17
        '
        Me.Label1_17.Location = New System.Drawing.Point(280, 248)
        Me.Label1_17.Name = "Label1_17"
        Me.Label1_17.Size = New System.Drawing.Size(150, 20)
        Me.Label1_17.TabIndex = 44
        Me.Label1_17.Text = "Left canine"
        Me.Label1_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth18
        '
        Me.txtTeeth18.Location = New System.Drawing.Point(436, 248)
        Me.txtTeeth18.Name = "txtTeeth18"
        Me.txtTeeth18.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth18.TabIndex = 45
        Me.txtTeeth18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_18
        '
        Me.Label1_18.Location = New System.Drawing.Point(280, 272)
        Me.Label1_18.Name = "Label1_18"
        Me.Label1_18.Size = New System.Drawing.Size(150, 20)
        Me.Label1_18.TabIndex = 46
        Me.Label1_18.Text = "Left first molar"
        Me.Label1_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth19
        '
        Me.txtTeeth19.Location = New System.Drawing.Point(436, 272)
        Me.txtTeeth19.Name = "txtTeeth19"
        Me.txtTeeth19.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth19.TabIndex = 47
        Me.txtTeeth19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1_19
        '
        Me.Label1_19.Location = New System.Drawing.Point(280, 296)
        Me.Label1_19.Name = "Label1_19"
        Me.Label1_19.Size = New System.Drawing.Size(150, 20)
        Me.Label1_19.TabIndex = 48
        Me.Label1_19.Text = "Left second molar"
        Me.Label1_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeeth20
        '
        Me.txtTeeth20.Location = New System.Drawing.Point(436, 296)
        Me.txtTeeth20.Name = "txtTeeth20"
        Me.txtTeeth20.Size = New System.Drawing.Size(90, 20)
        Me.txtTeeth20.TabIndex = 49
        Me.txtTeeth20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'dpTeeth
        '
        Me.dpTeeth.Location = New System.Drawing.Point(168, 80)
        Me.dpTeeth.Name = "dpTeeth"
        Me.dpTeeth.Size = New System.Drawing.Size(90, 20)
        Me.dpTeeth.TabIndex = 50
        Me.dpTeeth.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpTeeth.Visible = False
        '
        'picTeeth
        '
        Me.picTeeth.Location = New System.Drawing.Point(540, 40)
        Me.picTeeth.Name = "picTeeth"
        Me.picTeeth.Size = New System.Drawing.Size(190, 150)
        Me.picTeeth.TabIndex = 51
        Me.picTeeth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeeth.TabStop = False
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Location = New System.Drawing.Point(540, 194)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewPic.TabIndex = 52
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'cmdDeletePic
        '
        Me.cmdDeletePic.Location = New System.Drawing.Point(570, 194)
        Me.cmdDeletePic.Name = "cmdDeletePic"
        Me.cmdDeletePic.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeletePic.TabIndex = 53
        Me.cmdDeletePic.Image = CType(resources.GetObject("cmdDeletePic.Image"), System.Drawing.Image)
        Me.cmdDeletePic.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Location = New System.Drawing.Point(600, 194)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(30, 27)
        Me.cmdCopyPic.TabIndex = 54
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Location = New System.Drawing.Point(630, 194)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(30, 27)
        Me.cmdPastePic.TabIndex = 55
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmdShowPic
        '
        Me.cmdShowPic.Location = New System.Drawing.Point(660, 194)
        Me.cmdShowPic.Name = "cmdShowPic"
        Me.cmdShowPic.Size = New System.Drawing.Size(30, 27)
        Me.cmdShowPic.TabIndex = 56
        Me.cmdShowPic.Image = CType(resources.GetObject("cmdShowPic.Image"), System.Drawing.Image)
        Me.cmdShowPic.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(540, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Note:"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(540, 248)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(190, 116)
        Me.txtNote.TabIndex = 58
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Multiline = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'cmdNewTeeth
        '
        Me.cmdNewTeeth.Location = New System.Drawing.Point(12, 380)
        Me.cmdNewTeeth.Name = "cmdNewTeeth"
        Me.cmdNewTeeth.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewTeeth.TabIndex = 59
        Me.cmdNewTeeth.Image = CType(resources.GetObject("cmdNewTeeth.Image"), System.Drawing.Image)
        Me.cmdNewTeeth.UseVisualStyleBackColor = True
        '
        'cmdDeleteTeeth
        '
        Me.cmdDeleteTeeth.Location = New System.Drawing.Point(42, 380)
        Me.cmdDeleteTeeth.Name = "cmdDeleteTeeth"
        Me.cmdDeleteTeeth.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteTeeth.TabIndex = 60
        Me.cmdDeleteTeeth.Image = CType(resources.GetObject("cmdDeleteTeeth.Image"), System.Drawing.Image)
        Me.cmdDeleteTeeth.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(700, 380)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 61
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmTeeth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(742, 418)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lblLowerTeeth)
        Me.Controls.Add(Me.lblHead1_0)
        Me.Controls.Add(Me.lblHead2_0)
        Me.Controls.Add(Me.lblUpperTeeth)
        Me.Controls.Add(Me.lblHead1_1)
        Me.Controls.Add(Me.lblHead2_1)
        Me.Controls.Add(Me.Label1_0)
        Me.Controls.Add(Me.txtTeeth1)
        Me.Controls.Add(Me.Label1_1)
        Me.Controls.Add(Me.txtTeeth2)
        Me.Controls.Add(Me.Label1_2)
        Me.Controls.Add(Me.txtTeeth3)
        Me.Controls.Add(Me.Label1_3)
        Me.Controls.Add(Me.txtTeeth4)
        Me.Controls.Add(Me.Label1_4)
        Me.Controls.Add(Me.txtTeeth5)
        Me.Controls.Add(Me.Label1_5)
        Me.Controls.Add(Me.txtTeeth6)
        Me.Controls.Add(Me.Label1_6)
        Me.Controls.Add(Me.txtTeeth7)
        Me.Controls.Add(Me.Label1_7)
        Me.Controls.Add(Me.txtTeeth8)
        Me.Controls.Add(Me.Label1_8)
        Me.Controls.Add(Me.txtTeeth9)
        Me.Controls.Add(Me.Label1_9)
        Me.Controls.Add(Me.txtTeeth10)
        Me.Controls.Add(Me.Label1_10)
        Me.Controls.Add(Me.txtTeeth11)
        Me.Controls.Add(Me.Label1_11)
        Me.Controls.Add(Me.txtTeeth12)
        Me.Controls.Add(Me.Label1_12)
        Me.Controls.Add(Me.txtTeeth13)
        Me.Controls.Add(Me.Label1_13)
        Me.Controls.Add(Me.txtTeeth14)
        Me.Controls.Add(Me.Label1_14)
        Me.Controls.Add(Me.txtTeeth15)
        Me.Controls.Add(Me.Label1_15)
        Me.Controls.Add(Me.txtTeeth16)
        Me.Controls.Add(Me.Label1_16)
        Me.Controls.Add(Me.txtTeeth17)
        Me.Controls.Add(Me.Label1_17)
        Me.Controls.Add(Me.txtTeeth18)
        Me.Controls.Add(Me.Label1_18)
        Me.Controls.Add(Me.txtTeeth19)
        Me.Controls.Add(Me.Label1_19)
        Me.Controls.Add(Me.txtTeeth20)
        Me.Controls.Add(Me.dpTeeth)
        Me.Controls.Add(Me.picTeeth)
        Me.Controls.Add(Me.cmdNewPic)
        Me.Controls.Add(Me.cmdDeletePic)
        Me.Controls.Add(Me.cmdCopyPic)
        Me.Controls.Add(Me.cmdPastePic)
        Me.Controls.Add(Me.cmdShowPic)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.cmdNewTeeth)
        Me.Controls.Add(Me.cmdDeleteTeeth)
        Me.Controls.Add(Me.cmdHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTeeth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teeth"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblChild As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lblLowerTeeth As System.Windows.Forms.Label
    Friend WithEvents lblHead1_0 As System.Windows.Forms.Label
    Friend WithEvents lblHead2_0 As System.Windows.Forms.Label
    Friend WithEvents lblUpperTeeth As System.Windows.Forms.Label
    Friend WithEvents lblHead1_1 As System.Windows.Forms.Label
    Friend WithEvents lblHead2_1 As System.Windows.Forms.Label
    Friend WithEvents Label1_0 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_1 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_2 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_3 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_4 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_5 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth6 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_6 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth7 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_7 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth8 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_8 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth9 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_9 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth10 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_10 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_11 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth12 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_12 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth13 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_13 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth14 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_14 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth15 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_15 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth16 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_16 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth17 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_17 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth18 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_18 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth19 As System.Windows.Forms.TextBox
    Friend WithEvents Label1_19 As System.Windows.Forms.Label
    Friend WithEvents txtTeeth20 As System.Windows.Forms.TextBox
    Friend WithEvents dpTeeth As System.Windows.Forms.DateTimePicker
    Friend WithEvents picTeeth As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNewPic As System.Windows.Forms.Button
    Friend WithEvents cmdDeletePic As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPic As System.Windows.Forms.Button
    Friend WithEvents cmdPastePic As System.Windows.Forms.Button
    Friend WithEvents cmdShowPic As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents cmdNewTeeth As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteTeeth As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
End Class
