<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Me.txtDaysUsed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDaysLeft = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSoftwareKey = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.lblTrialEnd = New System.Windows.Forms.Label()
        Me.cmdRegister = New System.Windows.Forms.Button()
        Me.cmdMail = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.Text = "Days used:"
        Me.txtDaysUsed.Location = New System.Drawing.Point(150, 12)
        Me.txtDaysUsed.Name = "txtDaysUsed"
        Me.txtDaysUsed.Size = New System.Drawing.Size(260, 20)
        Me.txtDaysUsed.ReadOnly = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.Text = "Days left:"
        Me.txtDaysLeft.Location = New System.Drawing.Point(150, 40)
        Me.txtDaysLeft.Name = "txtDaysLeft"
        Me.txtDaysLeft.Size = New System.Drawing.Size(260, 20)
        Me.txtDaysLeft.ReadOnly = True
        Me.Label3.Location = New System.Drawing.Point(12, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.Text = "SoftwareKey:"
        Me.txtSoftwareKey.Location = New System.Drawing.Point(150, 68)
        Me.txtSoftwareKey.Name = "txtSoftwareKey"
        Me.txtSoftwareKey.Size = New System.Drawing.Size(260, 20)
        Me.txtSoftwareKey.ReadOnly = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.Text = "Registration key:"
        Me.txtKey.Location = New System.Drawing.Point(150, 96)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(260, 20)
        Me.lblTrialEnd.Location = New System.Drawing.Point(12, 126)
        Me.lblTrialEnd.Name = "lblTrialEnd"
        Me.lblTrialEnd.Size = New System.Drawing.Size(400, 20)
        Me.lblTrialEnd.Text = "The trial period has ended. Please register the program."
        Me.lblTrialEnd.ForeColor = System.Drawing.Color.Red
        Me.lblTrialEnd.Visible = False
        Me.cmdRegister.Location = New System.Drawing.Point(12, 160)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(130, 28)
        Me.cmdRegister.Text = "Register"
        Me.cmdMail.Location = New System.Drawing.Point(150, 160)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.Size = New System.Drawing.Size(130, 28)
        Me.cmdMail.Text = "Registration mail"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 200)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDaysUsed)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDaysLeft)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSoftwareKey)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.lblTrialEnd)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.cmdMail)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmRegister"
        Me.Text = "Register Program"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDaysUsed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDaysLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSoftwareKey As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents lblTrialEnd As System.Windows.Forms.Label
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents cmdMail As System.Windows.Forms.Button
End Class
