<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotice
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
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Location = New System.Drawing.Point(12, 12)
        Me.txtDate.Size = New System.Drawing.Size(300, 20)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Location = New System.Drawing.Point(12, 42)
        Me.txtTime.Size = New System.Drawing.Size(300, 20)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Location = New System.Drawing.Point(12, 72)
        Me.txtNote.Size = New System.Drawing.Size(300, 20)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 240)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.txtNote)
        Me.Name = "frmNotice"
        Me.Text = "Alarm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
End Class
