<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDimensions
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optTime = New System.Windows.Forms.RadioButton()
        Me.optLength = New System.Windows.Forms.RadioButton()
        Me.optWeight = New System.Windows.Forms.RadioButton()
        Me.optVolume = New System.Windows.Forms.RadioButton()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Language:"
        '
        'cboLanguage
        '
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Location = New System.Drawing.Point(98, 14)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(160, 21)
        Me.cboLanguage.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optTime)
        Me.GroupBox1.Controls.Add(Me.optLength)
        Me.GroupBox1.Controls.Add(Me.optWeight)
        Me.GroupBox1.Controls.Add(Me.optVolume)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 130)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Units for"
        '
        'optTime
        '
        Me.optTime.Location = New System.Drawing.Point(12, 20)
        Me.optTime.Name = "optTime"
        Me.optTime.Size = New System.Drawing.Size(100, 22)
        Me.optTime.TabIndex = 3
        Me.optTime.Text = "Time"
        '
        'optLength
        '
        Me.optLength.Location = New System.Drawing.Point(12, 46)
        Me.optLength.Name = "optLength"
        Me.optLength.Size = New System.Drawing.Size(100, 22)
        Me.optLength.TabIndex = 4
        Me.optLength.Text = "Length"
        '
        'optWeight
        '
        Me.optWeight.Location = New System.Drawing.Point(12, 72)
        Me.optWeight.Name = "optWeight"
        Me.optWeight.Size = New System.Drawing.Size(100, 22)
        Me.optWeight.TabIndex = 5
        Me.optWeight.Text = "Weight"
        '
        'optVolume
        '
        Me.optVolume.Location = New System.Drawing.Point(12, 98)
        Me.optVolume.Name = "optVolume"
        Me.optVolume.Size = New System.Drawing.Size(100, 22)
        Me.optVolume.TabIndex = 6
        Me.optVolume.Text = "Volume"
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(144, 50)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(150, 160)
        Me.List1.TabIndex = 7
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(240, 50)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(52, 160)
        Me.List1_1.TabIndex = 8
        Me.List1_1.Visible = False
        '
        'Label2
        '
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(144, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Unit:"
        '
        'Text1
        '
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1.Location = New System.Drawing.Point(198, 218)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(96, 20)
        Me.Text1.TabIndex = 10
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(12, 250)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(90, 26)
        Me.cmdNew.TabIndex = 11
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(108, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 26)
        Me.cmdDelete.TabIndex = 12
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(204, 250)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(90, 26)
        Me.cmdHelp.TabIndex = 13
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmDimensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(306, 288)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDimensions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dimensions"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optTime As System.Windows.Forms.RadioButton
    Friend WithEvents optLength As System.Windows.Forms.RadioButton
    Friend WithEvents optWeight As System.Windows.Forms.RadioButton
    Friend WithEvents optVolume As System.Windows.Forms.RadioButton
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
