' Declares a Windows Forms window for entering weights, heights and dates: numbered text-box
' trios, date pickers, two group boxes each holding a combo box, and Help, New and Delete buttons.
' It also holds per-form print objects and DataSet fields, which start as Nothing and must be
' assigned before use. Only construction and disposal are defined here.
Imports Microsoft.Win32
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWeightLength
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls declared below stay Nothing until InitializeComponent creates them, so it must run
    ''' before any control is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False, the call comes from finalization, and the managed
            ' components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text boxes come in Weight, Height and Date trios, one trio for each of slots 8 through 11.
    ''' </summary>
    Friend WithEvents txt8Weight As System.Windows.Forms.TextBox
    Friend WithEvents txt8Height As System.Windows.Forms.TextBox
    Friend WithEvents txt8Date As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt9Weight As System.Windows.Forms.TextBox
    Friend WithEvents txt9Height As System.Windows.Forms.TextBox
    Friend WithEvents txt9Date As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt10Weight As System.Windows.Forms.TextBox
    Friend WithEvents txt10Height As System.Windows.Forms.TextBox
    Friend WithEvents txt10Date As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt11Weight As System.Windows.Forms.TextBox
    Friend WithEvents txt11Height As System.Windows.Forms.TextBox
    Friend WithEvents txt11Date As System.Windows.Forms.TextBox
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdBirthDelete As System.Windows.Forms.Button
    Friend WithEvents cmdBirthNew As System.Windows.Forms.Button
    ''' <summary>
    ''' Date pickers are numbered 1 through 12; dp8Date is declared further down with the group-box
    ''' fields.
    ''' </summary>
    Friend WithEvents dp1Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp2Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp3Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp4Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp5Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp6Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp7Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp9Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp10Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp11Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dp12Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboWeight As System.Windows.Forms.ComboBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboHeight As System.Windows.Forms.ComboBox
    Friend WithEvents dp8Date As System.Windows.Forms.DateTimePicker

    Dim boolFirst As Boolean = True
    Dim strSql As String
    ''' <summary>
    ''' Each form instance creates its own cPrintClass object when it is constructed.
    ''' </summary>
    Dim cPrint As New cPrintClass
    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to this PrintDocument's events, such as
    ''' PrintPage.
    ''' </summary>
    Private WithEvents mPD As New PrintDocument

    ''' <summary>
    ''' These DataSets are declared without New, so each is Nothing until code assigns it.
    ''' </summary>
    Dim dsLanguage As DataSet
    Dim dsChildren As DataSet
    Dim dsBirth As DataSet
    Dim dsDimLength As DataSet
    Dim dsWeightLength As DataSet
    Dim dsMyRec As DataSet
    Dim dsFormSetUp As DataSet
    Dim dsDimWeight As DataSet

End Class
