Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' The program's printer object: a VB6 style text cursor (CurrentY) and font state over
''' System.Drawing.Printing. Positions are in the units of PrintPageEventArgs, 1/100 inch.
''' The print routines of frmPrint start from their first row on every PrintPage event, so the
''' whole document is recorded during the first PrintPage event (page 1 is drawn at once, the
''' next pages are kept) with page breaks made here; the later PrintPage events draw the kept
''' pages and the calls of the routine are ignored until the next pStartDoc.
''' </summary>
Public Class cPrintClass

    Private Const FontName As String = "Arial"
    Private Const DefaultFontSize As Single = 10
    Private Const LeftMargin As Single = 30
    Private Const TopMargin As Single = 40
    ' Text stops this far above the bottom edge; the footer sits below that.
    Private Const BottomMargin As Single = 80
    Private Const FooterFromBottom As Single = 50

    ''' <summary>One recorded drawing: a text, a line (IsLine) or a picture.</summary>
    Private Class PrintOp
        Public Text As String
        Public Font As Font
        Public Image As Image
        Public IsLine As Boolean
        Public X As Single
        Public Y As Single
        Public W As Single
        Public H As Single
    End Class

    Private mArgs As PrintPageEventArgs
    Private mOps As New List(Of List(Of PrintOp))
    Private mPages As New List(Of List(Of String))
    Private mFooterDone As New List(Of Boolean)
    Private mFonts As New List(Of Font)
    Private mImages As New List(Of Image)

    Private mStartPending As Boolean
    Private mRecording As Boolean
    Private mRendered As Integer
    Private mHasMorePages As Boolean
    Private mPageHasContent As Boolean
    Private mBreakPending As Boolean

    Private mY As Single = TopMargin
    Private mRowBottom As Single = TopMargin

    Private mFontBold As Boolean
    Private mFontItalic As Boolean
    Private mFontSize As Single = DefaultFontSize
    Private mFont As Font

#Region " Properties "

    ''' <summary>
    ''' Handed over at the start of every PrintPage event. The first event of a document records
    ''' the document; each later one draws the next recorded page.
    ''' </summary>
    Public WriteOnly Property PrintPage() As PrintPageEventArgs
        Set(ByVal value As PrintPageEventArgs)
            Try
                mArgs = value
                If mStartPending OrElse mOps.Count = 0 OrElse mRendered >= mOps.Count Then
                    BeginRecording()
                Else
                    mRecording = False
                    mRendered += 1
                    For Each op As PrintOp In mOps(mRendered - 1)
                        DrawOp(value.Graphics, op)
                    Next
                    mHasMorePages = mRendered < mOps.Count
                    value.HasMorePages = mHasMorePages
                End If
            Catch ex As Exception
                System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End Set
    End Property

    ''' <summary>True after pEndDoc while recorded pages are still to be printed.</summary>
    Public ReadOnly Property HasMorePages() As Boolean
        Get
            Return mHasMorePages
        End Get
    End Property

    ''' <summary>Width of the page (827 for A4 portrait, 1169 for landscape).</summary>
    Public ReadOnly Property PageWidth() As Integer
        Get
            Return PageSize().Width
        End Get
    End Property

    Public Property CurrentY() As Single
        Get
            Return mY
        End Get
        Set(ByVal value As Single)
            mY = value
            mRowBottom = value
        End Set
    End Property

    Public Property FontBold() As Boolean
        Get
            Return mFontBold
        End Get
        Set(ByVal value As Boolean)
            mFontBold = value
            mFont = Nothing
        End Set
    End Property

    Public Property FontItalic() As Boolean
        Get
            Return mFontItalic
        End Get
        Set(ByVal value As Boolean)
            mFontItalic = value
            mFont = Nothing
        End Set
    End Property

    Public Property FontSize() As Single
        Get
            Return mFontSize
        End Get
        Set(ByVal value As Single)
            If value > 0 Then mFontSize = value
            mFont = Nothing
        End Set
    End Property

    ''' <summary>The texts of the last recorded document, one list of strings per page.</summary>
    Public ReadOnly Property Pages() As List(Of List(Of String))
        Get
            Return mPages
        End Get
    End Property

