<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirstPram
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFirstPram))
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtChild = New System.Windows.Forms.TextBox()
        Me.lstChild = New System.Windows.Forms.ListBox()
        Me.cboChild = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.dpPurchaseDate = New System.Windows.Forms.DateTimePicker()
        Me.txtPurchaseDate = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtWhere = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdPramPicShow = New System.Windows.Forms.Button()
        Me.cmdPramPicPaste = New System.Windows.Forms.Button()
        Me.cmdPramPicCopy = New System.Windows.Forms.Button()
        Me.cmdPramPicDelete = New System.Windows.Forms.Button()
        Me.cmdPramPicLoad = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdPramDelete = New System.Windows.Forms.Button()
        Me.cmdPramNew = New System.Windows.Forms.Button()
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(300, 17)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(117, 17)
        Me.lblName.TabIndex = 82
        Me.lblName.Text = "Child Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtChild
        '
        Me.txtChild.Location = New System.Drawing.Point(509, 14)
        Me.txtChild.Name = "txtChild"
        Me.txtChild.Size = New System.Drawing.Size(49, 20)
        Me.txtChild.TabIndex = 81
        Me.txtChild.Visible = False
        '
        'lstChild
        '
        Me.lstChild.FormattingEnabled = True
        Me.lstChild.Location = New System.Drawing.Point(437, 14)
        Me.lstChild.Name = "lstChild"
        Me.lstChild.Size = New System.Drawing.Size(53, 17)
        Me.lstChild.TabIndex = 80
        Me.lstChild.Visible = False
        '
        'cboChild
        '
        Me.cboChild.FormattingEnabled = True
        Me.cboChild.Location = New System.Drawing.Point(424, 13)
        Me.cboChild.Name = "cboChild"
        Me.cboChild.Size = New System.Drawing.Size(193, 21)
        Me.cboChild.TabIndex = 79
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.dpPurchaseDate)
        Me.Frame1.Controls.Add(Me.txtPurchaseDate)
        Me.Frame1.Controls.Add(Me.txtPrice)
        Me.Frame1.Controls.Add(Me.txtWhere)
        Me.Frame1.Controls.Add(Me.txtDescription)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(12, 41)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(300, 284)
        Me.Frame1.TabIndex = 83
        Me.Frame1.TabStop = False
        '
        'dpPurchaseDate
        '
        Me.dpPurchaseDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpPurchaseDate.Location = New System.Drawing.Point(136, 22)
        Me.dpPurchaseDate.Name = "dpPurchaseDate"
        Me.dpPurchaseDate.Size = New System.Drawing.Size(100, 20)
        Me.dpPurchaseDate.TabIndex = 5
        Me.dpPurchaseDate.Visible = False
        '
        'txtPurchaseDate
        '
        Me.txtPurchaseDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurchaseDate.Location = New System.Drawing.Point(136, 22)
        Me.txtPurchaseDate.Name = "txtPurchaseDate"
        Me.txtPurchaseDate.Size = New System.Drawing.Size(100, 20)
        Me.txtPurchaseDate.TabIndex = 0
        '
        'txtPrice
        '
        Me.txtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrice.Location = New System.Drawing.Point(136, 48)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(100, 20)
        Me.txtPrice.TabIndex = 1
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWhere
        '
        Me.txtWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWhere.Location = New System.Drawing.Point(136, 74)
        Me.txtWhere.Name = "txtWhere"
        Me.txtWhere.Size = New System.Drawing.Size(150, 20)
        Me.txtWhere.TabIndex = 2
        '
        'txtDescription
        '
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Location = New System.Drawing.Point(14, 124)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(272, 148)
        Me.txtDescription.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Purchase date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Purchase price:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Purchased where:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Description:"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cmdPramPicShow)
        Me.Frame2.Controls.Add(Me.cmdPramPicPaste)
        Me.Frame2.Controls.Add(Me.cmdPramPicCopy)
        Me.Frame2.Controls.Add(Me.cmdPramPicDelete)
        Me.Frame2.Controls.Add(Me.cmdPramPicLoad)
        Me.Frame2.Controls.Add(Me.Picture1)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(318, 41)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(300, 284)
        Me.Frame2.TabIndex = 87
        Me.Frame2.TabStop = False
        '
        'cmdPramPicShow
        '
        Me.cmdPramPicShow.Image = CType(resources.GetObject("cmdPramPicShow.Image"), System.Drawing.Image)
        Me.cmdPramPicShow.Location = New System.Drawing.Point(264, 111)
        Me.cmdPramPicShow.Name = "cmdPramPicShow"
        Me.cmdPramPicShow.Size = New System.Drawing.Size(26, 23)
        Me.cmdPramPicShow.TabIndex = 71
        Me.cmdPramPicShow.UseVisualStyleBackColor = True
        '
        'cmdPramPicPaste
        '
        Me.cmdPramPicPaste.Image = CType(resources.GetObject("cmdPramPicPaste.Image"), System.Drawing.Image)
        Me.cmdPramPicPaste.Location = New System.Drawing.Point(264, 89)
        Me.cmdPramPicPaste.Name = "cmdPramPicPaste"
        Me.cmdPramPicPaste.Size = New System.Drawing.Size(26, 23)
        Me.cmdPramPicPaste.TabIndex = 70
        Me.cmdPramPicPaste.UseVisualStyleBackColor = True
        '
        'cmdPramPicCopy
        '
        Me.cmdPramPicCopy.Image = CType(resources.GetObject("cmdPramPicCopy.Image"), System.Drawing.Image)
        Me.cmdPramPicCopy.Location = New System.Drawing.Point(264, 67)
        Me.cmdPramPicCopy.Name = "cmdPramPicCopy"
        Me.cmdPramPicCopy.Size = New System.Drawing.Size(26, 23)
        Me.cmdPramPicCopy.TabIndex = 69
        Me.cmdPramPicCopy.UseVisualStyleBackColor = True
        '
        'cmdPramPicDelete
        '
        Me.cmdPramPicDelete.Image = CType(resources.GetObject("cmdPramPicDelete.Image"), System.Drawing.Image)
        Me.cmdPramPicDelete.Location = New System.Drawing.Point(264, 45)
        Me.cmdPramPicDelete.Name = "cmdPramPicDelete"
        Me.cmdPramPicDelete.Size = New System.Drawing.Size(26, 23)
        Me.cmdPramPicDelete.TabIndex = 68
        Me.cmdPramPicDelete.UseVisualStyleBackColor = True
        '
        'cmdPramPicLoad
        '
        Me.cmdPramPicLoad.Image = CType(resources.GetObject("cmdPramPicLoad.Image"), System.Drawing.Image)
        Me.cmdPramPicLoad.Location = New System.Drawing.Point(264, 24)
        Me.cmdPramPicLoad.Name = "cmdPramPicLoad"
        Me.cmdPramPicLoad.Size = New System.Drawing.Size(26, 23)
        Me.cmdPramPicLoad.TabIndex = 67
        Me.cmdPramPicLoad.UseVisualStyleBackColor = True
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(12, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(246, 248)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(13, 333)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 90
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdPramDelete
        '
        Me.cmdPramDelete.Image = CType(resources.GetObject("cmdPramDelete.Image"), System.Drawing.Image)
        Me.cmdPramDelete.Location = New System.Drawing.Point(282, 333)
        Me.cmdPramDelete.Name = "cmdPramDelete"
        Me.cmdPramDelete.Size = New System.Drawing.Size(30, 27)
        Me.cmdPramDelete.TabIndex = 89
        Me.cmdPramDelete.UseVisualStyleBackColor = True
        '
        'cmdPramNew
        '
        Me.cmdPramNew.Image = CType(resources.GetObject("cmdPramNew.Image"), System.Drawing.Image)
        Me.cmdPramNew.Location = New System.Drawing.Point(246, 333)
        Me.cmdPramNew.Name = "cmdPramNew"
        Me.cmdPramNew.Size = New System.Drawing.Size(30, 27)
        Me.cmdPramNew.TabIndex = 88
        Me.cmdPramNew.UseVisualStyleBackColor = True
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'frmFirstPram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(630, 368)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdPramDelete)
        Me.Controls.Add(Me.cmdPramNew)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.cboChild)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFirstPram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My First Pram"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents dpPurchaseDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPurchaseDate As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtWhere As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPramPicShow As System.Windows.Forms.Button
    Friend WithEvents cmdPramPicPaste As System.Windows.Forms.Button
    Friend WithEvents cmdPramPicCopy As System.Windows.Forms.Button
    Friend WithEvents cmdPramPicDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPramPicLoad As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdPramDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPramNew As System.Windows.Forms.Button
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
End Class
