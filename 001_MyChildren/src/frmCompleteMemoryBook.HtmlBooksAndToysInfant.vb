' Builds three infant-period web pages (books, toys and the father's notes) and uploads each one
' by file name through UploadFTPFile. Each method builds the whole page as one string in the
' shared strHTMLDocument. The page starts with the mother's contact block from row 0 of MyRecord.
' It then adds a table only when the matching Select function returns True, with header texts from
' row 0 of Language2. It ends with a home link whose text comes from Language. The methods share
' strHTMLDocument, strDocumentName, strName and file number 1, so they must run one after another,
' never overlapping.
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.IO
Imports Microsoft.Win32

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a seven-column table of books, with headers Label1 to Label7 in the same order as the
    ''' BookName, BookAuthor, BookSynopsis, BookIsbn, PurchaseDate, PurchasePrice and WherePurchased
    ''' cells.
    ''' </summary>
    Private Sub WriteHTMLBooksInfant()
        Try
            ' Assigning rather than appending starts a fresh page, so text left by a previous page
            ' method is dropped.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Books - Infant</title></head>" _
                & "<body bgcolor=#C0C0C0></head><body>"
            ' Row 0 of MyRecord must exist: if the table is empty, the indexer throws and control
            ' jumps to Catch before any file is written. ToString turns DBNull fields into empty
            ' text.
            strHTMLDocument = strHTMLDocument & _
                "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"
            ' If SelectBooksInfant returns False, the page holds only the contact block and the
            ' home link.
            If SelectBooksInfant() = True Then
                strHTMLDocument = strHTMLDocument & _
                    "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=""1"" cellpadding=""2"" cellspacing=""2"" style=""border-collapse: collapse"" bordercolor=""#111111"" " & _
                    "width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td></tr>"
                Dim dRow As DataRow
                ' With zero rows the loop body never runs and only the header row is written; with
                ' three rows, i takes 0, 1 and 2 and three table rows follow the header.
                For i As Integer = 0 To dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count - 1
                    dRow = dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(i)
                    strHTMLDocument = strHTMLDocument & _
                    "<tr><td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("BookName").ToString & "</font></td>" & _
                    "<td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("BookAuthor").ToString & "</font></td>" & _
                    "<td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("BookSynopsis").ToString & "</font></td>" & _
                    "<td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("BookIsbn").ToString & "</font></td>" & _
                    "<td width=""7%"" align=""center"" ><font size=""2"">" & DateText(dRow.Item("PurchaseDate")) & "</font></td>" & _
                    "<td width=""7%"" align=""right"" ><font size=""2"">" & PriceText(dRow.Item("PurchasePrice")) & "</font></td>" & _
                    "<td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("WherePurchased").ToString & "</font></td></tr>"
                    ' Clearing the reference has no effect on the result, because the next pass
                    ' assigns dRow again.
                    dRow = Nothing
                Next i
            End If
            ' The link target is strHtmlFolderPath, then the child name, then _index.html, so it
            ' points at the child's index page in the same folder as the uploaded pages.
            strHTMLDocument = strHTMLDocument & _
               "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & _
                "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' The local file is named from the child name plus _Books_Infant.html inside m_Path;
            ' strName below repeats the same name without the folder, and that name is what the
            ' upload receives.
            strDocumentName = m_Path & "\" & strChildName & "_Books_Infant.html"
            ' OpenMode.Output creates the file or overwrites an existing one. The fixed file
            ' number 1 means this call fails if number 1 is still open elsewhere.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            ' The file is closed before the upload so its full contents are on disk when
            ' UploadFTPFile runs.
            FileClose(1)
            strName = strChildName & "_Books_Infant.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Failures are printed to debug output and shown to the user. Any exception
            ' before FileOpen means no page is saved or uploaded.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLBooksInfant")
            ' The user sees the error text; the page and its upload are skipped when the failure
            ' comes before FileOpen.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the toys table: name, purchase date, price and note cells. When a picture is stored,
    ''' it adds a picture cell that points at an uploaded image.
    ''' </summary>
    Private Sub WriteHTMLToysInfant()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Toys - Infant</title></head>" _
                & "<body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & _
                "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"
            ' Five header labels, Label1 to Label5, match the four text cells plus the picture
            ' cell written for each toy.
            If SelectToysInfant() = True Then
                strHTMLDocument = strHTMLDocument & _
                    "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" " & _
                    "width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td></tr>"
                Dim dRow As DataRow
                For i As Integer = 0 To dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count - 1
                    dRow = dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(i)
                    ' A file-name form of the toy name is used only for the image file and its
                    ' src; the visible cell keeps the original text. For example, "Blå bil"
                    ' becomes "Blaa_bil". Two toys whose names map to the same text produce the
                    ' same .jpg name.
                    Dim strTempToyName As String = dRow.Item("ToyName").ToString
                    strTempToyName = Replace(strTempToyName, " ", "_")
                    strTempToyName = Replace(strTempToyName, "ø", "oe")
                    strTempToyName = Replace(strTempToyName, "æ", "ae")
                    strTempToyName = Replace(strTempToyName, "å", "aa")
                    strTempToyName = Replace(strTempToyName, "Ø", "Oe")
                    strTempToyName = Replace(strTempToyName, "Æ", "Ae")
                    strTempToyName = Replace(strTempToyName, "Å", "Aa")
                    ' The invalid-character pass runs after the letter replacements, so any
                    ' character the file system rejects in a name becomes an underscore.
                    For Each c As Char In Path.GetInvalidFileNameChars()
                        strTempToyName = strTempToyName.Replace(c, "_"c)
                    Next
                    strHTMLDocument = strHTMLDocument & _
                                    "<tr><td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("ToyName").ToString & "</font></td>" & _
                                    "<td width=""7%"" align=""center"" ><font size=""2"">" & DateText(dRow.Item("PurchaseDate")) & "</font></td>" & _
                                "<td width=""7%"" align=""right"" ><font size=""2"">" & PriceText(dRow.Item("PurchasePrice")) & "</font></td>" & _
                                    "<td width=""7%"" align=""left"" ><font size=""2"">" & dRow.Item("ToyNote").ToString & "</font></td>"
                    ' DBNull gives empty text here, so rows without a picture skip the image work.
                    ' A stored byte array gives non-empty type-name text, so it enters the branch.
                    If dRow.Item("ToyPicture").ToString <> "" Then
                        Dim arrImage() As Byte
                        Dim myDataRow As DataRow
                        myDataRow = dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(i)
                        ' The stored value is cast to a Byte array; anything else throws and ends
                        ' in Catch, so no page is written.
                        arrImage = myDataRow("ToyPicture")
                        Dim ms As New System.IO.MemoryStream(arrImage)
                        Dim bmpImage As Image = System.Drawing.Image.FromStream(ms)
                        Picture2.Image = bmpImage
                        ' The Bitmap copy holds its own pixels, so the stream can be closed
                        ' afterward. An image from Image.FromStream needs its stream kept open for
                        ' its whole life.
                        Dim bmp As New Bitmap(bmpImage)
                        ms.Close()
                        Picture2.Image = bmp
                        Picture2.Refresh()
                        ' The saved file is whatever Picture2.Image holds after this call, so any
                        ' change it makes to the picture box image is what gets uploaded.
                        StretchSourcePictureFromPicture(bmp, Picture2)
                        ' The image is saved under m_Path with the cleaned name and uploaded under
                        ' that bare name. The local copy is then deleted, so only the uploaded
                        ' image remains.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strTempToyName & ".jpg"))
                        UploadFTPFile(strTempToyName & ".jpg")
                        System.IO.File.Delete(m_Path & "\" & strTempToyName & ".jpg")
                        ' Picture2 lets go of the image before the bitmaps are disposed, so the
                        ' control never keeps a disposed image.
                        Picture2.Image = Nothing
                        bmp.Dispose()
                        bmpImage.Dispose()
                        ' The src uses the same strHtmlFolderPath prefix as the home link, and the
                        ' width and height attributes fix the display size at 200 by 210.
                        strHTMLDocument = strHTMLDocument & _
                                "<td><img src=" & strHtmlFolderPath & strTempToyName & _
                                ".jpg width=""200"" height=""210""></td></tr>"
                    End If
                    dRow = Nothing
                Next i
            End If
            strHTMLDocument = strHTMLDocument & _
               "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & _
                "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' Same save-then-upload order as the books page, with the _Toys_Infant.html suffix.
            strDocumentName = m_Path & "\" & strChildName & "_Toys_Infant.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_Toys_Infant.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLToysInfant")
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a two-column table of note dates and notes, using header labels Label3 and Label4.
    ''' </summary>
    Private Sub WriteHTMLFathersNotesInfant()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Fathers Notes Infant</title></head>" _
                & "<body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & _
                "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"
            ' If SelectFathersNotesInfancy returns False, only the contact block and the home link
            ' are written.
            If SelectFathersNotesInfancy() = True Then
                strHTMLDocument = strHTMLDocument & _
                    "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                    "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" " & _
                    "width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td></tr>"
                Dim dRow As DataRow
                For i As Integer = 0 To dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows.Count - 1
                    dRow = dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows(i)
                    ' The date goes through its ToString text into CDate. A DBNull date becomes
                    ' empty text, which CDate rejects, so the whole page is abandoned in Catch.
                    ' ToShortDateString formats the date in the current culture.
                    strHTMLDocument = strHTMLDocument & _
                    "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & _
                    CDate(dRow.Item("NoteDate").ToString).ToShortDateString & "</font></td>" & _
                    "<td width=""7%"" align=""left"" ><font size=""2"">" & _
                    dRow.Item("FathersNote").ToString & "</font></td></tr>"
                    dRow = Nothing
                Next i
            End If
            strHTMLDocument = strHTMLDocument & _
               "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & _
                "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' Same save-then-upload order as the other pages, with the _Fathers_Notes_Infant.html
            ' suffix.
            strDocumentName = m_Path & "\" & strChildName & "_Fathers_Notes_Infant.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_Fathers_Notes_Infant.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Unlike the other two methods, this one only prints to debug output, so the user gets
            ' no message when the page is not produced.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFathersNotesInfant")
        End Try
    End Sub
End Class