#End Region

#Region " Document "

    ''' <summary>Called from BeginPrint: forgets the last document; the next PrintPage records.</summary>
    Public Sub pStartDoc()
        Try
            For Each f As Font In mFonts
                f.Dispose()
            Next
            For Each img As Image In mImages
                img.Dispose()
            Next
            mFonts.Clear()
            mImages.Clear()
            mOps.Clear()
            mPages.Clear()
            mFooterDone.Clear()
            mFont = Nothing
            mFontBold = False
            mFontItalic = False
            mFontSize = DefaultFontSize
            mRecording = False
            mRendered = 0
            mHasMorePages = False
            mStartPending = True
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Ends the recording; the printer gets one more page per recorded page.</summary>
    Public Sub pEndDoc()
        If Not mRecording Then Exit Sub
        mRecording = False
        mHasMorePages = mOps.Count > 1
        If Not mArgs Is Nothing Then mArgs.HasMorePages = mHasMorePages
    End Sub

    Public Sub pNewPage()
        If Not mRecording Then Exit Sub
        If mPageHasContent Then NewRecordedPage()
    End Sub

    ''' <summary>
    ''' Pages break by themselves while recording, so this never asks the caller to stop. When the
    ''' page has less than two lines (plus reserve) left, the next output goes on a new page.
    ''' </summary>
    Public Function pEndOfPage(ByVal reserve As Single) As Boolean
        Try
            If mRecording AndAlso mPageHasContent Then
                If mY + reserve + 2 * LineHeight() > PageBottom() Then mBreakPending = True
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return False
    End Function

    ''' <summary>Text and page number centred at the bottom of the current page (once per page).</summary>
    Public Sub pFooter(ByVal text As String)
        If Not mRecording Then Exit Sub
        Try
            Dim page As Integer = mOps.Count
            If mFooterDone(page - 1) Then Exit Sub
            mFooterDone(page - 1) = True
            Dim strText As String = Trim(text & " " & page.ToString)
            Dim f As New Font(FontName, 8, FontStyle.Regular)
            mFonts.Add(f)
            Dim w As Single = mArgs.Graphics.MeasureString(strText, f).Width
            AddOp(New PrintOp With {.Text = strText, .Font = f, .X = (PageWidth - w) / 2, _
                                    .Y = PageHeight() - FooterFromBottom}, True)
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region " Output "

    ''' <summary>
    ''' Text at x on the current line (x below 0: the left margin; pPrint("", -1) is a blank line). sameLine = True
    ''' keeps the line open for the next column; False moves below the tallest column of the line.
    ''' </summary>
    Public Sub pPrint(ByVal text As String, ByVal x As Single, Optional ByVal sameLine As Boolean = False)
        If Not mRecording Then Exit Sub
        Try
            Dim h As Single = LineHeight()
            MakeRoom(h)
            If x < 0 Then x = LeftMargin
            AddText(text, x, mY)
            EndItem(mY + h, sameLine)
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Text word-wrapped between left and right (b4 is not used).</summary>
    Public Sub pPrintM(ByVal text As String, ByVal left As Single, ByVal right As Single, _
                       Optional ByVal b4 As Boolean = False, Optional ByVal sameLine As Boolean = False)
        If Not mRecording Then Exit Sub
        Try
            If right <= left Then right = PageWidth - LeftMargin
            Dim h As Single = LineHeight()
            Dim y As Single = mY
            For Each strLine As String In WrapText(text & "", right - left)
                If mBreakPending OrElse (y + h > PageBottom() AndAlso mPageHasContent) Then
                    NewRecordedPage()
                    y = mY
                End If
                AddText(strLine, left, y)
                y += h
            Next
            EndItem(y, sameLine)
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Text ending at rightX on the current line.</summary>
    Public Sub pRightJust(ByVal text As String, ByVal rightX As Single, Optional ByVal sameLine As Boolean = False)
        If Not mRecording Then Exit Sub
        Try
            Dim h As Single = LineHeight()
            MakeRoom(h)
            Dim w As Single = mArgs.Graphics.MeasureString(text & "", CurrentFont()).Width
            AddText(text, rightX - w, mY)
            EndItem(mY + h, sameLine)
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Horizontal rule from x1 to x2 at CurrentY; moveDown = True moves below it.</summary>
    Public Sub pLine(ByVal x1 As Single, ByVal x2 As Single, ByVal width As Single, ByVal moveDown As Boolean)
        If Not mRecording Then Exit Sub
        Try
            If width <= 0 Then width = 1
            MakeRoom(width + 2)
            AddOp(New PrintOp With {.IsLine = True, .X = x1, .Y = mY + 1, .W = x2, .H = width})
            If moveDown Then CurrentY = mY + width + 3
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Picture stretched into the box x, y, w, h. CurrentY is not moved (the callers move it).
    ''' b6 and b7 are not used.
    ''' </summary>
    Public Sub pPrintPicture(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, _
                             ByVal h As Single, ByVal b6 As Boolean, ByVal b7 As Boolean)
        If Not mRecording OrElse img Is Nothing Then Exit Sub
        Try
            If mBreakPending OrElse (y + h > PageBottom() AndAlso mPageHasContent) Then
                Dim sngOffset As Single = Math.Max(0, y - mY)
                NewRecordedPage()
                y = mY + sngOffset
            End If
            ' The caller's PictureBox gets a new image for the next row, so keep a copy.
            Dim bmp As New Bitmap(img)
            mImages.Add(bmp)
            AddOp(New PrintOp With {.Image = bmp, .X = x, .Y = y, .W = w, .H = h})
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

