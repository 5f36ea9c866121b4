<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllNameExplanation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents txtExplanation As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteExplanation As System.Windows.Forms.Button
    Friend WithEvents cmdNewExplanation As System.Windows.Forms.Button
    Public WithEvents List1_1 As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAllNameExplanation))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDeleteExplanation = New System.Windows.Forms.Button
        Me.cmdNewExplanation = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.txtExplanation = New System.Windows.Forms.TextBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'cmdDeleteExplanation
        '
        Me.cmdDeleteExplanation.Image = CType(resources.GetObject("cmdDeleteExplanation.Image"), System.Drawing.Image)
        Me.cmdDeleteExplanation.Location = New System.Drawing.Point(78, 391)
        Me.cmdDeleteExplanation.Name = "cmdDeleteExplanation"
        Me.cmdDeleteExplanation.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteExplanation.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cmdDeleteExplanation, "Delete selected name explanation")
        Me.cmdDeleteExplanation.UseVisualStyleBackColor = True
        '
        'cmdNewExplanation
        '
        Me.cmdNewExplanation.Image = CType(resources.GetObject("cmdNewExplanation.Image"), System.Drawing.Image)
        Me.cmdNewExplanation.Location = New System.Drawing.Point(49, 391)
        Me.cmdNewExplanation.Name = "cmdNewExplanation"
        Me.cmdNewExplanation.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewExplanation.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.cmdNewExplanation, "Make a new Item record")
        Me.cmdNewExplanation.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(8, 391)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.cmdHelp, "Show help-instructions")
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'txtExplanation
        '
        Me.txtExplanation.AcceptsReturn = True
        Me.txtExplanation.BackColor = System.Drawing.Color.White
        Me.txtExplanation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExplanation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExplanation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExplanation.Location = New System.Drawing.Point(114, 32)
        Me.txtExplanation.MaxLength = 0
        Me.txtExplanation.Multiline = True
        Me.txtExplanation.Name = "txtExplanation"
        Me.txtExplanation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExplanation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExplanation.Size = New System.Drawing.Size(289, 386)
        Me.txtExplanation.TabIndex = 2
        Me.txtExplanation.Visible = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.White
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.HorizontalScrollbar = True
        Me.List1.Location = New System.Drawing.Point(8, 32)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(100, 353)
        Me.List1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(114, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Name Explanation:"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Names"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'List1_1
        '
        Me.List1_1.BackColor = System.Drawing.Color.White
        Me.List1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1_1.HorizontalScrollbar = True
        Me.List1_1.Location = New System.Drawing.Point(78, 32)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1_1.Size = New System.Drawing.Size(25, 353)
        Me.List1_1.TabIndex = 52
        Me.List1_1.Visible = False
        '
        'frmAllNameExplanation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(411, 426)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdDeleteExplanation)
        Me.Controls.Add(Me.cmdNewExplanation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtExplanation)
        Me.Controls.Add(Me.List1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, -4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAllNameExplanation"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Name Explanations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
