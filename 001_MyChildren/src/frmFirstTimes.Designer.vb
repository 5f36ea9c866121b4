<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirstTimes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFirstTimes))
        Me.lblChild = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lblFirstTimes = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtDate1 = New System.Windows.Forms.TextBox
        Me.txtNote1 = New System.Windows.Forms.TextBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtDate2 = New System.Windows.Forms.TextBox
        Me.txtNote2 = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtDate3 = New System.Windows.Forms.TextBox
        Me.txtNote3 = New System.Windows.Forms.TextBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.txtDate4 = New System.Windows.Forms.TextBox
        Me.txtNote4 = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.txtDate5 = New System.Windows.Forms.TextBox
        Me.txtNote5 = New System.Windows.Forms.TextBox
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.txtDate6 = New System.Windows.Forms.TextBox
        Me.txtNote6 = New System.Windows.Forms.TextBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.txtDate7 = New System.Windows.Forms.TextBox
        Me.txtNote7 = New System.Windows.Forms.TextBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.txtDate8 = New System.Windows.Forms.TextBox
        Me.txtNote8 = New System.Windows.Forms.TextBox
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.txtDate9 = New System.Windows.Forms.TextBox
        Me.txtNote9 = New System.Windows.Forms.TextBox
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.txtDate10 = New System.Windows.Forms.TextBox
        Me.txtNote10 = New System.Windows.Forms.TextBox
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.txtDate11 = New System.Windows.Forms.TextBox
        Me.txtNote11 = New System.Windows.Forms.TextBox
        Me.dpFirst = New System.Windows.Forms.DateTimePicker
        Me.cmdNewFirst = New System.Windows.Forms.Button
        Me.cmdDeleteFirst = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame11.SuspendLayout()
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
        'lblFirstTimes
        '
        Me.lblFirstTimes.Location = New System.Drawing.Point(12, 42)
        Me.lblFirstTimes.Name = "lblFirstTimes"
        Me.lblFirstTimes.Size = New System.Drawing.Size(170, 17)
        Me.lblFirstTimes.TabIndex = 4
        Me.lblFirstTimes.Text = "The first time"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(200, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Date"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(300, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Note"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtDate1)
        Me.Frame1.Controls.Add(Me.txtNote1)
        Me.Frame1.Controls.Add(Me.dpFirst)
        Me.Frame1.Location = New System.Drawing.Point(12, 60)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(530, 32)
        Me.Frame1.TabIndex = 7
        Me.Frame1.Text = "Slept the whole night"
        Me.Frame1.TabStop = False
        '
        'txtDate1
        '
        Me.txtDate1.Location = New System.Drawing.Point(188, 9)
        Me.txtDate1.Name = "txtDate1"
        Me.txtDate1.Size = New System.Drawing.Size(90, 20)
        Me.txtDate1.TabIndex = 8
        Me.txtDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote1
        '
        Me.txtNote1.Location = New System.Drawing.Point(288, 9)
        Me.txtNote1.Name = "txtNote1"
        Me.txtNote1.Size = New System.Drawing.Size(234, 20)
        Me.txtNote1.TabIndex = 9
        Me.txtNote1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtDate2)
        Me.Frame2.Controls.Add(Me.txtNote2)
        Me.Frame2.Location = New System.Drawing.Point(12, 92)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(530, 32)
        Me.Frame2.TabIndex = 10
        Me.Frame2.Text = "Sat up"
        Me.Frame2.TabStop = False
        '
        'txtDate2
        '
        Me.txtDate2.Location = New System.Drawing.Point(188, 9)
        Me.txtDate2.Name = "txtDate2"
        Me.txtDate2.Size = New System.Drawing.Size(90, 20)
        Me.txtDate2.TabIndex = 11
        Me.txtDate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote2
        '
        Me.txtNote2.Location = New System.Drawing.Point(288, 9)
        Me.txtNote2.Name = "txtNote2"
        Me.txtNote2.Size = New System.Drawing.Size(234, 20)
        Me.txtNote2.TabIndex = 12
        Me.txtNote2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.txtDate3)
        Me.Frame3.Controls.Add(Me.txtNote3)
        Me.Frame3.Location = New System.Drawing.Point(12, 124)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(530, 32)
        Me.Frame3.TabIndex = 13
        Me.Frame3.Text = "Crawled"
        Me.Frame3.TabStop = False
        '
        'txtDate3
        '
        Me.txtDate3.Location = New System.Drawing.Point(188, 9)
        Me.txtDate3.Name = "txtDate3"
        Me.txtDate3.Size = New System.Drawing.Size(90, 20)
        Me.txtDate3.TabIndex = 14
        Me.txtDate3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote3
        '
        Me.txtNote3.Location = New System.Drawing.Point(288, 9)
        Me.txtNote3.Name = "txtNote3"
        Me.txtNote3.Size = New System.Drawing.Size(234, 20)
        Me.txtNote3.TabIndex = 15
        Me.txtNote3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.txtDate4)
        Me.Frame4.Controls.Add(Me.txtNote4)
        Me.Frame4.Location = New System.Drawing.Point(12, 156)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(530, 32)
        Me.Frame4.TabIndex = 16
        Me.Frame4.Text = "Stood up"
        Me.Frame4.TabStop = False
        '
        'txtDate4
        '
        Me.txtDate4.Location = New System.Drawing.Point(188, 9)
        Me.txtDate4.Name = "txtDate4"
        Me.txtDate4.Size = New System.Drawing.Size(90, 20)
        Me.txtDate4.TabIndex = 17
        Me.txtDate4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote4
        '
        Me.txtNote4.Location = New System.Drawing.Point(288, 9)
        Me.txtNote4.Name = "txtNote4"
        Me.txtNote4.Size = New System.Drawing.Size(234, 20)
        Me.txtNote4.TabIndex = 18
        Me.txtNote4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.txtDate5)
        Me.Frame5.Controls.Add(Me.txtNote5)
        Me.Frame5.Location = New System.Drawing.Point(12, 188)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(530, 32)
        Me.Frame5.TabIndex = 19
        Me.Frame5.Text = "Clapped hands"
        Me.Frame5.TabStop = False
        '
        'txtDate5
        '
        Me.txtDate5.Location = New System.Drawing.Point(188, 9)
        Me.txtDate5.Name = "txtDate5"
        Me.txtDate5.Size = New System.Drawing.Size(90, 20)
        Me.txtDate5.TabIndex = 20
        Me.txtDate5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote5
        '
        Me.txtNote5.Location = New System.Drawing.Point(288, 9)
        Me.txtNote5.Name = "txtNote5"
        Me.txtNote5.Size = New System.Drawing.Size(234, 20)
        Me.txtNote5.TabIndex = 21
        Me.txtNote5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.txtDate6)
        Me.Frame6.Controls.Add(Me.txtNote6)
        Me.Frame6.Location = New System.Drawing.Point(12, 220)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(530, 32)
        Me.Frame6.TabIndex = 22
        Me.Frame6.Text = "Waved"
        Me.Frame6.TabStop = False
        '
        'txtDate6
        '
        Me.txtDate6.Location = New System.Drawing.Point(188, 9)
        Me.txtDate6.Name = "txtDate6"
        Me.txtDate6.Size = New System.Drawing.Size(90, 20)
        Me.txtDate6.TabIndex = 23
        Me.txtDate6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote6
        '
        Me.txtNote6.Location = New System.Drawing.Point(288, 9)
        Me.txtNote6.Name = "txtNote6"
        Me.txtNote6.Size = New System.Drawing.Size(234, 20)
        Me.txtNote6.TabIndex = 24
        Me.txtNote6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me.txtDate7)
        Me.Frame7.Controls.Add(Me.txtNote7)
        Me.Frame7.Location = New System.Drawing.Point(12, 252)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(530, 32)
        Me.Frame7.TabIndex = 25
        Me.Frame7.Text = "Spoke"
        Me.Frame7.TabStop = False
        '
        'txtDate7
        '
        Me.txtDate7.Location = New System.Drawing.Point(188, 9)
        Me.txtDate7.Name = "txtDate7"
        Me.txtDate7.Size = New System.Drawing.Size(90, 20)
        Me.txtDate7.TabIndex = 26
        Me.txtDate7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote7
        '
        Me.txtNote7.Location = New System.Drawing.Point(288, 9)
        Me.txtNote7.Name = "txtNote7"
        Me.txtNote7.Size = New System.Drawing.Size(234, 20)
        Me.txtNote7.TabIndex = 27
        Me.txtNote7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.txtDate8)
        Me.Frame8.Controls.Add(Me.txtNote8)
        Me.Frame8.Location = New System.Drawing.Point(12, 284)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(530, 32)
        Me.Frame8.TabIndex = 28
        Me.Frame8.Text = "Walked"
        Me.Frame8.TabStop = False
        '
        'txtDate8
        '
        Me.txtDate8.Location = New System.Drawing.Point(188, 9)
        Me.txtDate8.Name = "txtDate8"
        Me.txtDate8.Size = New System.Drawing.Size(90, 20)
        Me.txtDate8.TabIndex = 29
        Me.txtDate8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote8
        '
        Me.txtNote8.Location = New System.Drawing.Point(288, 9)
        Me.txtNote8.Name = "txtNote8"
        Me.txtNote8.Size = New System.Drawing.Size(234, 20)
        Me.txtNote8.TabIndex = 30
        Me.txtNote8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame9
        '
        Me.Frame9.Controls.Add(Me.txtDate9)
        Me.Frame9.Controls.Add(Me.txtNote9)
        Me.Frame9.Location = New System.Drawing.Point(12, 316)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(530, 32)
        Me.Frame9.TabIndex = 31
        Me.Frame9.Text = "Travelled"
        Me.Frame9.TabStop = False
        '
        'txtDate9
        '
        Me.txtDate9.Location = New System.Drawing.Point(188, 9)
        Me.txtDate9.Name = "txtDate9"
        Me.txtDate9.Size = New System.Drawing.Size(90, 20)
        Me.txtDate9.TabIndex = 32
        Me.txtDate9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote9
        '
        Me.txtNote9.Location = New System.Drawing.Point(288, 9)
        Me.txtNote9.Name = "txtNote9"
        Me.txtNote9.Size = New System.Drawing.Size(234, 20)
        Me.txtNote9.TabIndex = 33
        Me.txtNote9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame10
        '
        Me.Frame10.Controls.Add(Me.txtDate10)
        Me.Frame10.Controls.Add(Me.txtNote10)
        Me.Frame10.Location = New System.Drawing.Point(12, 348)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(530, 32)
        Me.Frame10.TabIndex = 34
        Me.Frame10.Text = "Had a haircut"
        Me.Frame10.TabStop = False
        '
        'txtDate10
        '
        Me.txtDate10.Location = New System.Drawing.Point(188, 9)
        Me.txtDate10.Name = "txtDate10"
        Me.txtDate10.Size = New System.Drawing.Size(90, 20)
        Me.txtDate10.TabIndex = 35
        Me.txtDate10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote10
        '
        Me.txtNote10.Location = New System.Drawing.Point(288, 9)
        Me.txtNote10.Name = "txtNote10"
        Me.txtNote10.Size = New System.Drawing.Size(234, 20)
        Me.txtNote10.TabIndex = 36
        Me.txtNote10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.txtDate11)
        Me.Frame11.Controls.Add(Me.txtNote11)
        Me.Frame11.Location = New System.Drawing.Point(12, 380)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(530, 32)
        Me.Frame11.TabIndex = 37
        Me.Frame11.Text = "First Christmas"
        Me.Frame11.TabStop = False
        '
        'txtDate11
        '
        Me.txtDate11.Location = New System.Drawing.Point(188, 9)
        Me.txtDate11.Name = "txtDate11"
        Me.txtDate11.Size = New System.Drawing.Size(90, 20)
        Me.txtDate11.TabIndex = 38
        Me.txtDate11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtNote11
        '
        Me.txtNote11.Location = New System.Drawing.Point(288, 9)
        Me.txtNote11.Name = "txtNote11"
        Me.txtNote11.Size = New System.Drawing.Size(234, 20)
        Me.txtNote11.TabIndex = 39
        Me.txtNote11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'dpFirst
        '
        Me.dpFirst.Location = New System.Drawing.Point(188, 9)
        Me.dpFirst.Name = "dpFirst"
        Me.dpFirst.Size = New System.Drawing.Size(90, 20)
        Me.dpFirst.TabIndex = 40
        Me.dpFirst.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFirst.Visible = False
        '
        'cmdNewFirst
        '
        Me.cmdNewFirst.Location = New System.Drawing.Point(12, 416)
        Me.cmdNewFirst.Name = "cmdNewFirst"
        Me.cmdNewFirst.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewFirst.TabIndex = 41
        Me.cmdNewFirst.Image = CType(resources.GetObject("cmdNewFirst.Image"), System.Drawing.Image)
        Me.cmdNewFirst.UseVisualStyleBackColor = True
        '
        'cmdDeleteFirst
        '
        Me.cmdDeleteFirst.Location = New System.Drawing.Point(42, 416)
        Me.cmdDeleteFirst.Name = "cmdDeleteFirst"
        Me.cmdDeleteFirst.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteFirst.TabIndex = 42
        Me.cmdDeleteFirst.Image = CType(resources.GetObject("cmdDeleteFirst.Image"), System.Drawing.Image)
        Me.cmdDeleteFirst.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(512, 416)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 43
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmFirstTimes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(554, 452)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lblFirstTimes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.cmdNewFirst)
        Me.Controls.Add(Me.cmdDeleteFirst)
        Me.Controls.Add(Me.cmdHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFirstTimes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "The First Times"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame10.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblChild As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstTimes As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote1 As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote2 As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote3 As System.Windows.Forms.TextBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote4 As System.Windows.Forms.TextBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote5 As System.Windows.Forms.TextBox
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate6 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote6 As System.Windows.Forms.TextBox
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote7 As System.Windows.Forms.TextBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate8 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote8 As System.Windows.Forms.TextBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate9 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote9 As System.Windows.Forms.TextBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate10 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote10 As System.Windows.Forms.TextBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDate11 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote11 As System.Windows.Forms.TextBox
    Friend WithEvents dpFirst As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdNewFirst As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteFirst As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
