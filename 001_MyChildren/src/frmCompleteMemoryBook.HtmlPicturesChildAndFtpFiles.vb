' Generates the last two per-child pages of an HTML memory book: a picture table and a table of
' father's notes. Each page is saved under m_Path and sent to the FTP server. The file also
' deletes the generated local pages and empties the remote FTP folder. The page writers share
' form-level fields: strHTMLDocument accumulates the markup, strName carries the file name handed
' to UploadFTPFile, and strDocumentName holds the local path. Every writer reads row 0 of MyRecord
' and of the language tables, so those datasets must be filled before LoadHTMLDocuments runs the
' writers in its fixed order.
Imports System.Net
Imports System.IO

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the picture page in four steps: address block, a table of the child's pictures, the
    ''' home link, then the file is written and uploaded. Each picture is first written to a file
    ''' under m_Path, uploaded, and then removed locally, so the page links to the server copy
    ''' through strHtmlFolderPath. Any exception, from the database, an image or the network, jumps
    ''' to the Catch. When that happens the page is neither written nor uploaded, while pictures
    ''' already uploaded stay on the server.
    ''' </summary>
    Private Sub WriteHTMLPicturesChild()
        Try

            ' Assigning rather than appending starts a fresh page, dropping whatever the previous
            ' writer left in the shared strHTMLDocument.
            strHTMLDocument = "<html>" & _
            "<head>" & _
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" & _
            "<title>Pictures</title>" & _
            "</head>" & _
            "<body bgcolor=#C0C0C0>" & _
            "</head>" & _
            "<body>"

            ' The address block comes from row 0 of MyRecord, so an empty table throws and the
            ' whole page is skipped. Field values are inserted into the markup exactly as stored.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' When SelectPicturesChild returns False, the caption and table heading are not
            ' written, and the page carries only the address block and the home link.
            If SelectPicturesChild() = True Then

                ' The heading cells take their captions from row 0 of Language2. In order they
                ' label the picture name, date, caption and the image itself, matching the cells
                ' each data row fills below.
                strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                      dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & _
                      "</font></b></p><table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                      dsLanguage2.Tables("Language2").Rows(0).Item("Label12").ToString & _
                      "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                     dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & _
                      "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                     dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & _
                      "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                     dsLanguage2.Tables("Language2").Rows(0).Item("ThePicture").ToString & _
                      "</font></b></td></tr>"

                Dim dtrDT As DataRow

                ' An empty ChildPictures table leaves only the heading row in the table.
                For intJ As Integer = 0 To dsChildPictures.Tables("ChildPictures").Rows.Count - 1
                    dtrDT = dsChildPictures.Tables("ChildPictures").Rows(intJ)

                    strName = ""
                    ' Only the first three cells are written here. The fourth cell and the closing
                    ' tr come from exactly one of the three branches below, so every row ends with
                    ' four cells.
                    strHTMLDocument = strHTMLDocument & "<tr>" & _
                     "<td width=""7%"" align=""left"" ><font size=""2"">" & dtrDT("PictureName").ToString & "</font></td>" & _
                     "<td width=""7%"" align=""center"" ><font size=""2"">" & dtrDT("PictureDate").ToString & "</font></td>" & _
                     "<td width=""7%"" align=""left"" ><font size=""2"">" & dtrDT("PictureCaption").ToString & "</font></td>"


                    ' The server file name is derived from the picture name: spaces become
                    ' underscores and ø, æ, å and their capitals are spelled out as two letters.
                    ' For example, "Første tur" becomes "Foerste_tur". Two pictures whose names
                    ' map to the same result share one file, and the later upload replaces the
                    ' earlier one.
                    strName = dtrDT("PictureName").ToString
                    strName = Replace(strName, " ", "_")
                    strName = Replace(strName, "ø", "oe")
                    strName = Replace(strName, "æ", "ae")
                    strName = Replace(strName, "å", "aa")
                    strName = Replace(strName, "Ø", "Oe")
                    strName = Replace(strName, "Æ", "Ae")
                    strName = Replace(strName, "Å", "Aa")

                    ' Stored bytes win over PicturePath. A DBNull column converts to an empty
                    ' string with ToString, so a row without bytes falls through to the path
                    ' check.
                    If dtrDT("ChildPicture").ToString <> "" Then
                        Dim dtrPic As DataRow
                        dtrPic = dsChildPictures.Tables("ChildPictures").Rows(intJ)
                        ' The column value is cast straight to a byte array, so ChildPicture must
                        ' hold binary image data or the cast throws and ends the page.
                        Dim arrayPic() As Byte = dtrPic("ChildPicture")
                        Dim stream As New System.IO.MemoryStream(arrayPic)
                        Dim theImage As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                        Me.Picture2.Image = theImage
                        ' Both images are decoded from the same memory stream, so the stream is
                        ' closed only after both images have been disposed.
                        Dim bmp As New Bitmap(stream)
                        Me.Picture2.Image = bmp
                        Me.Picture2.Refresh()
                        ' Whatever image Picture2 holds after this call is what gets saved next.
                        StretchSourcePictureFromPicture(bmp, Me.Picture2)
                        ' Image.Save with only a path picks the encoder from the image's own
                        ' format, not from the .jpg extension in the name.
                        Me.Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName & ".jpg"))
                        ' Uploading must come before the local delete, because UploadFTPFile is
                        ' given only the bare name and the file has to still exist in m_Path.
                        UploadFTPFile(strName & ".jpg")
                        ' M_Path and m_Path refer to one field because Visual Basic names ignore
                        ' case, so this removes the file saved just above.
                        File.Delete(M_Path & "\" & strName & ".jpg")
                        ' The control is cleared before the bitmap is disposed, so Picture2 never
                        ' paints a disposed image.
                        Me.Picture2.Image = Nothing
                        bmp.Dispose()
                        theImage.Dispose()
                        stream.Close()

                        ' The src value is not quoted, so it ends at the first whitespace. The
                        ' underscores put in place of spaces keep strName in one piece.
                        strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strName & ".jpg width=""200"" height=""210""></td></tr>"

                    ElseIf dtrDT("PicturePath").ToString <> "" Then

                        ' Loading from PicturePath reads the file from disk. A missing or
                        ' unreadable file throws and abandons the rest of the page.
                        Dim bmp As New Bitmap(dtrDT("PicturePath").ToString)
                        Me.Picture2.Image = bmp
                        ' AutoSize only resizes the control to fit. The saved image is the bitmap
                        ' at its original size, with no stretching as in the byte branch.
                        Me.Picture2.SizeMode = PictureBoxSizeMode.AutoSize
                        Me.Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName & ".jpg"))
                        bmp.Dispose()
                        UploadFTPFile(strName & ".jpg")
                        File.Delete(M_Path & "\" & strName & ".jpg")
                        Me.Picture2.Image = Nothing
                        strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strName & ".jpg width=""200"" height=""210""></td></tr>"
                    Else
                        ' A row with neither bytes nor a path gets an empty fourth cell so the
                        ' table stays rectangular.
                        strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""left"" ><font size=""2""> </font></td></tr>"
                    End If
                    dtrDT = Nothing
                Next
            End If

            ' The home link points at the child's index page under strHtmlFolderPath. The href is
            ' unquoted, like the image sources.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & _
                                       dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body>" & "</html>"

            ' The local name is the child name plus a fixed suffix. For a child named Anna this
            ' gives m_Path\Anna_Pictures_Child.html, the same name DeleteHtmlFiles later removes.
            strDocumentName = m_Path & "\" & strChildName & "_Pictures_Child.html"

            ' File number 1 is hard-coded and Output mode truncates any existing file. If number 1
            ' is already open, FileOpen throws and the Catch skips the upload.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' As with the pictures, UploadFTPFile receives only the file name, and the file it
            ' refers to sits in m_Path.
            strName = strChildName & "_Pictures_Child.html"

            UploadFTPFile(strName)

        Catch ex As Exception
            ' The exception is only printed to debug output, so LoadHTMLDocuments carries on with
            ' the next page and the progress bar still advances.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLPicturesChild")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same skeleton as the picture page but with a two-column table of note date and
    ''' note text from FathersNotesChild. The page is saved as _Fathers_Notes_Child.html and
    ''' uploaded the same way, and it has no images to export.
    ''' </summary>
    Private Sub WriteHTMLFathersNotesChild()
        Try

            strHTMLDocument = "<html>" & _
            "<head>" & _
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" & _
            "<title>Fathers Notes Child</title>" & _
            "</head>" & _
            "<body bgcolor=#C0C0C0>" & _
            "</head>" & _
            "<body>"

            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                              dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' When SelectFathersNotesChild returns False, only the address block and the home link
            ' are written.
            If SelectFathersNotesChild() = True Then

                ' This table uses zero cell padding and spacing, unlike the picture table, and its
                ' two headings are Label3 and Label4 from Language2 row 0.
                strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                      dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & _
                       "</font></b></p><table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                     dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & _
                      "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                    dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & _
                      "</font></b></td></tr>"

                Dim dtrDT As DataRow

                For intJ As Integer = 0 To dsFathersNotesChild.Tables("FathersNotesChild").Rows.Count - 1
                    dtrDT = dsFathersNotesChild.Tables("FathersNotesChild").Rows(intJ)

                    ' CDate throws on a DBNull or unparsable NoteDate, which abandons the page.
                    ' ToShortDateString formats the date with the current culture.
                    strHTMLDocument = strHTMLDocument & "<tr>" & _
                     "<td width=""7%"" align=""center"" ><font size=""2"">" & CDate(dtrDT("NoteDate")).ToShortDateString & "</font></td>" & _
                     "<td width=""7%"" align=""left"" ><font size=""2"">" & dtrDT("FathersNote").ToString & "</font></td></tr>"

                    dtrDT = Nothing
                Next
            End If

            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & _
                                       dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

            strHTMLDocument = strHTMLDocument & "</body>" & "</html>"

            strDocumentName = m_Path & "\" & strChildName & "_Fathers_Notes_Child.html"

            ' Same fixed file number and truncating Output mode as the picture page.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Fathers_Notes_Child.html"

            UploadFTPFile(strName)

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFathersNotesChild")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the local copy of every page generated for strChildName from m_Path. The File.Exists
    ''' checks let missing pages pass silently. An exception, such as a locked file, stops the
    ''' remaining deletions and is only printed. Nothing on the FTP server is touched here.
    ''' </summary>
    Private Sub DeleteHtmlFiles()
        Dim strFileName As String
        Try
            ' Every name is m_Path, a backslash, the child name and a fixed suffix. The suffixes
            ' must stay in step with the names the page writers produce.
            strFileName = m_Path & "\" & strChildName & "_I_Am_Pregnant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Pregnancy_Control.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Pregnancy_Notes.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Antenatal_Classes.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Remember_To.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Fathers_Notes_Pregnancy.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_The_Birth.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_From_Hospital.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_First_Pram.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_When_I_Was_Born.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Fathers_Birth_Notes.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Pictures_Birth.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Babtism.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Fathers_Babtism_Notes.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Height_Weight.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_My_Teeth.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_First_Times.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Food_Habits.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Health_Infant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Books_Infant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Toys_Infant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Fathers_Notes_Infant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Pictures_Infant.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Birthdays.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Health_Child.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Books_Child.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Toys_Child.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            ' These two suffixes are the exact names written by the two page writers in this file.
            strFileName = m_Path & "\" & strChildName & "_Pictures_Child.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Fathers_Notes_Child.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
            strFileName = m_Path & "\" & strChildName & "_Index.html"
            If System.IO.File.Exists(strFileName) = True Then
                System.IO.File.Delete(strFileName)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: DeleteHtmlFiles")
        End Try
    End Sub


    ''' <summary>
    ''' Runs the page writers in a fixed order, advancing ProgressBar1 by one after each page, for
    ''' 28 steps in all. Setting Value above Maximum throws, and the Catch then skips every later
    ''' page. The bar's Maximum must therefore allow its starting Value plus 28. A writer that fails
    ''' internally still counts as a step, because each writer catches its own exceptions.
    ''' </summary>
    Private Sub LoadHTMLDocuments()
        Try


            WriteHTMLIamPregnant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            ' DoEvents lets the form repaint and show progress between pages. It also processes
            ' queued user input while generation is still under way.
            Application.DoEvents()

            WriteHTMLPregnancyControl()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLPregnancyNotes()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLAntenatal()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFathersNotesPregnancy()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLBirth()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLHospital()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFirstPram()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLWhenIWasBorn()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFathersNotesBirth()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLPicturesBirth()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLBabtism()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFathersNotesBabtism()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLWeightHeight()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLTeeth()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFirstTime()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFoodhabits()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLHealthInfant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLBooksInfant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLToysInfant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFathersNotesInfant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLPicturesInfant()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLBirthdays()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLHealthChild()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLBooksChild()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLToysChild()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            ' The two writers defined in this file run last.
            WriteHTMLPicturesChild()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

            WriteHTMLFathersNotesChild()
            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
            Application.DoEvents()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: LoadHTMLDocuments")
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this sends an FTP DELETE for the file, using the folder and credentials
    ''' from MyRecord row 0. When the file is absent, the server's error reply surfaces as an
    ''' exception that is only printed, so the call amounts to deleting the file if it is there.
    ''' </summary>
    Private Sub CheckIfFileExist(ByVal strFileName As String)
        Dim strFTPDirectoryAndFile As String
        Dim ftpWReq As FtpWebRequest

        Dim ftpReq As FtpWebRequest
        Dim ftpResp As FtpWebResponse

        Try
            ' The file name is appended directly, so FtpFolderPath must be an ftp URL ending with
            ' a slash.
            strFTPDirectoryAndFile = dsMyRec.Tables("MyRecord").Rows(0).Item("FtpFolderPath").ToString & strFileName

            ftpWReq = DirectCast(WebRequest.Create(strFTPDirectoryAndFile), FtpWebRequest)

            ftpReq = DirectCast(WebRequest.Create(strFTPDirectoryAndFile), FtpWebRequest)
            ftpReq.Credentials = New NetworkCredential(dsMyRec.Tables("MyRecord").Rows(0).Item("UserName").ToString, dsMyRec.Tables("MyRecord").Rows(0).Item("PassWord").ToString)
            ftpReq.Method = WebRequestMethods.Ftp.DeleteFile

            ' GetResponse throws a WebException when the server rejects the delete, so the status
            ' line below prints only after a successful delete.
            ftpResp = DirectCast(ftpReq.GetResponse, FtpWebResponse)
            Debug.Print("Delete status: {0}", ftpResp.StatusDescription)
            ftpResp.Close()
            ftpReq = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: CheckIfFileExist")
        End Try
    End Sub

    Function IsDirectoryEmpty(ByVal path As String) As Boolean

    End Function

    ''' <summary>
    ''' Empties the remote folder after a confirmation prompt, using the folder and credentials from
    ''' BookSetUp row 0 rather than MyRecord. It lists the folder's names and sends a delete for
    ''' each one. Only a Yes answer proceeds; No, Cancel or a failed SelectbookSetUp leave the
    ''' server untouched. The Finally closes the listing reader and response on every path.
    ''' </summary>
    Private Overloads Sub DeleteFTPFiles()
        Dim strFTPfolder As String
        Dim strFTPUserName As String
        Dim strFTPPassWord As String
        Dim response As WebResponse = Nothing
        Dim reader As StreamReader = Nothing

        Dim dlgr As Integer

        Try
            If SelectbookSetUp() = True Then
                strFTPfolder = dsBookSetUp.Tables("BookSetUp").Rows(0).Item("FtpFolderPath").ToString
                strFTPUserName = dsBookSetUp.Tables("BookSetUp").Rows(0).Item("UserName").ToString
                strFTPPassWord = dsBookSetUp.Tables("BookSetUp").Rows(0).Item("PassWord").ToString

                ' The DialogResult is kept in an Integer and compared against DialogResult.Yes
                ' through its numeric value.
                dlgr = MessageBox.Show("Do you really want to delete all the ftp direcotry files ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                If dlgr = DialogResult.Yes Then

                    Dim request As FtpWebRequest = DirectCast(WebRequest.Create(strFTPfolder), FtpWebRequest)
                    request.Credentials = New NetworkCredential(strFTPUserName, strFTPPassWord)
                    ' ListDirectory returns bare entry names, one per line, which the loop reads
                    ' until ReadLine returns Nothing.
                    request.Method = WebRequestMethods.Ftp.ListDirectory
                    response = request.GetResponse()
                    reader = New StreamReader(response.GetResponseStream())
                    Dim strFileName As String = reader.ReadLine


                    While Not strFileName Is Nothing
                        ' Some servers include the . and .. entries in a listing, and deleting
                        ' those would fail, so they are skipped.
                        If strFileName <> "." And strFileName <> ".." Then
                            ' The entry name is appended to the folder URL, so the folder path
                            ' must end with a slash. A subdirectory in the listing cannot be
                            ' removed with DeleteFile; its exception ends the loop and leaves the
                            ' later entries in place.
                            Dim request2 As FtpWebRequest = DirectCast(WebRequest.Create(strFTPfolder & strFileName), FtpWebRequest)
                            request2.Credentials = New NetworkCredential(strFTPUserName, strFTPPassWord)
                            request2.Method = WebRequestMethods.Ftp.DeleteFile
                            ' Each delete response is closed at once to free its connection, while
                            ' the listing stream stays open until the Finally.
                            request2.GetResponse().Close()
                        End If
                        strFileName = reader.ReadLine
                    End While

                    ' This confirmation is reached only when every listed entry was deleted
                    ' without an exception.
                    MsgBox("FTP directory files is deleted!")
                End If
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: DeleteFTPFiles")
        Finally
            ' The reader is closed before the response it wraps. Both are Nothing when the user
            ' declined, so the checks skip them.
            If reader IsNot Nothing Then reader.Close()
            If response IsNot Nothing Then response.Close()
        End Try
    End Sub

End Class
