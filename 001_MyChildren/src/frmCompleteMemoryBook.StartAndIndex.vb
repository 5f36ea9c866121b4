Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file name endings of the 28 pages LoadHTMLDocuments writes, in the order it writes
    ''' them. The index page links to each of them.
    ''' </summary>
    Private ReadOnly strBookPages() As String = {"_I_Am_Pregnant", "_Pregnancy_Control", "_Pregnancy_Notes", "_Antenatal_Classes",
        "_Fathers_Notes_Pregnancy", "_The_Birth", "_From_Hospital", "_First_Pram", "_When_I_Was_Born", "_Fathers_Birth_Notes",
        "_Pictures_Birth", "_Babtism", "_Fathers_Babtism_Notes", "_Height_Weight", "_My_Teeth", "_First_Times", "_Food_Habits",
        "_Health_Infant", "_Books_Infant", "_Toys_Infant", "_Fathers_Notes_Infant", "_Pictures_Infant", "_Birthdays",
        "_Health_Child", "_Books_Child", "_Toys_Child", "_Pictures_Child", "_Fathers_Notes_Child"}

    Private Sub frmCompleteMemoryBook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me_Activate()
        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Load Form")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The three outputs (CheckBox1 Word, CheckBox2 PDF, CheckBox3 HTML) exclude each other.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox1.Checked = False
            CheckBox2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole book of the chosen child: the HTML pages and their index uploaded to the
    ''' child's FTP folder, or one Word document saved as .doc or exported as .pdf.
    ''' </summary>
    Private Sub cmdStartPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartPrint.Click
        Try
            ' The file names start with the child's name in ASCII form with underscores, as
            ' frmPrint's cboChild makes it: "Bø Åen" becomes "Boe_Aaen".
            strChildName = cboChild.Text
            strChildName = Replace(strChildName, " ", "_")
            strChildName = Replace(strChildName, "ø", "oe")
            strChildName = Replace(strChildName, "æ", "ae")
            strChildName = Replace(strChildName, "å", "aa")
            strChildName = Replace(strChildName, "Ø", "Oe")
            strChildName = Replace(strChildName, "Æ", "Ae")
            strChildName = Replace(strChildName, "Å", "Aa")
            ' Pages link to each other and to their pictures through the child's web address.
            strHtmlFolderPath = ""
            If SelectbookSetUp() Then strHtmlFolderPath = dsBookSetUp.Tables("BookSetUp").Rows(0).Item("HtmlFolderPath").ToString

            ' The progress bar lies over the button while the book is written.
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            ProgressBar1.BringToFront()
            Application.DoEvents()
            If CheckBox3.Checked = True Then
                LoadHTMLDocuments()
                WriteHTMLIndex()
            ElseIf CheckBox1.Checked = True Or CheckBox2.Checked = True Then
                WriteWordBook()
            End If
            ProgressBar1.Visible = False
        Catch ex As Exception
            ProgressBar1.Visible = False
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: cmdStartPrint_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Writes and uploads &lt;child&gt;_index.html, the page every page's Home link leads to: the
    ''' front page text and picture of the child's BookSetUp row in its fonts and colours, and a
    ''' link to each section page.
    ''' </summary>
    Private Sub WriteHTMLIndex()
        Try
            If SelectbookSetUp() = False Then Exit Sub
            With dsBookSetUp.Tables("BookSetUp").Rows(0)
                strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>" &
                    System.Net.WebUtility.HtmlEncode(.Item("ReportName").ToString) & "</title></head><body bgcolor=""" & .Item("ReportBackColor").ToString & """>"
                strHTMLDocument = strHTMLDocument & "<p align=""center"" style=""font-family: '" & .Item("FrontPageFontName").ToString & "'; font-size: " &
                    .Item("FrontPageFontSize").ToString & "pt; color: " & .Item("FrontPageFontColor").ToString & """>" &
                    System.Net.WebUtility.HtmlEncode(.Item("ReportName").ToString) & "</p>"

                ' The stored picture bytes are uploaded as they are, then the local copy is deleted,
                ' as the section pages do with their pictures.
                If .Item("FrontPagePicture").ToString <> "" Then
                    System.IO.File.WriteAllBytes(m_Path & "\" & strChildName & "_Front_Page.jpg", CType(.Item("FrontPagePicture"), Byte()))
                    UploadFTPFile(strChildName & "_Front_Page.jpg")
                    System.IO.File.Delete(m_Path & "\" & strChildName & "_Front_Page.jpg")
                    strHTMLDocument = strHTMLDocument & "<p align=""center""><img src=""" & strHtmlFolderPath & strChildName & "_Front_Page.jpg""></p>"
                End If

                ' One link per page, named after its file: "_First_Pram" reads "First Pram".
                strHTMLDocument = strHTMLDocument & "<p align=""left"" style=""font-family: '" & .Item("SecondPageFontName").ToString & "'; font-size: " &
                    .Item("SecondPageFontSize").ToString & "pt; color: " & .Item("SecondPageFontColor").ToString & """>"
                For Each strPage As String In strBookPages
                    strHTMLDocument = strHTMLDocument & "<a href=""" & strHtmlFolderPath & strChildName & strPage & ".html"">" &
                        Replace(Mid(strPage, 2), "_", " ") & "</a><br>"
                Next
                strHTMLDocument = strHTMLDocument & "</p></body></html>"
            End With

            strDocumentName = m_Path & "\" & strChildName & "_index.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_index.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLIndex")
        End Try
    End Sub

End Class
