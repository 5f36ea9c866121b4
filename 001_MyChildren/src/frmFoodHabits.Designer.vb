<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFoodHabits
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFoodHabits))
        Me.lblChild = New System.Windows.Forms.Label
        Me.cboChild = New System.Windows.Forms.ComboBox
        Me.lstChild = New System.Windows.Forms.ListBox
        Me.txtChild = New System.Windows.Forms.TextBox
        Me.lblFormName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBreastfeed = New System.Windows.Forms.TextBox
        Me.lblMonths1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDrankOfCup = New System.Windows.Forms.TextBox
        Me.lblMonths2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPorridge = New System.Windows.Forms.TextBox
        Me.lblMonths3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtVegetables = New System.Windows.Forms.TextBox
        Me.lblMonths4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBestMeal = New System.Windows.Forms.TextBox
        Me.cmdNewFood = New System.Windows.Forms.Button
        Me.cmdDeleteFood = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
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
        'lblFormName
        '
        Me.lblFormName.Location = New System.Drawing.Point(12, 42)
        Me.lblFormName.Name = "lblFormName"
        Me.lblFormName.Size = New System.Drawing.Size(300, 17)
        Me.lblFormName.TabIndex = 4
        Me.lblFormName.Text = "Food Habits"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Breastfed for:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBreastfeed
        '
        Me.txtBreastfeed.Location = New System.Drawing.Point(168, 70)
        Me.txtBreastfeed.Name = "txtBreastfeed"
        Me.txtBreastfeed.Size = New System.Drawing.Size(50, 20)
        Me.txtBreastfeed.TabIndex = 6
        Me.txtBreastfeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBreastfeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonths1
        '
        Me.lblMonths1.Location = New System.Drawing.Point(224, 70)
        Me.lblMonths1.Name = "lblMonths1"
        Me.lblMonths1.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths1.TabIndex = 7
        Me.lblMonths1.Text = "months"
        Me.lblMonths1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Drank from a cup at:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDrankOfCup
        '
        Me.txtDrankOfCup.Location = New System.Drawing.Point(168, 96)
        Me.txtDrankOfCup.Name = "txtDrankOfCup"
        Me.txtDrankOfCup.Size = New System.Drawing.Size(50, 20)
        Me.txtDrankOfCup.TabIndex = 9
        Me.txtDrankOfCup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDrankOfCup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonths2
        '
        Me.lblMonths2.Location = New System.Drawing.Point(224, 96)
        Me.lblMonths2.Name = "lblMonths2"
        Me.lblMonths2.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths2.TabIndex = 10
        Me.lblMonths2.Text = "months"
        Me.lblMonths2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Ate porridge at:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPorridge
        '
        Me.txtPorridge.Location = New System.Drawing.Point(168, 122)
        Me.txtPorridge.Name = "txtPorridge"
        Me.txtPorridge.Size = New System.Drawing.Size(50, 20)
        Me.txtPorridge.TabIndex = 12
        Me.txtPorridge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPorridge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonths3
        '
        Me.lblMonths3.Location = New System.Drawing.Point(224, 122)
        Me.lblMonths3.Name = "lblMonths3"
        Me.lblMonths3.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths3.TabIndex = 13
        Me.lblMonths3.Text = "months"
        Me.lblMonths3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Ate vegetables at:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVegetables
        '
        Me.txtVegetables.Location = New System.Drawing.Point(168, 148)
        Me.txtVegetables.Name = "txtVegetables"
        Me.txtVegetables.Size = New System.Drawing.Size(50, 20)
        Me.txtVegetables.TabIndex = 15
        Me.txtVegetables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVegetables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonths4
        '
        Me.lblMonths4.Location = New System.Drawing.Point(224, 148)
        Me.lblMonths4.Name = "lblMonths4"
        Me.lblMonths4.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths4.TabIndex = 16
        Me.lblMonths4.Text = "months"
        Me.lblMonths4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Best meal:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBestMeal
        '
        Me.txtBestMeal.Location = New System.Drawing.Point(168, 174)
        Me.txtBestMeal.Name = "txtBestMeal"
        Me.txtBestMeal.Size = New System.Drawing.Size(280, 80)
        Me.txtBestMeal.TabIndex = 18
        Me.txtBestMeal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBestMeal.Multiline = True
        Me.txtBestMeal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'cmdNewFood
        '
        Me.cmdNewFood.Location = New System.Drawing.Point(12, 266)
        Me.cmdNewFood.Name = "cmdNewFood"
        Me.cmdNewFood.Size = New System.Drawing.Size(30, 27)
        Me.cmdNewFood.TabIndex = 19
        Me.cmdNewFood.Image = CType(resources.GetObject("cmdNewFood.Image"), System.Drawing.Image)
        Me.cmdNewFood.UseVisualStyleBackColor = True
        '
        'cmdDeleteFood
        '
        Me.cmdDeleteFood.Location = New System.Drawing.Point(42, 266)
        Me.cmdDeleteFood.Name = "cmdDeleteFood"
        Me.cmdDeleteFood.Size = New System.Drawing.Size(30, 27)
        Me.cmdDeleteFood.TabIndex = 20
        Me.cmdDeleteFood.Image = CType(resources.GetObject("cmdDeleteFood.Image"), System.Drawing.Image)
        Me.cmdDeleteFood.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(418, 266)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(30, 27)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmFoodHabits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(460, 302)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.cboChild)
        Me.Controls.Add(Me.lstChild)
        Me.Controls.Add(Me.txtChild)
        Me.Controls.Add(Me.lblFormName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBreastfeed)
        Me.Controls.Add(Me.lblMonths1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDrankOfCup)
        Me.Controls.Add(Me.lblMonths2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPorridge)
        Me.Controls.Add(Me.lblMonths3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtVegetables)
        Me.Controls.Add(Me.lblMonths4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBestMeal)
        Me.Controls.Add(Me.cmdNewFood)
        Me.Controls.Add(Me.cmdDeleteFood)
        Me.Controls.Add(Me.cmdHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFoodHabits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Food Habits"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblChild As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBreastfeed As System.Windows.Forms.TextBox
    Friend WithEvents lblMonths1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDrankOfCup As System.Windows.Forms.TextBox
    Friend WithEvents lblMonths2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPorridge As System.Windows.Forms.TextBox
    Friend WithEvents lblMonths3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVegetables As System.Windows.Forms.TextBox
    Friend WithEvents lblMonths4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBestMeal As System.Windows.Forms.TextBox
    Friend WithEvents cmdNewFood As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteFood As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
