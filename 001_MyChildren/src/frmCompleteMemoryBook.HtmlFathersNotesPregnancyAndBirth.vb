' Builds two HTML pages for a child's memory book, one with the father's pregnancy notes and one
' with the birth record and birth pictures, by concatenating markup into the form-level string
' strHTMLDocument. Both methods open with the same contact block from the first MyRecord row, add
' captions from dsLanguage2, close with a link to the child's index page under strHtmlFolderPath,
' write the page into m_Path and pass its bare file name to UploadFTPFile. Each Select function is
' called before its dataset is read; when it returns False that section is skipped, but the page
' is still written and uploaded. Exceptions are caught and only printed to debug output.
Imports System.IO
Imports System.Net

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

#Region " Write HTML Functions "
    ''' <summary>
    ''' Renders the father's pregnancy notes as a two-column table, one row per note in the order
    ''' the table holds them.
    ''' </summary>
    Private Sub WriteHTMLFathersNotesPregnancy()
        Try
            ' Assigning rather than appending resets the shared string, so nothing from a
            ' previously built page carries over.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Fathers Pregnancy Notes</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Only row 0 of MyRecord is used. Each value is HTML-encoded, so a name containing &
            ' or < shows as text instead of breaking the markup. If MyRecord has no rows, Rows(0)
            ' throws and the catch ends the method before any file is written.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) & "<br></font></p><hr><br>"
            ' The title, header and note rows are added only when this returns True, and
            ' dsFathersNotesPregnancy must be filled by then. When it returns False, the page
            ' still gets the closing tags, the home link and the upload.
            If SelectFathersNotesPregnancy() Then
                ' The child name is encoded, but the caption from dsLanguage2 is inserted as raw
                ' markup, as are all dsLanguage2 and dsLanguage captions in this file.
                strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & WebUtility.HtmlEncode(strChildName) & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>"
                ' The header row holds the Label3 and Label4 captions, one for each column the
                ' loop fills: date, then note text.
                strHTMLDocument = strHTMLDocument & _
                       "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                           "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                           "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td></tr>"
                ' A table with zero rows leaves just the header row, because the upper bound
                ' becomes -1 and the loop body never runs.
                For Index As Integer = 0 To dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows.Count - 1
                    With dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows(Index)
                        ' CDate throws on a null NoteDate, which sends control to the catch and
                        ' drops the whole page. ToShortDateString formats with the current
                        ' culture's short date pattern.
                        strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & CDate(.Item("NoteDate")).ToShortDateString & "</font></td>" & _
                            "<td width=""7%"" align=""left"" ><font size=""2"">" & WebUtility.HtmlEncode(.Item("FathersNote").ToString) & "</font></td></tr>"
                    End With
                    'Move to the next row
                Next Index
            End If
            'End HTML table
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=""" & WebUtility.HtmlEncode(strHtmlFolderPath & strChildName & "_index.html") & """>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            'End HTML document
            strHTMLDocument = strHTMLDocument & "</body></html>"
            'Open Document
            strDocumentName = m_Path & "\" & strChildName & "_Fathers_Notes_Pregnancy.html"
            ' File number 1 is fixed, so it must not already be open when this runs.
            ' OpenMode.Output creates the file or overwrites an earlier one of the same name.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole page as one line plus a line terminator. FileClose then
            ' flushes it before the upload reads the file.
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            ' Only the bare file name goes to UploadFTPFile, not the full path held in
            ' strDocumentName.
            strName = strChildName & "_Fathers_Notes_Pregnancy.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            ' The message, a CR LF pair, the stack trace and the method name go to debug output.
            ' Nothing is rethrown, so the caller cannot tell that the page was not written or
            ' uploaded.
            Debug.Print(ex.Message & Chr(13) & Chr(10) & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFathersNotesPregnancy")
        End Try
    End Sub

    ''' <summary>
    ''' Renders the birth record as a label/value table, then appends the birth pictures. Each
    ''' picture is written to disk, uploaded and deleted locally before the page itself is written
    ''' and uploaded.
    ''' </summary>
    Private Sub WriteHTMLBirth()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>The Birth</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) & "<br></font></p><hr><br>"
            'Birth
            If SelectBirth() = True Then
                ' Only the first Birth row is rendered. Any further rows are ignored.
                With dsBirth.Tables("Birth").Rows(0)
                    strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & WebUtility.HtmlEncode(strChildName) & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>"
                    ' Date and time columns pass through DateText and TimeText instead of being
                    ' encoded here. Free-text columns are HTML-encoded, and LaburDuration is
                    ' joined to its unit column LaburDurationDim with a space.
                    strHTMLDocument = strHTMLDocument & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(.Item("LabourDate")) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(.Item("LabourStartAt")) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("LabourWhere").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("Symptoms").ToString) & "</font></b></td></tr>" & _
                        "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(.Item("WentToHospitalDate")) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(.Item("WentToHospitalTime")) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("WasMetBy").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label9").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("LaburDuration").ToString) & " " & WebUtility.HtmlEncode(.Item("LaburDurationDim").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label10").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(.Item("BirthDate")) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label11").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(.Item("BirthTime")) & "</font></b></td></tr>"
                    ' CBool of a null Girl value throws and abandons the page. True picks the
                    ' chkGirl caption and False picks chkBoy, both under the WhatSex label.
                    If CBool(dsBirth.Tables("Birth").Rows(0).Item("Girl")) = True Then
                        strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("WhatSex").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("chkGirl").ToString & "</font></b></td></tr>"
                    Else
                        strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("WhatSex").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("chkBoy").ToString & "</font></b></td></tr>"
                    End If
                    ' Weight and length are each joined with their unit columns. The TabPage2 and
                    ' TabPage3 captions act as section headings with blank value cells, and
                    ' TabPage3 appears a second time with a colon as the label for BirthNotes.
                    strHTMLDocument = strHTMLDocument & _
                            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label12").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("EyeColor").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("HairColor").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame6").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("BabyWeight").ToString) & " " & WebUtility.HtmlEncode(.Item("BabyWeightDim").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame7").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("BabyLength").ToString) & " " & WebUtility.HtmlEncode(.Item("BabyLengthDim").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("TabPage2").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label14").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("HospitalName").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label15").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("MidwifeName").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label16").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("NurseNames").ToString) & "</font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label17").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                        "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("TabPage3").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                        "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("TabPage3").ToString & ":</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("BirthNotes").ToString) & "</font></b></td></tr>"
                End With

                ' The dataset is disposed once its single row is rendered, and nothing later in
                ' this method reads it.
                dsBirth.Dispose()

            End If
            ' The picture section is independent of SelectBirth, so pictures are listed even when
            ' no birth row was found.
            If SelectBirthPictures() = True Then
                ' The TabPage1 caption heads the picture rows with an empty value cell.
                strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("TabPage1").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td></tr>"
                ' Reused for each row, and it holds the name after the replacements, which serves
                ' as both the uploaded file name and the img source.
                Dim strPictureName As String
                For Index As Integer = 0 To dsBirthPictures.Tables("BirthPictures").Rows.Count - 1
                    With dsBirthPictures.Tables("BirthPictures").Rows(Index)
                        ' Two conditions gate each picture: a non-empty strHtmlFolderPath and a
                        ' BirthPicture value that is not null. A null value turns into an empty
                        ' string through DBNull.ToString, while stored bytes give a non-empty type
                        ' name.
                        If strHtmlFolderPath <> "" Then
                            If .Item("BirthPicture").ToString <> "" Then
                                strPictureName = .Item("PictureName").ToString
                                ' The name is made file-friendly by turning spaces into
                                ' underscores and the Danish letters ø, æ and å (upper and lower
                                ' case) into two-letter forms. For example, "Første bad" becomes
                                ' "Foerste_bad", which is then saved as "Foerste_bad.jpg".
                                strPictureName = Replace(strPictureName, " ", "_")
                                strPictureName = Replace(strPictureName, "ø", "oe")
                                strPictureName = Replace(strPictureName, "æ", "ae")
                                strPictureName = Replace(strPictureName, "å", "aa")
                                strPictureName = Replace(strPictureName, "Ø", "Oe")
                                strPictureName = Replace(strPictureName, "Æ", "Ae")
                                strPictureName = Replace(strPictureName, "Å", "Aa")
                                ' DirectCast requires the column to hold a Byte array. Any other
                                ' type throws and ends the whole page through the catch.
                                Dim b() As Byte = DirectCast(dsBirthPictures.Tables("BirthPictures").Rows(Index).Item("BirthPicture"), Byte())
                                Dim ms As New MemoryStream(b)

                                ' The image is decoded and shown in Picture2, and a second Bitmap
                                ' is then built from the same stream for the resize step.
                                Dim bmpt As Image = Bitmap.FromStream(ms)
                                Picture2.Image = bmpt
                                Dim bmp = New Bitmap(ms)
                                ms.Close()
                                Picture2.Image = DirectCast(bmp, Image)
                                Picture2.Refresh()
                                ' The file saved next is whatever Picture2 holds after
                                ' StretchSourcePictureFromPicture runs, not the original bytes.
                                StretchSourcePictureFromPicture(bmp, Picture2)
                                Picture2.Image.Save(System.IO.Path.Combine(m_Path, strPictureName & ".jpg"))
                                ' The picture is uploaded under the same name it was saved with,
                                ' and the local copy is then deleted, so only the uploaded copy is
                                ' left. The page links to it through strHtmlFolderPath.
                                UploadFTPFile(strPictureName & ".jpg")
                                System.IO.File.Delete(m_Path & "\" & strPictureName & ".jpg")
                                ' The cell caption uses the original PictureName, encoded. The
                                ' image is shown at a fixed 200 by 210 pixels whatever its saved
                                ' size.
                                strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & WebUtility.HtmlEncode(.Item("PictureName").ToString) & "</font></b></td>" & _
                                        "<td><img src=""" & WebUtility.HtmlEncode(strHtmlFolderPath & strPictureName & ".jpg") & """ width=""200"" height=""210""></td></tr>"
                            End If
                        End If
                    End With
                    'Move to the next row
                Next Index
            End If
            'End HTML table
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=""" & WebUtility.HtmlEncode(strHtmlFolderPath & strChildName & "_index.html") & """>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            'End HTML document
            strHTMLDocument = strHTMLDocument & "</table></body></html>"
            'Open Document
            strDocumentName = m_Path & "\" & strChildName & "_The_Birth.html"
            ' Like the notes page, this uses fixed file number 1 and overwrites any earlier page
            ' for the same child name.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            ' As before, only the bare file name is handed to UploadFTPFile.
            strName = strChildName & "_The_Birth.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            ' The error is only printed, so a failure part way leaves earlier picture uploads in
            ' place but writes and uploads no page.
            Debug.Print(ex.Message & Chr(13) & Chr(10) & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLBirth")
        End Try
    End Sub


#End Region

End Class
