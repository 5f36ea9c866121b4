' Stand-in for Microsoft Word as reached through Microsoft.Office.Interop.Word (Word is not
' available on Linux/Mono). It is not Word: it keeps the text, paragraphs and table cells that the
' program types, shows them in a plain window when Visible is set, and writes them as plain text
' to the file named in ExportAsFixedFormat or SaveAs. Only the members the program calls are here
' (frmPrint.LoadAndHeadings.vb Writeheading, frmPrint.FormAndHealthInfant.vb WriteMidwife, the
' declarations in frmPrint.vb, frmCompleteMemoryBook.vb and MasterKid.vb). The enum values are
' Word's own numbers.
' The text model (stories, paragraphs, tables, positions) is in WordText.vb, the window in
' WordWindow.vb.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports Microsoft.VisualBasic

Namespace Global.Microsoft.Office.Interop.Word

    Public Enum WdViewType
        wdNormalView = 1
        wdOutlineView = 2
        wdPrintView = 3
        wdPrintPreview = 4
        wdWebView = 6
    End Enum

    Public Enum WdSeekView
        wdSeekMainDocument = 0
        wdSeekPrimaryHeader = 1
        wdSeekFirstPageHeader = 2
        wdSeekEvenPagesHeader = 3
        wdSeekPrimaryFooter = 4
        wdSeekFirstPageFooter = 5
        wdSeekEvenPagesFooter = 6
        wdSeekCurrentPageHeader = 9
        wdSeekCurrentPageFooter = 10
    End Enum

    Public Enum WdOrientation
        wdOrientPortrait = 0
        wdOrientLandscape = 1
    End Enum

    Public Enum WdWindowState
        wdWindowStateNormal = 0
        wdWindowStateMaximize = 1
        wdWindowStateMinimize = 2
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
        wdCollapseStart = 1
    End Enum

    Public Enum WdBreakType
        wdLineBreak = 6
        wdPageBreak = 7
    End Enum

    Public Enum WdExportFormat
        wdExportFormatPDF = 17
        wdExportFormatXPS = 18
    End Enum

    ''' <summary>
    ''' The Word program. CreateObject("word.application") makes one through the ProgId. It holds
    ''' the documents, the one window and the selection; Visible = True shows the active document
    ''' in a plain read-only window that follows every change.
    ''' </summary>
    <System.Runtime.InteropServices.ProgId("Word.Application")>
    Public Class Application
        Private ReadOnly m_Documents As Documents
        Private ReadOnly m_Window As Window
        Private ReadOnly m_Selection As Selection
        Private m_ActiveDocument As Document
        Private m_Caption As String = "Word"
        Private m_WindowState As WdWindowState = WdWindowState.wdWindowStateNormal
        Private m_Form As DocumentWindow

        Public Sub New()
            m_Documents = New Documents(Me)
            m_Window = New Window(Me)
            m_Selection = New Selection(Me)
        End Sub

        Public ReadOnly Property Application() As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Documents() As Documents
            Get
                Return m_Documents
            End Get
        End Property

        ''' <summary>Like Word, this fails when no document has been added yet.</summary>
        Public ReadOnly Property ActiveDocument() As Document
            Get
                If m_ActiveDocument Is Nothing Then
                    Throw New InvalidOperationException("This command is not available because no document is open.")
                End If
                Return m_ActiveDocument
            End Get
        End Property

        Public ReadOnly Property ActiveWindow() As Window
            Get
                Return m_Window
            End Get
        End Property

        Public ReadOnly Property Selection() As Selection
            Get
                Return m_Selection
            End Get
        End Property

        Public Property Caption() As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
                RefreshWindow()
            End Set
        End Property

        ''' <summary>
        ''' True shows the window (a new one if the user closed the last). It reads False again
        ''' once the user has closed the window.
        ''' </summary>
        Public Property Visible() As Boolean
            Get
                Return m_Form IsNot Nothing AndAlso Not m_Form.IsDisposed AndAlso m_Form.Visible
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    If m_Form Is Nothing OrElse m_Form.IsDisposed Then
                        m_Form = New DocumentWindow()
                    End If
                    ApplyWindowState()
                    RefreshWindow()
                    m_Form.Show()
                ElseIf m_Form IsNot Nothing AndAlso Not m_Form.IsDisposed Then
                    m_Form.Hide()
                End If
            End Set
        End Property

        Public Property WindowState() As WdWindowState
            Get
                Return m_WindowState
            End Get
            Set(ByVal value As WdWindowState)
                m_WindowState = value
                ApplyWindowState()
            End Set
        End Property

        Friend Sub SetActiveDocument(ByVal doc As Document)
            m_ActiveDocument = doc
            RefreshWindow()
        End Sub

        ''' <summary>The document the selection works in, or Nothing before Documents.Add.</summary>
        Friend ReadOnly Property CurrentDocument() As Document
            Get
                Return m_ActiveDocument
            End Get
        End Property

        ''' <summary>Puts the caption and the active document's text into the window, if shown.</summary>
        Friend Sub RefreshWindow()
            If m_Form Is Nothing OrElse m_Form.IsDisposed Then Exit Sub
            Dim strText As String = ""
            If m_ActiveDocument IsNot Nothing Then strText = m_ActiveDocument.ToText()
            m_Form.ShowDocument(m_Caption, strText)
        End Sub

        Private Sub ApplyWindowState()
            If m_Form Is Nothing OrElse m_Form.IsDisposed Then Exit Sub
            Select Case m_WindowState
                Case WdWindowState.wdWindowStateMaximize
                    m_Form.WindowState = System.Windows.Forms.FormWindowState.Maximized
                Case WdWindowState.wdWindowStateMinimize
                    m_Form.WindowState = System.Windows.Forms.FormWindowState.Minimized
                Case Else
                    m_Form.WindowState = System.Windows.Forms.FormWindowState.Normal
            End Select
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly m_App As Application

        Friend Sub New(ByVal app As Application)
            m_App = app
        End Sub

        Public ReadOnly Property Application() As Application
            Get
                Return m_App
            End Get
        End Property

        ''' <summary>A new empty document, which becomes the active document.</summary>
        Public Function Add() As Document
            Dim doc As New Document(m_App)
            m_App.SetActiveDocument(doc)
            Return doc
        End Function
    End Class

    Public Class Window
        Private ReadOnly m_App As Application
        Private ReadOnly m_Pane As Pane

        Friend Sub New(ByVal app As Application)
            m_App = app
            m_Pane = New Pane(app)
        End Sub

        Public ReadOnly Property ActivePane() As Pane
            Get
                Return m_Pane
            End Get
        End Property

        Public ReadOnly Property Selection() As Selection
            Get
                Return m_App.Selection
            End Get
        End Property
    End Class

    Public Class Pane
        Private ReadOnly m_View As View

        Friend Sub New(ByVal app As Application)
            m_View = New View(app)
        End Sub

        Public ReadOnly Property View() As View
            Get
                Return m_View
            End Get
        End Property
    End Class

    ''' <summary>
    ''' SeekView chooses the part of the active document the selection types into: the page
    ''' header, the page footer or the main text. Each part keeps its own text and position.
    ''' </summary>
    Public Class View
        Private ReadOnly m_App As Application
        Private m_Type As WdViewType = WdViewType.wdPrintView

        Friend Sub New(ByVal app As Application)
            m_App = app
        End Sub

        Public Property Type() As WdViewType
            Get
                Return m_Type
            End Get
            Set(ByVal value As WdViewType)
                m_Type = value
            End Set
        End Property

        Public Property SeekView() As WdSeekView
            Get
                Return m_App.ActiveDocument.SeekView
            End Get
            Set(ByVal value As WdSeekView)
                m_App.ActiveDocument.SeekView = value
            End Set
        End Property
    End Class

    Public Class PageSetup
        Private ReadOnly m_Doc As Document
        Private m_Orientation As WdOrientation = WdOrientation.wdOrientPortrait

        Friend Sub New(ByVal doc As Document)
            m_Doc = doc
        End Sub

        ''' <summary>Landscape only widens the text lines the stand-in writes.</summary>
        Public Property Orientation() As WdOrientation
            Get
                Return m_Orientation
            End Get
            Set(ByVal value As WdOrientation)
                m_Orientation = value
                m_Doc.Changed()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One document: a main text, a page header and a page footer (kept apart, chosen by
    ''' View.SeekView). ToText lays them out as plain text: header, main text, footer.
    ''' </summary>
    Public Class Document
        Private ReadOnly m_App As Application
        Private ReadOnly m_PageSetup As PageSetup
        Private ReadOnly m_Paragraphs As Paragraphs
        Private m_SeekView As WdSeekView = WdSeekView.wdSeekMainDocument
        Friend ReadOnly MainStory As Story
        Friend ReadOnly HeaderStory As Story
        Friend ReadOnly FooterStory As Story

        Friend Sub New(ByVal app As Application)
            m_App = app
            m_PageSetup = New PageSetup(Me)
            MainStory = New Story(Me)
            HeaderStory = New Story(Me)
            FooterStory = New Story(Me)
            m_Paragraphs = New Paragraphs(MainStory)
        End Sub

        Public ReadOnly Property Application() As Application
            Get
                Return m_App
            End Get
        End Property

        Public ReadOnly Property PageSetup() As PageSetup
            Get
                Return m_PageSetup
            End Get
        End Property

        Public ReadOnly Property Paragraphs() As Paragraphs
            Get
                Return m_Paragraphs
            End Get
        End Property

        ''' <summary>The whole main text (not header or footer); Content.Text reads it.</summary>
        Public ReadOnly Property Content() As Range
            Get
                Return New Range(MainStory, 0, MainStory.Length())
            End Get
        End Property

        ''' <summary>
        ''' Writes the document as plain text to OutputFileName, whatever format is asked for (the
        ''' file is not a PDF). The page, range and PDF options are accepted and ignored;
        ''' OpenAfterExport does not open the file.
        ''' </summary>
        Public Sub ExportAsFixedFormat(ByVal OutputFileName As String, ByVal ExportFormat As WdExportFormat,
                                       Optional ByVal OpenAfterExport As Boolean = False,
                                       Optional ByVal OptimizeFor As Integer = 0,
                                       Optional ByVal Range As Integer = 0,
                                       Optional ByVal From As Integer = 1,
                                       Optional ByVal [To] As Integer = 1,
                                       Optional ByVal Item As Integer = 0,
                                       Optional ByVal IncludeDocProps As Boolean = False,
                                       Optional ByVal KeepIRM As Boolean = True,
                                       Optional ByVal CreateBookmarks As Integer = 0,
                                       Optional ByVal DocStructureTags As Boolean = True,
                                       Optional ByVal BitmapMissingFonts As Boolean = True,
                                       Optional ByVal UseISO19005_1 As Boolean = False)
            WriteTo(OutputFileName)
        End Sub

        ''' <summary>Writes the document as plain text to FileName; FileFormat is ignored.</summary>
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As Object = Nothing)
            WriteTo(FileName)
        End Sub

        Friend Property SeekView() As WdSeekView
            Get
                Return m_SeekView
            End Get
            Set(ByVal value As WdSeekView)
                m_SeekView = value
            End Set
        End Property

        ''' <summary>The part the selection types into, as chosen by SeekView.</summary>
        Friend ReadOnly Property ActiveStory() As Story
            Get
                Select Case m_SeekView
                    Case WdSeekView.wdSeekPrimaryHeader, WdSeekView.wdSeekFirstPageHeader,
                         WdSeekView.wdSeekEvenPagesHeader, WdSeekView.wdSeekCurrentPageHeader
                        Return HeaderStory
                    Case WdSeekView.wdSeekPrimaryFooter, WdSeekView.wdSeekFirstPageFooter,
                         WdSeekView.wdSeekEvenPagesFooter, WdSeekView.wdSeekCurrentPageFooter
                        Return FooterStory
                    Case Else
                        Return MainStory
                End Select
            End Get
        End Property

        ''' <summary>Header, main text and footer as plain text; a page break is a form feed line.</summary>
        Friend Function ToText() As String
            Dim intWidth As Integer = 80
            If m_PageSetup.Orientation = WdOrientation.wdOrientLandscape Then intWidth = 110
            Dim lines As New List(Of String)
            For Each s As Story In New Story() {HeaderStory, MainStory, FooterStory}
                If s IsNot MainStory AndAlso s.IsEmpty() Then Continue For
                s.Render(lines, intWidth)
            Next
            Return String.Join(vbCrLf, lines) & vbCrLf
        End Function

        ''' <summary>Called after every change, so a shown window follows the typing.</summary>
        Friend Sub Changed()
            If m_App.CurrentDocument Is Me Then m_App.RefreshWindow()
        End Sub

        Private Sub WriteTo(ByVal strFileName As String)
            System.IO.File.WriteAllText(strFileName, ToText(), System.Text.Encoding.UTF8)
        End Sub
    End Class

End Namespace
