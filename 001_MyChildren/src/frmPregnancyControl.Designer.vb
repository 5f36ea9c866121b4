<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregnancyControl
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
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPregnancyControl))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.dpDate = New System.Windows.Forms.DateTimePicker
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtDate = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.cboMidwife = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtWeight = New System.Windows.Forms.TextBox
		Me.cboWeightDim = New System.Windows.Forms.ComboBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtTommy = New System.Windows.Forms.TextBox
		Me.cboTommyDim = New System.Windows.Forms.ComboBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtResults = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtComments = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.txtQuestions = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtOwnNotes = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.ListBox1_1 = New System.Windows.Forms.ListBox
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.txtChild = New System.Windows.Forms.TextBox
		Me.lstChild = New System.Windows.Forms.ListBox
		Me.cboChild = New System.Windows.Forms.ComboBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdNew = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.dpDate)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.txtDate)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.cboMidwife)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.txtWeight)
		Me.GroupBox1.Controls.Add(Me.cboWeightDim)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.txtTommy)
		Me.GroupBox1.Controls.Add(Me.cboTommyDim)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.txtResults)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.txtComments)
		Me.GroupBox1.Controls.Add(Me.Label7)
		Me.GroupBox1.Controls.Add(Me.txtQuestions)
		Me.GroupBox1.Controls.Add(Me.Label8)
		Me.GroupBox1.Controls.Add(Me.txtOwnNotes)
		Me.GroupBox1.Location = New System.Drawing.Point(121, 38)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(530, 443)
		Me.GroupBox1.TabIndex = 11
		Me.GroupBox1.TabStop = False
		'
		'dpDate
		'
		Me.dpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dpDate.Location = New System.Drawing.Point(110, 17)
		Me.dpDate.Name = "dpDate"
		Me.dpDate.Size = New System.Drawing.Size(85, 20)
		Me.dpDate.TabIndex = 6
		Me.dpDate.Visible = False
		'
		'Label1
		'
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(4, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 22)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Date"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDate
		'
		Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDate.Location = New System.Drawing.Point(110, 17)
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Size = New System.Drawing.Size(88, 20)
		Me.txtDate.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(206, 15)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(84, 22)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Midwife"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboMidwife
		'
		Me.cboMidwife.Location = New System.Drawing.Point(295, 17)
		Me.cboMidwife.Name = "cboMidwife"
		Me.cboMidwife.Size = New System.Drawing.Size(225, 21)
		Me.cboMidwife.TabIndex = 21
		'
		'Label5
		'
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(4, 44)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(100, 22)
		Me.Label5.TabIndex = 22
		Me.Label5.Text = "My weight"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtWeight
		'
		Me.txtWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtWeight.Location = New System.Drawing.Point(110, 46)
		Me.txtWeight.Name = "txtWeight"
		Me.txtWeight.Size = New System.Drawing.Size(60, 20)
		Me.txtWeight.TabIndex = 23
		'
		'cboWeightDim
		'
		Me.cboWeightDim.Location = New System.Drawing.Point(175, 46)
		Me.cboWeightDim.Name = "cboWeightDim"
		Me.cboWeightDim.Size = New System.Drawing.Size(60, 21)
		Me.cboWeightDim.TabIndex = 24
		'
		'Label6
		'
		Me.Label6.ForeColor = System.Drawing.Color.Black
		Me.Label6.Location = New System.Drawing.Point(250, 44)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(80, 22)
		Me.Label6.TabIndex = 25
		Me.Label6.Text = "My tummy"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtTommy
		'
		Me.txtTommy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtTommy.Location = New System.Drawing.Point(335, 46)
		Me.txtTommy.Name = "txtTommy"
		Me.txtTommy.Size = New System.Drawing.Size(60, 20)
		Me.txtTommy.TabIndex = 26
		'
		'cboTommyDim
		'
		Me.cboTommyDim.Location = New System.Drawing.Point(400, 46)
		Me.cboTommyDim.Name = "cboTommyDim"
		Me.cboTommyDim.Size = New System.Drawing.Size(60, 21)
		Me.cboTommyDim.TabIndex = 27
		'
		'Label3
		'
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(6, 75)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(250, 22)
		Me.Label3.TabIndex = 28
		Me.Label3.Text = "Results"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtResults
		'
		Me.txtResults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtResults.Location = New System.Drawing.Point(6, 97)
		Me.txtResults.Multiline = True
		Me.txtResults.Name = "txtResults"
		Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtResults.Size = New System.Drawing.Size(250, 150)
		Me.txtResults.TabIndex = 29
		'
		'Label4
		'
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(268, 75)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(250, 22)
		Me.Label4.TabIndex = 30
		Me.Label4.Text = "Midwife comments"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtComments
		'
		Me.txtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtComments.Location = New System.Drawing.Point(268, 97)
		Me.txtComments.Multiline = True
		Me.txtComments.Name = "txtComments"
		Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtComments.Size = New System.Drawing.Size(250, 150)
		Me.txtComments.TabIndex = 31
		'
		'Label7
		'
		Me.Label7.ForeColor = System.Drawing.Color.Black
		Me.Label7.Location = New System.Drawing.Point(6, 255)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(250, 22)
		Me.Label7.TabIndex = 32
		Me.Label7.Text = "Questions"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtQuestions
		'
		Me.txtQuestions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtQuestions.Location = New System.Drawing.Point(6, 277)
		Me.txtQuestions.Multiline = True
		Me.txtQuestions.Name = "txtQuestions"
		Me.txtQuestions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtQuestions.Size = New System.Drawing.Size(250, 150)
		Me.txtQuestions.TabIndex = 33
		'
		'Label8
		'
		Me.Label8.ForeColor = System.Drawing.Color.Black
		Me.Label8.Location = New System.Drawing.Point(268, 255)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(250, 22)
		Me.Label8.TabIndex = 34
		Me.Label8.Text = "Own notes"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtOwnNotes
		'
		Me.txtOwnNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtOwnNotes.Location = New System.Drawing.Point(268, 277)
		Me.txtOwnNotes.Multiline = True
		Me.txtOwnNotes.Name = "txtOwnNotes"
		Me.txtOwnNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtOwnNotes.Size = New System.Drawing.Size(250, 150)
		Me.txtOwnNotes.TabIndex = 35
		'
		'Label9
		'
		Me.Label9.ForeColor = System.Drawing.Color.Black
		Me.Label9.Location = New System.Drawing.Point(10, 32)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(100, 22)
		Me.Label9.TabIndex = 10
		Me.Label9.Text = "Previous Controls"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ListBox1_1
		'
		Me.ListBox1_1.FormattingEnabled = True
		Me.ListBox1_1.Location = New System.Drawing.Point(68, 57)
		Me.ListBox1_1.Name = "ListBox1_1"
		Me.ListBox1_1.Size = New System.Drawing.Size(42, 381)
		Me.ListBox1_1.TabIndex = 9
		Me.ListBox1_1.Visible = False
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.Location = New System.Drawing.Point(6, 55)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(104, 394)
		Me.ListBox1.TabIndex = 8
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.Color.Black
		Me.Label10.Location = New System.Drawing.Point(326, 15)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(117, 17)
		Me.Label10.TabIndex = 67
		Me.Label10.Text = "Child Name:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtChild
		'
		Me.txtChild.Location = New System.Drawing.Point(436, 12)
		Me.txtChild.Name = "txtChild"
		Me.txtChild.Size = New System.Drawing.Size(49, 20)
		Me.txtChild.TabIndex = 66
		Me.txtChild.Visible = False
		'
		'lstChild
		'
		Me.lstChild.FormattingEnabled = True
		Me.lstChild.Location = New System.Drawing.Point(361, 11)
		Me.lstChild.Name = "lstChild"
		Me.lstChild.Size = New System.Drawing.Size(53, 17)
		Me.lstChild.TabIndex = 65
		Me.lstChild.Visible = False
		'
		'cboChild
		'
		Me.cboChild.FormattingEnabled = True
		Me.cboChild.Location = New System.Drawing.Point(450, 10)
		Me.cboChild.Name = "cboChild"
		Me.cboChild.Size = New System.Drawing.Size(197, 21)
		Me.cboChild.TabIndex = 64
		'
		'cmdHelp
		'
		Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
		Me.cmdHelp.Location = New System.Drawing.Point(8, 455)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
		Me.cmdHelp.TabIndex = 70
		Me.ToolTip1.SetToolTip(Me.cmdHelp, "Se the help-instruction")
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'cmdDelete
		'
		Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
		Me.cmdDelete.Location = New System.Drawing.Point(80, 454)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.Size = New System.Drawing.Size(30, 27)
		Me.cmdDelete.TabIndex = 69
		Me.ToolTip1.SetToolTip(Me.cmdDelete, "Delete selected Pregnancy Control")
		Me.cmdDelete.UseVisualStyleBackColor = True
		'
		'cmdNew
		'
		Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
		Me.cmdNew.Location = New System.Drawing.Point(51, 454)
		Me.cmdNew.Name = "cmdNew"
		Me.cmdNew.Size = New System.Drawing.Size(30, 27)
		Me.cmdNew.TabIndex = 68
		Me.ToolTip1.SetToolTip(Me.cmdNew, "Make a new Pregnancy Control")
		Me.cmdNew.UseVisualStyleBackColor = True
		'
		'frmPregnancyControl
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(660, 494)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdNew)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.txtChild)
		Me.Controls.Add(Me.lstChild)
		Me.Controls.Add(Me.cboChild)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.ListBox1_1)
		Me.Controls.Add(Me.ListBox1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, -8)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPregnancyControl"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pregnancy Control"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents dpDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtDate As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cboMidwife As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtWeight As System.Windows.Forms.TextBox
	Friend WithEvents cboWeightDim As System.Windows.Forms.ComboBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtTommy As System.Windows.Forms.TextBox
	Friend WithEvents cboTommyDim As System.Windows.Forms.ComboBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtResults As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtComments As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtQuestions As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents txtOwnNotes As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents ListBox1_1 As System.Windows.Forms.ListBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents txtChild As System.Windows.Forms.TextBox
	Friend WithEvents lstChild As System.Windows.Forms.ListBox
	Friend WithEvents cboChild As System.Windows.Forms.ComboBox
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdDelete As System.Windows.Forms.Button
	Friend WithEvents cmdNew As System.Windows.Forms.Button
#End Region 
End Class
