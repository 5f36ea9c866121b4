' Two routines each build one HTML page for the current child as a single string, write it under
' m_Path and pass its file name to UploadFTPFile. Both pages start with the mother's name and
' address block from the first MyRecord row. Each adds its table only when its Select function
' returns True, and each ends with a link back to the child's index page. They share form-level
' state: strHTMLDocument, strDocumentName and strName are overwritten on every call, and dsMyRec,
' dsLanguage and dsLanguage2 must already hold at least one row before either routine runs. Any
' exception is caught, logged and shown in a message box, and the remaining steps of that page are
' skipped.
Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the notes page with one table row per row of the FathersNotesBaptism table, showing
    ''' that row's NoteDate and FathersNote values.
    ''' </summary>
    Private Sub WriteHTMLFathersNotesBabtism()
        Try
            ' Assigning rather than appending starts a fresh page, discarding whatever the
            ' previous page left in the shared strHTMLDocument.
            strHTMLDocument = "<html>" & "<head>" & _
                                    "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" & _
                                    "<title>Fathers Babtism Notes</title>" & _
                                    "</head>" & _
                                    "<body bgcolor=#C0C0C0>" & _
                                    "</head>" & _
                                    "<body>"
            ' Reads row 0 of MyRecord. If that table has no rows, the index throws, the Catch
            ' block shows the message, and no file is written or uploaded.
            strHTMLDocument = strHTMLDocument & _
            "<font size=""3""><p align=""left"">" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & ("<br>") & ("</font></p>") & _
             "<hr><br>"

            Dim dr As DataRow
            Dim i As Integer

            ' When SelectFathersNotesBabtism returns False, the heading and rows are skipped. The
            ' page is still written and uploaded with only the address block and the home link.
            If SelectFathersNotesBabtism() Then
                ' The heading joins the child's name with the localized "Form" text, and the two
                ' column captions come from Label3 and Label4 of the first Language2 row.
                strHTMLDocument = strHTMLDocument & _
                        "<p align=""left""><b><font size=""3"">" & _
                        strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                        "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse""" & _
                        " bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                        "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                        "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td></tr>"

                ' With zero rows the upper bound is -1, so the loop body never runs and only the
                ' caption row appears.
                For i = 0 To dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows.Count - 1
                    dr = dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows(i)
                    ' CDate throws on a DBNull NoteDate, which ends the whole page at that row
                    ' through the Catch block. ToShortDateString formats with the current
                    ' culture's short date pattern, so the same date can render differently on
                    ' different machines.
                    strHTMLDocument = strHTMLDocument & _
                "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & _
                 CDate(dr("NoteDate")).ToShortDateString & _
                "</font></td><td width=""7%"" align=""left"" ><font size=""2"">" & _
                 dr("FathersNote").ToString & "</font></td></tr>"
                    dr = Nothing
                Next
            End If
            ' strHtmlFolderPath is prefixed to the link without a separator. For example, "pages/"
            ' and child name "Child" give "pages/Child_index.html", so the folder path must end
            ' with its own separator.
            strHTMLDocument = strHTMLDocument & _
            "</table><br><br>" & _
                                    "<font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument + "</body>" + "</html>"
            ' This suffix must match the bare name placed in strName below, since the upload is
            ' handed only the name and not the full path.
            strDocumentName = m_Path & "\" & strChildName & "_Fathers_Babtism_Notes.html"
            ' File number 1 is fixed. FileOpen raises an error if number 1 is already open
            ' elsewhere, and OpenMode.Output creates the file or truncates an existing one.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            ' The file is closed before the upload so that the whole document is flushed to disk
            ' first.
            FileClose(1)
            strName = strChildName & "_Fathers_Babtism_Notes.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            ' Debug.Print only produces output in debug builds, so in release builds the message
            ' box is the only trace of the failure.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFathersNotesBaptism")
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the teeth page from the first row of the Teeth table. The table has two section
    ''' headings and twenty label/value rows. When a picture is stored and a folder path is set, the
    ''' routine also shows, saves, uploads and deletes a picture file and adds an image cell.
    ''' </summary>
    Private Sub WriteHTMLTeeth()
        Try
            strHTMLDocument = "<html>" & "<head>" & _
                                    "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" & _
                                    "<title>My Teeth</title>" & _
                                    "</head>" & _
                                    "<body bgcolor=#C0C0C0>" & _
                                    "</head>" & _
                                    "<body>"
            ' This is the same address block as the notes page and has the same requirement that
            ' MyRecord holds at least one row.
            strHTMLDocument = strHTMLDocument & _
            "<font size=""3""><p align=""left"">" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & ("<br>") & ("</font></p>") & _
             "<hr><br>"

            Dim dr As DataRow

            ' On False, only the address block and home link are written. The picture step is also
            ' skipped, because it sits inside this branch.
            If SelectTeeth() Then
                strHTMLDocument = strHTMLDocument & _
                        "<p align=""left""><b><font size=""3"">" & _
                        strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                        "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse""" & _
                        " bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                        "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Head1").ToString & "</font></b></td>" & _
                        "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Head2").ToString & "</font></b></td><tr>"

                ' Only row 0 is read. If SelectTeeth returns True while the Teeth table is empty,
                ' this line throws and no page is written.
                dr = dsTeeth.Tables("Teeth").Rows(0)

                ' Label1_k is paired with column "Teeth(k+1)", whose name literally contains the
                ' parentheses. For example, Label1_0 goes with "Teeth(1)" and Label1_10 with
                ' "Teeth(11)". The first ten rows sit under the LowerTeeth caption and the next
                ' ten under UpperTeeth.
                strHTMLDocument = strHTMLDocument & _
            "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("LowerTeeth").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2""> </font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_0").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(1)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_1").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(2)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_2").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(3)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_3").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(4)").ToString & "</font></b></td>" & _
            "</tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_4").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(5)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_5").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(6)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_6").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(7)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_7").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(8)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_8").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(9)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_9").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(10)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("UpperTeeth").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2""> </font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_10").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(11)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_11").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(12)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_12").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(13)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_13").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(14)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_14").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(15)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_15").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(16)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_16").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(17)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_17").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(18)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_18").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(19)").ToString & "</font></b></td>" & _
            "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1_19").ToString & "</font></b></td>" & _
            "<td width=""7%"" align=""left"" >" & _
            "<b><font size=""2"">" & dr("Teeth(20)").ToString & "</font></b></td></tr>"

                ' A DBNull TeethPic converts to an empty string and is skipped. A stored byte
                ' array converts to its type name, which is never empty, so any stored picture
                ' passes this check.
                If strHtmlFolderPath <> "" Then
                    If dr("TeethPic").ToString <> "" Then
                        Dim row = dsTeeth.Tables("Teeth").Rows(0)
                        ' CType throws if the column holds anything other than a byte array. The
                        ' Catch block then shows the message, and no page is written.
                        Dim teethPic = CType(row("TeethPic"), Byte())
                        Dim stream = New System.IO.MemoryStream(teethPic)
                        Dim image As Image
                        ' Image.FromStream needs its stream for as long as the image is used.
                        ' Copying the image into a new Bitmap before closing the stream lets the
                        ' stream be closed while the copy stays usable.
                        image = System.Drawing.Image.FromStream(stream)
                        Picture2.Image = image
                        Dim bImg As System.Drawing.Bitmap
                        bImg = New System.Drawing.Bitmap(image)
                        stream.Close()
                        Picture2.Image = bImg
                        Picture2.Refresh()
                        ' This runs after the picture box has been given the copied bitmap, and
                        ' before the box's image is saved.
                        StretchSourcePictureFromPicture(bImg, Picture2)
                        ' The file name is the same for every child. Each upload therefore
                        ' replaces the previous child's picture on the server, and every teeth
                        ' page refers to the latest one.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, "baby_teeth.bmp"))
                        UploadFTPFile("baby_teeth.bmp")
                        ' The local copy only needs to exist until the upload call returns, so it
                        ' is removed straight away.
                        System.IO.File.Delete(m_Path & "\baby_teeth.bmp")
                        ' Clearing the picture box leaves it empty for the next use.
                        Picture2.Image = Nothing
                        ' The image source is built the same way as the home link, so
                        ' strHtmlFolderPath must point at the folder the picture was uploaded to.
                        strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b>" & _
            "<font size=""2""></font></b></td>" & _
                                                "<td><img src=" & strHtmlFolderPath & "baby_teeth.bmp width=""200"" height=""210""></td></tr>"
                    End If
                End If
                dr = Nothing
            End If
            strHTMLDocument = strHTMLDocument & _
            "</table><br><br>" & _
                                    "<font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument + "</body>" + "</html>"
            ' The bare name set in strName below must match this suffix for the upload to find the
            ' written page.
            strDocumentName = m_Path & "\" & strChildName & "_My_Teeth.html"
            ' This uses the same fixed file number 1 as the notes page. The two routines can run
            ' one after another because each closes the file before returning.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_My_Teeth.html"
            UploadFTPFile(strName)
        Catch ex As Exception
            ' The routine name in this log line lets the two routines' failures be told apart in
            ' debug output.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLTeeth")
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
