' Declares the controls and state of a Windows Form that shows lists, check boxes, text boxes and
' picture boxes arranged in group boxes and tab pages. The constructor runs InitializeComponent,
' and Dispose releases the designer's component container before the base form is disposed.
' Private fields at the end hold SQL text, flags and DataSets that the form's other code shares.
Imports System.Data.OleDb
Imports System.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPictures
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The only step is InitializeComponent, so any setup added here should go after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when the call comes from finalization, and then the managed
        ' components are left alone.
        If Disposing Then
            ' The components container may be Nothing, and this check keeps Dispose from throwing
            ' in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Public WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cmd1 lacks WithEvents, so Handles clauses cannot bind to its events.
    ''' </summary>
    Public Cmd1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents chkBirth As System.Windows.Forms.CheckBox
    Public WithEvents txtBirthPath As System.Windows.Forms.TextBox
    Public WithEvents txtBirthDate As System.Windows.Forms.TextBox
    Public WithEvents txtBirthNote As System.Windows.Forms.TextBox
    Public WithEvents label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents chkInfant As System.Windows.Forms.CheckBox
    Public WithEvents txtInfantPath As System.Windows.Forms.TextBox
    Public WithEvents txtInfantDate As System.Windows.Forms.TextBox
    Public WithEvents txtInfantNote As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents List3 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' These controls are Friend rather than Public, so only code in the same assembly can reach
    ''' them.
    ''' </summary>
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label29 As Label

    ''' <summary>
    ''' strSql holds SQL text as a string that the form's other methods share.
    ''' </summary>
    Private strSql As String
    Private bFirstWrite As Boolean
    ''' <summary>
    ''' boolFirst starts as True, while bFirstWrite keeps the Boolean default of False.
    ''' </summary>
    Private boolFirst As Boolean = True
    Private strType As String
    Private strFirst As String
    ''' <summary>
    ''' Six DataSets are declared in one statement, and each stays Nothing until it is assigned.
    ''' </summary>
    Private dsBirthPictures, dsInfancyPictures, dsChildPictures, dsChildren, dsMyRec, dsLanguage As DataSet
End Class
