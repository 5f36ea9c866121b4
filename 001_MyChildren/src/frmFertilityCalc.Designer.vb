<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFertilityCalc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFertilityCalc))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numCyklus = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numYear = New System.Windows.Forms.NumericUpDown()
        Me.numMonth = New System.Windows.Forms.NumericUpDown()
        Me.numDay = New System.Windows.Forms.NumericUpDown()
        Me.cmdCalc = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.lblOvulation = New System.Windows.Forms.Label()
        Me.lblFertility = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me.numCyklus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.numCyklus)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.numYear)
        Me.Frame1.Controls.Add(Me.numMonth)
        Me.Frame1.Controls.Add(Me.numDay)
        Me.Frame1.ForeColor = System.Drawing.Color.Yellow
        Me.Frame1.Location = New System.Drawing.Point(9, 14)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(525, 125)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Ovulation variable:"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(279, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 43)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "(Cyclus length is 28 days in average, if you are uncertin of your cylcus length)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(118, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Syklus length:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numCyklus
        '
        Me.numCyklus.Location = New System.Drawing.Point(224, 75)
        Me.numCyklus.Name = "numCyklus"
        Me.numCyklus.Size = New System.Drawing.Size(49, 20)
        Me.numCyklus.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(319, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Year:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(176, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Month:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Day:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numYear
        '
        Me.numYear.Location = New System.Drawing.Point(367, 40)
        Me.numYear.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numYear.Name = "numYear"
        Me.numYear.Size = New System.Drawing.Size(49, 20)
        Me.numYear.TabIndex = 2
        '
        'numMonth
        '
        Me.numMonth.Location = New System.Drawing.Point(224, 40)
        Me.numMonth.Name = "numMonth"
        Me.numMonth.Size = New System.Drawing.Size(49, 20)
        Me.numMonth.TabIndex = 1
        '
        'numDay
        '
        Me.numDay.Location = New System.Drawing.Point(66, 40)
        Me.numDay.Name = "numDay"
        Me.numDay.Size = New System.Drawing.Size(49, 20)
        Me.numDay.TabIndex = 0
        '
        'cmdCalc
        '
        Me.cmdCalc.BackColor = System.Drawing.Color.Transparent
        Me.cmdCalc.BackgroundImage = CType(resources.GetObject("cmdCalc.BackgroundImage"), System.Drawing.Image)
        Me.cmdCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.ForeColor = System.Drawing.Color.Yellow
        Me.cmdCalc.Location = New System.Drawing.Point(10, 145)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(523, 37)
        Me.cmdCalc.TabIndex = 1
        Me.cmdCalc.Text = "&Calculate"
        Me.cmdCalc.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.lblTerm)
        Me.Frame2.Controls.Add(Me.lblOvulation)
        Me.Frame2.Controls.Add(Me.lblFertility)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.ForeColor = System.Drawing.Color.Yellow
        Me.Frame2.Location = New System.Drawing.Point(12, 194)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(520, 95)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Calculated values:"
        '
        'lblTerm
        '
        Me.lblTerm.ForeColor = System.Drawing.Color.Black
        Me.lblTerm.Location = New System.Drawing.Point(170, 71)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(338, 17)
        Me.lblTerm.TabIndex = 11
        Me.lblTerm.Text = "lblTerm"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOvulation
        '
        Me.lblOvulation.ForeColor = System.Drawing.Color.Black
        Me.lblOvulation.Location = New System.Drawing.Point(170, 49)
        Me.lblOvulation.Name = "lblOvulation"
        Me.lblOvulation.Size = New System.Drawing.Size(338, 17)
        Me.lblOvulation.TabIndex = 10
        Me.lblOvulation.Text = "lblOvulation"
        Me.lblOvulation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFertility
        '
        Me.lblFertility.ForeColor = System.Drawing.Color.Black
        Me.lblFertility.Location = New System.Drawing.Point(170, 31)
        Me.lblFertility.Name = "lblFertility"
        Me.lblFertility.Size = New System.Drawing.Size(338, 17)
        Me.lblFertility.TabIndex = 9
        Me.lblFertility.Text = "lblFertility"
        Me.lblFertility.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 18)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Your calculated term is:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 18)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Ovulation takes place:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Your fertility period are:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmFertilityCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(538, 299)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.Frame1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFertilityCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ovulation Calculation"
        Me.Frame1.ResumeLayout(False)
        CType(Me.numCyklus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents numDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents numYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numCyklus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTerm As System.Windows.Forms.Label
    Friend WithEvents lblOvulation As System.Windows.Forms.Label
    Friend WithEvents lblFertility As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
