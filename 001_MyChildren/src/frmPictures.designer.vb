Partial Class frmPictures
    Inherits System.Windows.Forms.Form

    Public WithEvents chkChild As System.Windows.Forms.CheckBox
    Public WithEvents txtChildPath As System.Windows.Forms.TextBox
    Public WithEvents txtChildDate As System.Windows.Forms.TextBox
    Public WithEvents txtChildNote As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Picture3 As System.Windows.Forms.PictureBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Tab1 As System.Windows.Forms.TabControl
End Class
