#Region "Summary: Source file for the 'User-SetUp' form"
'File Name: frmUser.vb
'
'Summary: This file is the source file for the 'User-SetUp' form
'         It contains all control code relating to the form.

#End Region

'Namespace Directive
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUser
    Inherits System.Windows.Forms.Form

#Region "Form Variables, Properties and Collections"
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so that event handlers can attach to the controls through
    ''' Handles clauses, and Friend scope lets other code in the same assembly reach them directly.
    ''' </summary>
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The ID and name text boxes come in pairs: one pair each for the status strip picture, the
    ''' button picture and the tool strip background picture, matching the three load buttons
    ''' declared further down.
    ''' </summary>
    Friend WithEvents txtStatus1PictureID As System.Windows.Forms.TextBox
    Friend WithEvents txtButtonPictureID As System.Windows.Forms.TextBox
    Friend WithEvents txtToolStrip1BackPicID As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus1PictureName As System.Windows.Forms.TextBox
    Friend WithEvents txtButtonPictureName As System.Windows.Forms.TextBox
    Friend WithEvents txtToolStrip1BackPic As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each combo box holds a color choice for one part of the form, such as the frame foreground
    ''' and background, the status strip, buttons, text, menu and tool strip.
    ''' </summary>
    Friend WithEvents cboFrameForegroundColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboFrameBackgroundColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboStatus1Color As System.Windows.Forms.ComboBox
    Friend WithEvents cboButtonForeColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboTextForeColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboFormForegroundColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboFormBackColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboToolStrip1Color As System.Windows.Forms.ComboBox
    Friend WithEvents cboMenu1Color As System.Windows.Forms.ComboBox
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents cmdLoadStatus1Picture As System.Windows.Forms.Button
    Friend WithEvents cmdLoadButtonPicture As System.Windows.Forms.Button
    Friend WithEvents cmdLoadToolStrip1BackPic As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' The status strip carries two text labels with a progress bar placed between them.
    ''' </summary>
    Friend WithEvents Status1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' This is form-level state shared by the methods of this class, and each value lasts as long
    ''' as the form instance.
    ''' </summary>
    Private strSql As String
    Private sLanguage As String

    ''' <summary>
    ''' The flag starts as True for every new instance of the form, so a test of it reads True until
    ''' some code sets it to False.
    ''' </summary>
    Private boolFirst As Boolean = True
    ''' <summary>
    ''' The four datasets start as Nothing and stay that way until they are assigned, so reading a
    ''' table from one before then raises a NullReferenceException.
    ''' </summary>
    Private dsLanguage As DataSet
    Private dsMyRec As DataSet
    Private dsFormSetUpDefault As DataSet
    Private dsButtonPictures As DataSet

#End Region

#Region "Constructors"
    ''' <summary>
    ''' InitializeComponent creates the controls and assigns them to the WithEvents fields, so no
    ''' control field may be used before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, as in a call from a finalizer, managed objects are left
            ' alone. The components container is Nothing when no designer component was registered
            ' with it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base Form still disposes its handle and child controls even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
