<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWriteToMe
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
	Public WithEvents txtBody As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWriteToMe))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtBody = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmdSend = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.txtBody.AcceptsReturn = True
		Me.txtBody.BackColor = System.Drawing.SystemColors.Window
		Me.txtBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtBody.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBody.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBody.Location = New System.Drawing.Point(8, 29)
		Me.txtBody.MaxLength = 0
		Me.txtBody.Multiline = True
		Me.txtBody.Name = "txtBody"
		Me.txtBody.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtBody.Size = New System.Drawing.Size(501, 305)
		Me.txtBody.TabIndex = 3
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(5, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(513, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "I would like to have the folowing errors corrected / new facilities added:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdSend.BackColor = System.Drawing.Color.Transparent
		Me.cmdSend.BackgroundImage = CType(resources.GetObject("cmdSend.BackgroundImage"), System.Drawing.Image)
		Me.cmdSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.cmdSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSend.ForeColor = System.Drawing.Color.Black
		Me.cmdSend.Location = New System.Drawing.Point(9, 347)
		Me.cmdSend.Name = "cmdSend"
		Me.cmdSend.Size = New System.Drawing.Size(508, 39)
		Me.cmdSend.TabIndex = 4
		Me.cmdSend.Text = "&Send This Mail"
		Me.cmdSend.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(521, 396)
		Me.Controls.Add(Me.cmdSend)
		Me.Controls.Add(Me.txtBody)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, -4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmWriteToMe"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Mail to Programme Developer"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents cmdSend As System.Windows.Forms.Button
#End Region 
End Class