#Region " Helpers "

    Private Sub BeginRecording()
        mStartPending = False
        mOps.Clear()
        mPages.Clear()
        mFooterDone.Clear()
        mOps.Add(New List(Of PrintOp))
        mPages.Add(New List(Of String))
        mFooterDone.Add(False)
        mRendered = 1
        mRecording = True
        mHasMorePages = False
        mPageHasContent = False
        mBreakPending = False
        CurrentY = TopMargin
    End Sub

    ''' <summary>Closes the current page (with its footer) and starts the next one.</summary>
    Private Sub NewRecordedPage()
        pFooter("")
        mOps.Add(New List(Of PrintOp))
        mPages.Add(New List(Of String))
        mFooterDone.Add(False)
        mPageHasContent = False
        mBreakPending = False
        CurrentY = TopMargin
        ' Page 1 is on paper already; tell the printer more will follow.
        If Not mArgs Is Nothing Then mArgs.HasMorePages = True
    End Sub

    Private Sub MakeRoom(ByVal h As Single)
        If mBreakPending OrElse (mY + h > PageBottom() AndAlso mPageHasContent) Then NewRecordedPage()
    End Sub

    Private Sub EndItem(ByVal bottom As Single, ByVal sameLine As Boolean)
        mRowBottom = Math.Max(mRowBottom, bottom)
        If Not sameLine Then
            mY = mRowBottom
        End If
    End Sub

    Private Sub AddText(ByVal text As String, ByVal x As Single, ByVal y As Single)
        If text Is Nothing OrElse text = "" Then Exit Sub
        AddOp(New PrintOp With {.Text = text, .Font = CurrentFont(), .X = x, .Y = y})
    End Sub

    ''' <summary>Keeps the drawing on the current page; page 1 is drawn at once.</summary>
    Private Sub AddOp(ByVal op As PrintOp, Optional ByVal isFooter As Boolean = False)
        mOps(mOps.Count - 1).Add(op)
        If Not op.Text Is Nothing Then mPages(mPages.Count - 1).Add(op.Text)
        If Not isFooter Then mPageHasContent = True
        If mOps.Count = 1 AndAlso Not mArgs Is Nothing Then DrawOp(mArgs.Graphics, op)
    End Sub

    Private Sub DrawOp(ByVal g As Graphics, ByVal op As PrintOp)
        Try
            If op.IsLine Then
                Using p As New Pen(Color.Black, op.H)
                    g.DrawLine(p, op.X, op.Y, op.W, op.Y)
                End Using
            ElseIf Not op.Image Is Nothing Then
                g.DrawImage(op.Image, op.X, op.Y, op.W, op.H)
            Else
                ' Text goes out as outlines, built 100 times larger and drawn scaled down. Mono's
                ' DrawString puts text on a printer page 100/72 too far and too large, and its
                ' FillPath also strokes the outline one unit wide, which the scaling makes thin.
                ' The em size comes from the line height on this page, as MeasureString sees it.
                Dim ff As FontFamily = op.Font.FontFamily
                Dim sngEm As Single = op.Font.GetHeight(g) * ff.GetEmHeight(op.Font.Style) / ff.GetLineSpacing(op.Font.Style)
                Using gp As New Drawing2D.GraphicsPath
                    gp.AddString(op.Text, ff, CInt(op.Font.Style), sngEm * 100.0F, _
                                 New PointF(op.X * 100.0F, op.Y * 100.0F), StringFormat.GenericDefault)
                    Dim state As Drawing2D.GraphicsState = g.Save()
                    g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                    g.ScaleTransform(0.01F, 0.01F)
                    g.FillPath(Brushes.Black, gp)
                    g.Restore(state)
                End Using
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Function CurrentFont() As Font
        If mFont Is Nothing Then
            Dim style As FontStyle = FontStyle.Regular
            If mFontBold Then style = style Or FontStyle.Bold
            If mFontItalic Then style = style Or FontStyle.Italic
            mFont = New Font(FontName, mFontSize, style)
            mFonts.Add(mFont)
        End If
        Return mFont
    End Function

    Private Function LineHeight() As Single
        Return CurrentFont().GetHeight(mArgs.Graphics)
    End Function

    Private Function PageHeight() As Single
        Return PageSize().Height
    End Function

    ''' <summary>
    ''' A4 portrait before the first page. Mono hands over PageBounds in portrait also for a
    ''' landscape page, so turn them when the page settings say landscape.
    ''' </summary>
    Private Function PageSize() As Size
        If mArgs Is Nothing Then Return New Size(827, 1169)
        Dim sz As Size = mArgs.PageBounds.Size
        Try
            If Not mArgs.PageSettings Is Nothing AndAlso mArgs.PageSettings.Landscape AndAlso sz.Width < sz.Height Then
                sz = New Size(sz.Height, sz.Width)
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return sz
    End Function

    Private Function PageBottom() As Single
        Return PageHeight() - BottomMargin
    End Function

    ''' <summary>Splits text into lines no wider than width; line breaks in the text are kept.</summary>
    Private Function WrapText(ByVal text As String, ByVal width As Single) As List(Of String)
        Dim lines As New List(Of String)
        Dim f As Font = CurrentFont()
        For Each strPara As String In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
            Dim strLine As String = ""
            For Each strWord As String In strPara.Split(" "c)
                Dim strTest As String = If(strLine = "", strWord, strLine & " " & strWord)
                If strLine <> "" AndAlso mArgs.Graphics.MeasureString(strTest, f).Width > width Then
                    lines.Add(strLine)
                    strLine = strWord
                Else
                    strLine = strTest
                End If
            Next
            lines.Add(strLine)
        Next
        Return lines
    End Function

#End Region

End Class
