<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.chkFromfrmMyChildren = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.Text1.Name = "Text1"
        Me.Text1.Location = New System.Drawing.Point(12, 12)
        Me.Text1.Multiline = True
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text1.Size = New System.Drawing.Size(400, 180)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Location = New System.Drawing.Point(12, 202)
        Me.btnDownload.Size = New System.Drawing.Size(120, 28)
        Me.btnDownload.Text = "Download"
        Me.chkFromfrmMyChildren.Name = "chkFromfrmMyChildren"
        Me.chkFromfrmMyChildren.Location = New System.Drawing.Point(12, 238)
        Me.chkFromfrmMyChildren.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 280)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.chkFromfrmMyChildren)
        Me.Name = "frmUpdate"
        Me.Text = "Update Program"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents chkFromfrmMyChildren As System.Windows.Forms.CheckBox
End Class
