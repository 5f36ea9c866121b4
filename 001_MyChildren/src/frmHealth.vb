' A Windows Forms form class that declares its buttons, lists, text boxes and date pickers as
' event-bound fields, along with a query string, a starting flag and a set of DataSet fields. The
' constructor builds the form through InitializeComponent, and Dispose releases the designer's
' component container before letting the base Form clean up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHealth
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmdNewInfantVac As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteInfantVac As System.Windows.Forms.Button
    Friend WithEvents cmdNewInfantIll As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteInfantIll As System.Windows.Forms.Button
    Friend WithEvents cmdNewChildCont As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteChildCont As System.Windows.Forms.Button
    Friend WithEvents cmdNewChildVac As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteChildVac As System.Windows.Forms.Button
    Friend WithEvents cmdNewChildIll As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteChildIll As System.Windows.Forms.Button
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents txtTab As System.Windows.Forms.TextBox
    Friend WithEvents dpInfantControlDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpInfantVacDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpInfantIllDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpChildControlDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpChildVacDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpDateChildIll As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtChildSymton As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtInfantSympton As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label

    ''' <summary>
    ''' The query string and flag below are per-instance state, so each opened form starts with its
    ''' own values.
    ''' </summary>
    Private strSql As String
    Private boolFirst As Boolean = True

    ''' <summary>
    ''' None of these DataSets has an initializer, so each stays Nothing until it is assigned.
    ''' </summary>
    Private dsMidwife As DataSet
    Private dsKidNames As DataSet
    Private dsHealthControlInfant As DataSet
    Private dsHealthControlChild As DataSet
    Private dsVaccinationInfant As DataSet
    Private dsVaccinationChild As DataSet
    Private dsIllnessInfant As DataSet
    Private dsIllnessChild As DataSet
    Private dsChildren As DataSet
    Private dsMyRec As DataSet
    Private dsLanguage As DataSet

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so the control fields above stay Nothing
    ''' until that call assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
