' Declares the print form's controls and the form-level state it shares across its members, and
' disposes the designer's component container when the form is torn down. The
' Microsoft.Office.Interop import lets the Word fields be typed as Word.Table, Word.Range and
' Word.Document. Every field below is private to the form instance, so values set during one run
' stay until they are overwritten.
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched. The Nothing check covers a form whose designer code
            ' never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call must always happen so that the window handle and the child controls
            ' are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses. Assigning a
    ''' new object to one of these fields moves those handlers to the new control. Radio buttons in
    ''' the same GroupBox uncheck one another, so each frame holds one independent choice.
    ''' </summary>
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Check boxes are not mutually exclusive, so each of these is an independent on or off flag,
    ''' unlike the radio buttons in the frames.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChild As System.Windows.Forms.TextBox
    Friend WithEvents lstChild As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboChild As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents chkPDF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' A plain Dim at class level declares a Private field, not a local variable, so these values
    ''' are shared by every method of the form.
    ''' </summary>
    Dim strSql As String
    Dim lngPrint As Integer
    Dim strHtmlFolderPath As String
    Dim boolPrint1 As Boolean
    Dim boolPrint2 As Boolean
    Dim boolPrint3 As Boolean
    Dim strName As String
    Dim strChildName As String
    ''' <summary>
    ''' Long is 64-bit, while the Integer fields such as lngPrint are 32-bit despite their lng
    ''' prefix. Moving a value between the two needs a conversion that can overflow.
    ''' </summary>
    Dim lngChildID As Long
    Dim strSourceFile As String
    Dim strDocumentName As String
    Dim strHTMLDocument As String
    Dim FileToDelete As String
    Dim intLine As Integer
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so all four variables are
    ''' Word.Table, and all start as Nothing.
    ''' </summary>
    Dim oTable1, oTable2, oTable3, oTable4 As Word.Table
    ''' <summary>
    ''' This field is named Range. Inside the class, an unqualified Range refers to this field,
    ''' which is why the type is written as Word.Range.
    ''' </summary>
    Dim Range As Word.Range
    Dim Doc As Word.Document

    ''' <summary>
    ''' Each DataSet field starts as Nothing until code assigns it, so any member that reads one
    ''' must run after that assignment.
    ''' </summary>
    Dim dsAntenatalClasses As DataSet
    Dim dsBirthDays As DataSet
    Dim dsBaptism As DataSet
    Dim dsBirth As DataSet
    Dim dsBooksToRememberChild As DataSet
    Dim dsBooksToRememberInfant As DataSet
    Dim dsFathersNotesBaptism As DataSet
    Dim dsFathersNotesBirth As DataSet
    Dim dsFathersNotesChild As DataSet
    Dim dsFathersNotesInfancy As DataSet
    Dim dsFathersNotesPregnancy As DataSet
    Dim dsFirstPram As DataSet
    Dim dsFirstTime As DataSet
    Dim dsFoodHabits As DataSet
    Dim dsHealthControlChild As DataSet
    Dim dsHealthControlInfant As DataSet
    Dim dsHospital As DataSet
    Dim dsIamPregnant As DataSet
    Dim dsIllnessInfant As DataSet
    Dim dsIllnessChild As DataSet
    Dim dsMidwife As DataSet
    Dim dsPregnancyControl As DataSet
    Dim dsPregnancyNotes As DataSet
    Dim dsTeeth As DataSet
    Dim dsToRember As DataSet
    Dim dsToysToRememberChild As DataSet
    Dim dsToysToRememberInfant As DataSet
    Dim dsVaccinationChild As DataSet
    Dim dsVaccinationInfant As DataSet
    Dim dsWeightLength As DataSet
    Dim dsWhenBorn As DataSet

    ''' <summary>
    ''' These DataSets are separate from the text DataSets above and hold the picture records for
    ''' each section.
    ''' </summary>
    Dim dsBaptismPictures As DataSet
    Dim dsBirthDayPictures As DataSet
    Dim dsBirthPictures As DataSet
    Dim dsChildPictures As DataSet
    Dim dsInfancyPictures As DataSet

    ''' <summary>
    ''' These DataSets stand apart from the per-section content and picture fields.
    ''' </summary>
    Dim dsMyRec As DataSet
    Dim dsBookSetUp As DataSet
    Dim dsChildren As DataSet
    Dim dsLanguage As DataSet

End Class
