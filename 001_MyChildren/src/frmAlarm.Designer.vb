<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlarm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlarm))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDateAlarm = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.txtEvent = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPurpose = New System.Windows.Forms.TextBox()
        Me.txtAlarmID = New System.Windows.Forms.TextBox()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.txtDateAlarm)
        Me.Frame1.Location = New System.Drawing.Point(5, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(249, 80)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Alarm Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDateAlarm
        '
        Me.txtDateAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateAlarm.Location = New System.Drawing.Point(56, 40)
        Me.txtDateAlarm.Name = "txtDateAlarm"
        Me.txtDateAlarm.Size = New System.Drawing.Size(126, 20)
        Me.txtDateAlarm.TabIndex = 0
        Me.txtDateAlarm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtEvent)
        Me.Frame2.Location = New System.Drawing.Point(6, 144)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(245, 183)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        '
        'txtEvent
        '
        Me.txtEvent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEvent.Location = New System.Drawing.Point(6, 19)
        Me.txtEvent.Multiline = True
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvent.Size = New System.Drawing.Size(233, 153)
        Me.txtEvent.TabIndex = 3
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCancel.ForeColor = System.Drawing.Color.Yellow
        Me.cmdCancel.Location = New System.Drawing.Point(6, 333)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 31)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "&Delete"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdOK.ForeColor = System.Drawing.Color.Yellow
        Me.cmdOK.Location = New System.Drawing.Point(174, 333)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 31)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(35, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Alarm Purpose"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPurpose
        '
        Me.txtPurpose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurpose.Location = New System.Drawing.Point(14, 112)
        Me.txtPurpose.MaxLength = 50
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.Size = New System.Drawing.Size(220, 20)
        Me.txtPurpose.TabIndex = 4
        Me.txtPurpose.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAlarmID
        '
        Me.txtAlarmID.Location = New System.Drawing.Point(10, 402)
        Me.txtAlarmID.Name = "txtAlarmID"
        Me.txtAlarmID.Size = New System.Drawing.Size(96, 20)
        Me.txtAlarmID.TabIndex = 6
        Me.txtAlarmID.Visible = False
        '
        'frmAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(263, 365)
        Me.Controls.Add(Me.txtAlarmID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPurpose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlarm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alarm Event"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDateAlarm As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPurpose As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmID As System.Windows.Forms.TextBox
End Class
