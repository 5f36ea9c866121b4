' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word), part 2: the text of a document.
' A story (main text, page header or page footer) is a list of paragraphs and tables. Positions
' count characters as Word does, roughly: a paragraph is its text plus one paragraph mark, a table
' cell is its text plus an end-of-cell mark (vbCr + Chr(7)), and each table row ends with a mark of
' the same two characters. Selection, Range, Paragraph, Table and Cell work on these positions.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.Text
Imports Microsoft.VisualBasic

Namespace Global.Microsoft.Office.Interop.Word

    ''' <summary>
    ''' One part of a document. The last block is always a paragraph, and each table is followed by
    ''' a paragraph, as in Word. Every change goes through here, so the selection can be moved
    ''' along and the window refreshed.
    ''' </summary>
    Friend Class Story
        Friend ReadOnly Document As Document
        Friend ReadOnly Blocks As New List(Of Object)
        Friend SelStart As Integer
        Friend SelEnd As Integer

        Friend Sub New(ByVal doc As Document)
            Document = doc
            Blocks.Add(New Paragraph(Me, "", WdParagraphAlignment.wdAlignParagraphLeft))
        End Sub

        Friend Shared Function FlatText(ByVal block As Object) As String
            Dim p As Paragraph = TryCast(block, Paragraph)
            If p IsNot Nothing Then Return p.Text & vbCr
            Return DirectCast(block, Table).FlatText()
        End Function

        ''' <summary>The story's characters, with the paragraph and cell marks.</summary>
        Friend Function Text() As String
            Dim sb As New StringBuilder
            For Each b As Object In Blocks
                sb.Append(FlatText(b))
            Next
            Return sb.ToString
        End Function

        Friend Function Length() As Integer
            Return Text().Length
        End Function

        Friend Function IsEmpty() As Boolean
            For Each b As Object In Blocks
                Dim p As Paragraph = TryCast(b, Paragraph)
                If p Is Nothing OrElse p.Text <> "" Then Return False
            Next
            Return True
        End Function

        Friend Function StartOf(ByVal block As Object) As Integer
            Dim intPos As Integer = 0
            For Each b As Object In Blocks
                If b Is block Then Return intPos
                intPos += FlatText(b).Length
            Next
            Throw New InvalidOperationException("The object has been deleted.")
        End Function

        ''' <summary>
        ''' The paragraph (index in Blocks) and the place in its text for a position. A position
        ''' inside a table goes to the start of the paragraph after the table; a position past the
        ''' end goes to the end of the last paragraph.
        ''' </summary>
        Friend Sub Locate(ByVal intOffset As Integer, ByRef intIndex As Integer, ByRef intLocal As Integer)
            Dim intPos As Integer = 0
            If intOffset < 0 Then intOffset = 0
            For i As Integer = 0 To Blocks.Count - 1
                Dim intLen As Integer = FlatText(Blocks(i)).Length
                If intOffset < intPos + intLen Then
                    If TypeOf Blocks(i) Is Paragraph Then
                        intIndex = i
                        intLocal = intOffset - intPos
                        Exit Sub
                    End If
                    intOffset = intPos + intLen
                End If
                intPos += intLen
            Next
            intIndex = Blocks.Count - 1
            intLocal = DirectCast(Blocks(intIndex), Paragraph).Text.Length
        End Sub

        ''' <summary>Moves the selection along when text is added or removed before it.</summary>
        Private Sub Shift(ByVal intAt As Integer, ByVal intDelta As Integer)
            If SelStart >= intAt Then SelStart = Math.Max(intAt, SelStart + intDelta)
            If SelEnd >= intAt Then SelEnd = Math.Max(intAt, SelEnd + intDelta)
        End Sub

        ''' <summary>Inserts text at a position and returns the position after it.</summary>
        Friend Function InsertText(ByVal intOffset As Integer, ByVal strText As String) As Integer
            Return ReplaceText(intOffset, intOffset, strText)
        End Function

        ''' <summary>
        ''' Replaces the characters from intStart to intEnd (within one paragraph) by strText and
        ''' returns the position after the new text.
        ''' </summary>
        Friend Function ReplaceText(ByVal intStart As Integer, ByVal intEnd As Integer, ByVal strText As String) As Integer
            Dim i, intLocal As Integer
            If strText Is Nothing Then strText = ""
            Locate(intStart, i, intLocal)
            Dim p As Paragraph = DirectCast(Blocks(i), Paragraph)
            Dim intCount As Integer = Math.Min(Math.Max(intEnd - intStart, 0), p.Text.Length - intLocal)
            p.Text = p.Text.Remove(intLocal, intCount).Insert(intLocal, strText)
            Dim intAt As Integer = StartOf(p) + intLocal
            Shift(intAt, strText.Length - intCount)
            Document.Changed()
            Return intAt + strText.Length
        End Function

        ''' <summary>Splits the paragraph at a position and returns the start of the new paragraph.</summary>
        Friend Function SplitParagraph(ByVal intOffset As Integer) As Integer
            Dim i, intLocal As Integer
            Locate(intOffset, i, intLocal)
            Dim p As Paragraph = DirectCast(Blocks(i), Paragraph)
            Dim pNew As New Paragraph(Me, p.Text.Substring(intLocal), p.Alignment)
            p.Text = p.Text.Substring(0, intLocal)
            Blocks.Insert(i + 1, pNew)
            Dim intAt As Integer = StartOf(p) + intLocal
            Shift(intAt, 1)
            Document.Changed()
            Return intAt + 1
        End Function

        ''' <summary>A new empty paragraph at the end of the story.</summary>
        Friend Function AppendParagraph() As Paragraph
            Dim pLast As Paragraph = DirectCast(Blocks(Blocks.Count - 1), Paragraph)
            Dim p As New Paragraph(Me, "", pLast.Alignment)
            Dim intAt As Integer = Length()
            Blocks.Add(p)
            Shift(intAt, 1)
            Document.Changed()
            Return p
        End Function

        ''' <summary>
        ''' A new empty table at a position: before the paragraph when the position is at its
        ''' start, otherwise the paragraph is split around the table.
        ''' </summary>
        Friend Function InsertTable(ByVal intOffset As Integer, ByVal intRows As Integer, ByVal intColumns As Integer) As Table
            Dim i, intLocal As Integer
            Locate(intOffset, i, intLocal)
            Dim p As Paragraph = DirectCast(Blocks(i), Paragraph)
            Dim t As New Table(Me, intRows, intColumns)
            Dim intAt As Integer = StartOf(p) + intLocal
            Dim intDelta As Integer = t.FlatText().Length
            If intLocal = 0 Then
                Blocks.Insert(i, t)
            Else
                Dim pNew As New Paragraph(Me, p.Text.Substring(intLocal), p.Alignment)
                p.Text = p.Text.Substring(0, intLocal)
                Blocks.Insert(i + 1, t)
                Blocks.Insert(i + 2, pNew)
                intDelta += 1
            End If
            Shift(intAt, intDelta)
            Document.Changed()
            Return t
        End Function

        Friend Sub SetParagraphText(ByVal p As Paragraph, ByVal strText As String)
            If strText Is Nothing Then strText = ""
            If strText.EndsWith(vbCr) Then strText = strText.Substring(0, strText.Length - 1)
            Dim intDelta As Integer = strText.Length - p.Text.Length
            p.Text = strText
            Shift(StartOf(p) + 1, intDelta)
            Document.Changed()
        End Sub

        Friend Sub SetCellText(ByVal t As Table, ByVal intRow As Integer, ByVal intColumn As Integer, ByVal strText As String)
            If strText Is Nothing Then strText = ""
            Dim intDelta As Integer = strText.Length - t.CellText(intRow, intColumn).Length
            t.SetCellText(intRow, intColumn, strText)
            Shift(StartOf(t) + t.CellOffset(intRow, intColumn) + 1, intDelta)
            Document.Changed()
        End Sub

        ''' <summary>The start of the next paragraph after a position, or -1 if there is none.</summary>
        Friend Function NextParagraphStart(ByVal intOffset As Integer) As Integer
            Dim i, intLocal As Integer
            Locate(intOffset, i, intLocal)
            For j As Integer = i + 1 To Blocks.Count - 1
                If TypeOf Blocks(j) Is Paragraph Then Return StartOf(Blocks(j))
            Next
            Return -1
        End Function

        ''' <summary>The paragraphs from the one at intStart to the one at intEnd.</summary>
        Friend Function ParagraphsIn(ByVal intStart As Integer, ByVal intEnd As Integer) As List(Of Paragraph)
            Dim i1, i2, intLocal As Integer
            Locate(intStart, i1, intLocal)
            Locate(Math.Max(intStart, intEnd), i2, intLocal)
            Dim list As New List(Of Paragraph)
            For i As Integer = i1 To i2
                If TypeOf Blocks(i) Is Paragraph Then list.Add(DirectCast(Blocks(i), Paragraph))
            Next
            Return list
        End Function

        Friend Sub Render(ByVal lines As List(Of String), ByVal intWidth As Integer)
            For Each b As Object In Blocks
                Dim p As Paragraph = TryCast(b, Paragraph)
                If p IsNot Nothing Then
                    p.Render(lines, intWidth)
                Else
                    DirectCast(b, Table).Render(lines)
                End If
            Next
        End Sub

        ''' <summary>Text split at line breaks (vbCrLf, vbCr, vbLf and Word's line break Chr(11)).</summary>
        Friend Shared Function SplitLines(ByVal strText As String) As String()
            Return strText.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(ChrW(11), vbLf).Split(ControlChars.Lf)
        End Function
    End Class

    Public Class Paragraphs
        Private ReadOnly m_Story As Story

        Friend Sub New(ByVal story As Story)
            m_Story = story
        End Sub

        ''' <summary>A new empty paragraph at the end of the document.</summary>
        Public Function Add() As Paragraph
            Return m_Story.AppendParagraph()
        End Function
    End Class

    Public Class Paragraph
        Friend ReadOnly Owner As Story
        Friend Text As String
        Friend Alignment As WdParagraphAlignment

        Friend Sub New(ByVal story As Story, ByVal strText As String, ByVal alignment As WdParagraphAlignment)
            Owner = story
            Me.Text = strText
            Me.Alignment = alignment
        End Sub

        Public ReadOnly Property Range() As Range
            Get
                Return New Range(Owner, Me)
            End Get
        End Property

        ''' <summary>One line per line break; a page break (Chr(12)) is a line holding vbFormFeed.</summary>
        Friend Sub Render(ByVal lines As List(Of String), ByVal intWidth As Integer)
            Dim strParts() As String = Text.Split(ChrW(12))
            For k As Integer = 0 To strParts.Length - 1
                If k > 0 Then lines.Add(vbFormFeed)
                If strParts(k) = "" AndAlso strParts.Length > 1 Then Continue For
                For Each strLine As String In Story.SplitLines(strParts(k))
                    If strLine = "" Then
                        lines.Add(strLine)
                        Continue For
                    End If
                    Select Case Alignment
                        Case WdParagraphAlignment.wdAlignParagraphRight
                            strLine = strLine.PadLeft(intWidth)
                        Case WdParagraphAlignment.wdAlignParagraphCenter
                            strLine = strLine.PadLeft(strLine.Length + Math.Max(0, (intWidth - strLine.Length) \ 2))
                    End Select
                    lines.Add(strLine)
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The insertion point. It types into the part of the active document chosen by
    ''' View.SeekView; each part keeps its own position. Font is kept but not shown.
    ''' </summary>
    Public Class Selection
        Private ReadOnly m_App As Application
        Private ReadOnly m_Font As New Font
        Private ReadOnly m_ParagraphFormat As ParagraphFormat

        Friend Sub New(ByVal app As Application)
            m_App = app
            m_ParagraphFormat = New ParagraphFormat(Me)
        End Sub

        Friend ReadOnly Property ActiveStory() As Story
            Get
                Return m_App.ActiveDocument.ActiveStory
            End Get
        End Property

        Public ReadOnly Property Font() As Font
            Get
                Return m_Font
            End Get
        End Property

        Public ReadOnly Property ParagraphFormat() As ParagraphFormat
            Get
                Return m_ParagraphFormat
            End Get
        End Property

        Public ReadOnly Property Range() As Range
            Get
                Dim s As Story = ActiveStory
                Return New Range(s, s.SelStart, s.SelEnd)
            End Get
        End Property

        ''' <summary>Inserts the text at the start of the selection and moves past it.</summary>
        Public Sub TypeText(ByVal Text As String)
            Dim s As Story = ActiveStory
            Dim intPos As Integer = s.InsertText(s.SelStart, Text)
            s.SelStart = intPos
            s.SelEnd = intPos
        End Sub

        ''' <summary>Ends the paragraph; the new one keeps its alignment.</summary>
        Public Sub TypeParagraph()
            Dim s As Story = ActiveStory
            Dim intPos As Integer = s.SplitParagraph(s.SelStart)
            s.SelStart = intPos
            s.SelEnd = intPos
        End Sub

        Public Sub SetRange(ByVal Start As Integer, ByVal [End] As Integer)
            Dim s As Story = ActiveStory
            s.SelStart = Math.Max(0, Start)
            s.SelEnd = Math.Max(s.SelStart, [End])
        End Sub

        Public Sub Collapse(Optional ByVal Direction As WdCollapseDirection = WdCollapseDirection.wdCollapseStart)
            Dim s As Story = ActiveStory
            If Direction = WdCollapseDirection.wdCollapseEnd Then
                s.SelStart = s.SelEnd
            Else
                s.SelEnd = s.SelStart
            End If
        End Sub

        ''' <summary>
        ''' Moves to the start of the next paragraph, Count times (tables are skipped; Unit and
        ''' Extend are ignored). Returns how many moves were made: 0 on the last paragraph.
        ''' </summary>
        Public Function MoveDown(Optional ByVal Unit As Object = Nothing, Optional ByVal Count As Object = Nothing,
                                 Optional ByVal Extend As Object = Nothing) As Integer
            Dim s As Story = ActiveStory
            Dim intCount As Integer = 1
            If Count IsNot Nothing Then intCount = Convert.ToInt32(Count)
            Dim intMoved As Integer = 0
            For k As Integer = 1 To intCount
                Dim intNext As Integer = s.NextParagraphStart(s.SelEnd)
                If intNext < 0 Then Exit For
                s.SelStart = intNext
                s.SelEnd = intNext
                intMoved += 1
            Next
            Return intMoved
        End Function

        ''' <summary>A page break (Chr(12)) or, for wdLineBreak, a line break (Chr(11)).</summary>
        Public Sub InsertBreak(Optional ByVal Type As WdBreakType = WdBreakType.wdPageBreak)
            If Type = WdBreakType.wdLineBreak Then
                TypeText(ChrW(11))
            Else
                TypeText(ChrW(12))
            End If
        End Sub
    End Class

    Public Class Font
        Private m_Name As String = "Times New Roman"
        Private m_Size As Single = 12

        Friend Sub New()
        End Sub

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Public Property Size() As Single
            Get
                Return m_Size
            End Get
            Set(ByVal value As Single)
                m_Size = value
            End Set
        End Property
    End Class

    ''' <summary>Alignment of the paragraphs in the selection; new paragraphs keep it.</summary>
    Public Class ParagraphFormat
        Private ReadOnly m_Selection As Selection

        Friend Sub New(ByVal sel As Selection)
            m_Selection = sel
        End Sub

        Public Property Alignment() As WdParagraphAlignment
            Get
                Dim s As Story = m_Selection.ActiveStory
                Return s.ParagraphsIn(s.SelStart, s.SelStart)(0).Alignment
            End Get
            Set(ByVal value As WdParagraphAlignment)
                Dim s As Story = m_Selection.ActiveStory
                For Each p As Paragraph In s.ParagraphsIn(s.SelStart, s.SelEnd)
                    p.Alignment = value
                Next
                s.Document.Changed()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A stretch of a story. A range from a paragraph, table or cell follows that object as the
    ''' text around it changes; a range from the selection or Content keeps its positions.
    ''' </summary>
    Public Class Range
        Private ReadOnly m_Story As Story
        Private ReadOnly m_Block As Object
        Private ReadOnly m_Row As Integer
        Private ReadOnly m_Column As Integer
        Private ReadOnly m_Start As Integer
        Private ReadOnly m_End As Integer

        Friend Sub New(ByVal story As Story, ByVal intStart As Integer, ByVal intEnd As Integer)
            m_Story = story
            m_Start = intStart
            m_End = intEnd
        End Sub

        Friend Sub New(ByVal story As Story, ByVal block As Object)
            m_Story = story
            m_Block = block
        End Sub

        Friend Sub New(ByVal t As Table, ByVal intRow As Integer, ByVal intColumn As Integer)
            m_Story = t.Owner
            m_Block = t
            m_Row = intRow
            m_Column = intColumn
        End Sub

        Friend ReadOnly Property Owner() As Story
            Get
                Return m_Story
            End Get
        End Property

        Friend ReadOnly Property Start() As Integer
            Get
                If m_Block Is Nothing Then Return m_Start
                Dim intStart As Integer = m_Story.StartOf(m_Block)
                If m_Row > 0 Then intStart += DirectCast(m_Block, Table).CellOffset(m_Row, m_Column)
                Return intStart
            End Get
        End Property

        ''' <summary>The position after the range (for a cell or table, after its end mark).</summary>
        Public ReadOnly Property [End]() As Integer
            Get
                If m_Block Is Nothing Then Return m_End
                If m_Row > 0 Then Return Start + DirectCast(m_Block, Table).CellText(m_Row, m_Column).Length + 2
                Return Start + Story.FlatText(m_Block).Length
            End Get
        End Property

        ''' <summary>
        ''' Reads the characters with their marks, as Word does (a cell reads "text" &amp; vbCr &amp;
        ''' Chr(7)). Writing sets a cell's or paragraph's text (the paragraph mark stays), or
        ''' replaces the range's characters within one paragraph.
        ''' </summary>
        Public Property Text() As String
            Get
                Dim strAll As String = m_Story.Text()
                Dim intStart As Integer = Math.Max(0, Math.Min(Start, strAll.Length))
                Dim intEnd As Integer = Math.Max(intStart, Math.Min([End], strAll.Length))
                Return strAll.Substring(intStart, intEnd - intStart)
            End Get
            Set(ByVal value As String)
                If m_Row > 0 Then
                    m_Story.SetCellText(DirectCast(m_Block, Table), m_Row, m_Column, value)
                ElseIf TypeOf m_Block Is Paragraph Then
                    m_Story.SetParagraphText(DirectCast(m_Block, Paragraph), value)
                ElseIf m_Block Is Nothing Then
                    m_Story.ReplaceText(m_Start, m_End, value)
                Else
                    Throw New NotSupportedException("The stand-in cannot replace a whole table; set its cells.")
                End If
            End Set
        End Property

        Public ReadOnly Property Tables() As Tables
            Get
                Return New Tables()
            End Get
        End Property
    End Class

    Public Class Tables
        Friend Sub New()
        End Sub

        ''' <summary>A new empty table with no borders, at the start of Range (in Range's story).</summary>
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer,
                            Optional ByVal DefaultTableBehavior As Object = Nothing,
                            Optional ByVal AutoFitBehavior As Object = Nothing) As Table
            If NumRows < 1 OrElse NumColumns < 1 Then
                Throw New ArgumentOutOfRangeException("NumRows", "A table needs at least one row and one column.")
            End If
            Return Range.Owner.InsertTable(Range.Start, NumRows, NumColumns)
        End Function
    End Class

    Public Class Table
        Friend ReadOnly Owner As Story
        Private ReadOnly m_Cells(,) As String
        Private ReadOnly m_Borders As Borders

        Friend Sub New(ByVal story As Story, ByVal intRows As Integer, ByVal intColumns As Integer)
            Owner = story
            ReDim m_Cells(intRows - 1, intColumns - 1)
            For r As Integer = 0 To intRows - 1
                For c As Integer = 0 To intColumns - 1
                    m_Cells(r, c) = ""
                Next
            Next
            m_Borders = New Borders(Me)
        End Sub

        Public ReadOnly Property Borders() As Borders
            Get
                Return m_Borders
            End Get
        End Property

        Public ReadOnly Property Range() As Range
            Get
                Return New Range(Owner, Me)
            End Get
        End Property

        ''' <summary>Row and Column count from 1, as in Word.</summary>
        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            CheckCell(Row, Column)
            Return New Cell(Me, Row, Column)
        End Function

        Private ReadOnly Property RowCount() As Integer
            Get
                Return m_Cells.GetLength(0)
            End Get
        End Property

        Private ReadOnly Property ColumnCount() As Integer
            Get
                Return m_Cells.GetLength(1)
            End Get
        End Property

        Private Sub CheckCell(ByVal intRow As Integer, ByVal intColumn As Integer)
            If intRow < 1 OrElse intRow > RowCount OrElse intColumn < 1 OrElse intColumn > ColumnCount Then
                Throw New ArgumentOutOfRangeException("Row", "The requested member of the collection does not exist.")
            End If
        End Sub

        Friend Function CellText(ByVal intRow As Integer, ByVal intColumn As Integer) As String
            Return m_Cells(intRow - 1, intColumn - 1)
        End Function

        Friend Sub SetCellText(ByVal intRow As Integer, ByVal intColumn As Integer, ByVal strText As String)
            CheckCell(intRow, intColumn)
            m_Cells(intRow - 1, intColumn - 1) = strText
        End Sub

        ''' <summary>Where a cell starts, counted from the start of the table.</summary>
        Friend Function CellOffset(ByVal intRow As Integer, ByVal intColumn As Integer) As Integer
            Dim intPos As Integer = 0
            For r As Integer = 1 To intRow
                For c As Integer = 1 To ColumnCount
                    If r = intRow AndAlso c = intColumn Then Return intPos
                    intPos += CellText(r, c).Length + 2
                Next
                intPos += 2
            Next
            Return intPos
        End Function

        Friend Function FlatText() As String
            Dim sb As New StringBuilder
            For r As Integer = 0 To RowCount - 1
                For c As Integer = 0 To ColumnCount - 1
                    sb.Append(m_Cells(r, c)).Append(vbCr).Append(ChrW(7))
                Next
                sb.Append(vbCr).Append(ChrW(7))
            Next
            Return sb.ToString
        End Function

        ''' <summary>
        ''' Columns padded to their widest line, drawn with + - | where the borders are set.
        ''' </summary>
        Friend Sub Render(ByVal lines As List(Of String))
            Dim bOutside As Boolean = m_Borders.OutsideLineStyle <> WdLineStyle.wdLineStyleNone
            Dim bInside As Boolean = m_Borders.InsideLineStyle <> WdLineStyle.wdLineStyleNone
            Dim intWidths(ColumnCount - 1) As Integer
            For r As Integer = 0 To RowCount - 1
                For c As Integer = 0 To ColumnCount - 1
                    For Each strLine As String In Story.SplitLines(m_Cells(r, c))
                        intWidths(c) = Math.Max(intWidths(c), strLine.Length)
                    Next
                Next
            Next
            Dim sbRule As New StringBuilder("+")
            For c As Integer = 0 To ColumnCount - 1
                sbRule.Append(New String("-"c, intWidths(c) + 2)).Append("+")
            Next
            If bOutside Then lines.Add(sbRule.ToString)
            For r As Integer = 0 To RowCount - 1
                If r > 0 AndAlso bInside Then lines.Add(sbRule.ToString)
                Dim cellLines(ColumnCount - 1)() As String
                Dim intHeight As Integer = 1
                For c As Integer = 0 To ColumnCount - 1
                    cellLines(c) = Story.SplitLines(m_Cells(r, c))
                    intHeight = Math.Max(intHeight, cellLines(c).Length)
                Next
                For k As Integer = 0 To intHeight - 1
                    Dim sb As New StringBuilder(If(bOutside, "|", ""))
                    For c As Integer = 0 To ColumnCount - 1
                        If c > 0 Then sb.Append(If(bInside, "|", " "))
                        Dim strPart As String = ""
                        If k < cellLines(c).Length Then strPart = cellLines(c)(k)
                        sb.Append(" ").Append(strPart.PadRight(intWidths(c))).Append(" ")
                    Next
                    If bOutside Then sb.Append("|")
                    lines.Add(sb.ToString.TrimEnd())
                Next
            Next
            If bOutside Then lines.Add(sbRule.ToString)
        End Sub
    End Class

    Public Class Borders
        Private ReadOnly m_Table As Table
        Private m_OutsideLineStyle As WdLineStyle = WdLineStyle.wdLineStyleNone
        Private m_InsideLineStyle As WdLineStyle = WdLineStyle.wdLineStyleNone

        Friend Sub New(ByVal t As Table)
            m_Table = t
        End Sub

        Public Property OutsideLineStyle() As WdLineStyle
            Get
                Return m_OutsideLineStyle
            End Get
            Set(ByVal value As WdLineStyle)
                m_OutsideLineStyle = value
                m_Table.Owner.Document.Changed()
            End Set
        End Property

        Public Property InsideLineStyle() As WdLineStyle
            Get
                Return m_InsideLineStyle
            End Get
            Set(ByVal value As WdLineStyle)
                m_InsideLineStyle = value
                m_Table.Owner.Document.Changed()
            End Set
        End Property
    End Class

    Public Class Cell
        Private ReadOnly m_Table As Table
        Private ReadOnly m_Row As Integer
        Private ReadOnly m_Column As Integer

        Friend Sub New(ByVal t As Table, ByVal intRow As Integer, ByVal intColumn As Integer)
            m_Table = t
            m_Row = intRow
            m_Column = intColumn
        End Sub

        Public ReadOnly Property Range() As Range
            Get
                Return New Range(m_Table, m_Row, m_Column)
            End Get
        End Property
    End Class

End Namespace
