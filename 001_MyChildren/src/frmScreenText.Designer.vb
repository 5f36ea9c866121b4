<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScreenText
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Grid1 = New System.Windows.Forms.DataGridView
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEnglish = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOwn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Window:"
        '
        'List1
        '
        Me.List1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 30)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(180, 392)
        Me.List1.TabIndex = 1
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colEnglish, Me.colOwn})
        Me.Grid1.Location = New System.Drawing.Point(204, 30)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.Size = New System.Drawing.Size(584, 392)
        Me.Grid1.TabIndex = 2
        '
        'colName
        '
        Me.colName.HeaderText = "Text"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Width = 130
        '
        'colEnglish
        '
        Me.colEnglish.HeaderText = "The English Text"
        Me.colEnglish.Name = "colEnglish"
        Me.colEnglish.ReadOnly = True
        Me.colEnglish.Width = 220
        '
        'colOwn
        '
        Me.colOwn.HeaderText = "Your Language Text"
        Me.colOwn.Name = "colOwn"
        Me.colOwn.Width = 220
        '
        'frmScreenText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(800, 434)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmScreenText"
        Me.ShowIcon = False
        Me.Text = "Edit Screen Text"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEnglish As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOwn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
