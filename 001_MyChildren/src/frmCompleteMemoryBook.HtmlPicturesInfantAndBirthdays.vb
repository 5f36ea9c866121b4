' Builds two HTML pages for a child's memory book, one listing infant pictures and one listing
' birthdays with their pictures, and publishes them through UploadFTPFile. Each page is built up
' in the shared strHTMLDocument string, written to a file under m_Path, and then uploaded. Every
' picture is first loaded into the Picture2 box, saved under m_Path with a cleaned-up name,
' uploaded, and then deleted locally, so the save, upload and delete must run in that order. The
' Select methods fill the datasets that the loops read, so each must run before its loop. Any
' exception is only printed to debug output, and the page is then not written.
Imports System.IO
Imports System.Security.AccessControl
Imports VB = Microsoft.VisualBasic
Imports MyChildren.MasterKid
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports System.IO.Compression

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads row 0 of MyRecord and Language2, so both tables need at least one row or the method
    ''' drops into the Catch before writing anything.
    ''' </summary>
    Private Sub WriteHTMLPicturesInfant()
        Try
            ' Assigning here instead of appending throws away whatever an earlier page left in the
            ' shared string.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Pictures</title></head><body bgcolor=#C0C0C0></head><body>"

            'Forfatter
            strHTMLDocument = strHTMLDocument + "<font size=""3""><p align=""left"">" + dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString + "<br></font></p><hr><br>"

            ' When this returns False, the header and rows are skipped, but the closing tags are
            ' still appended and the page is still written and uploaded.
            If SelectPicInfant() = True Then
                ' The four header labels follow the order of the cells written per row: name,
                ' date, caption, picture.
                strHTMLDocument = strHTMLDocument + "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0)("Form").ToString + "</font></b></p><table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label12").ToString + "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label4").ToString + "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label3").ToString + "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("ThePicture").ToString + "</font></b></td></tr>"

                For Cnt As Integer = 0 To dsInfancyPictures.Tables("InfancyPictures").Rows.Count - 1
                    Dim dRowImg1 As DataRow
                    dRowImg1 = dsInfancyPictures.Tables("InfancyPictures").Rows(Cnt)
                    strName = ""

                    ' Only three cells are opened here; the fourth cell and the closing row tag
                    ' come from whichever branch below runs.
                    strHTMLDocument = strHTMLDocument + "<tr><td width=""7%"" align=""left"" ><font size=""2"">" + dRowImg1("PictureName").ToString + "</font></td><td width=""7%"" align=""center"" ><font size=""2"">" + dRowImg1("PictureDate").ToString + "</font></td><td width=""7%"" align=""left"" ><font size=""2"">" + dRowImg1("PictureCaption").ToString + "</font></td>"

                    strName = dRowImg1("PictureName").ToString
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++
                    ' Remove æøå from file name 
                    strName = Replace(strName, " ", "_")
                    ' For example "Første bad" becomes "Første_bad" and then "Foerste_bad". The
                    ' same cleaned name is used for the saved file, the upload and the img src, so
                    ' all three match.
                    strName = Replace(strName, "ø", "oe")
                    strName = Replace(strName, "æ", "ae")
                    strName = Replace(strName, "å", "aa")
                    strName = Replace(strName, "Ø", "Oe")
                    strName = Replace(strName, "Æ", "Ae")
                    strName = Replace(strName, "Å", "Aa")
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++

                    If dRowImg1("InfancyPicture").ToString <> "" Then
                        ' Picture bytes stored in the row take precedence; PicturePath is only
                        ' tried when this column is empty.
                        Dim imgData1 As Byte()
                        Dim dRow1 As DataRow
                        Dim img As System.Drawing.Bitmap

                        dRow1 = dsInfancyPictures.Tables("InfancyPictures").Rows(Cnt)
                        imgData1 = CType(dRow1("InfancyPicture"), Byte())

                        Dim ms1 As New MemoryStream(imgData1)
                        ' The decoded image still depends on ms1, which is why the copy on the
                        ' next lines is made before the stream is closed.
                        Dim image1 As System.Drawing.Image = System.Drawing.Image.FromStream(ms1)

                        Picture2.Image = image1

                        ' img is copied from image1, which is read from ms1, so the stream must
                        ' stay open until both are built.
                        img = New Bitmap(image1)
                        ms1.Close()

                        ' Picture2 is switched to the independent copy before image1 is disposed,
                        ' so the box never holds a disposed image.
                        Picture2.Image = img
                        image1.Dispose()
                        Picture2.Refresh()

                        ' Decrease size of image 
                        StretchSourcePictureFromPicture(img, Picture2)

                        ' Saves whatever Picture2 holds after the resize step, not img itself.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName + ".jpg"))


                        ' Upload runs before the delete on the next line, because the local file
                        ' must still exist when it is sent.
                        UploadFTPFile(strName + ".jpg")
                        System.IO.File.Delete(m_Path + "\" + strName + ".jpg")
                        ' The box is cleared before img is disposed, so a later repaint cannot
                        ' reach a disposed bitmap.
                        Picture2.Image = Nothing
                        img.Dispose()

                        ' The browser scales every picture to 200 by 210 whatever its saved size.
                        ' The URL is strHtmlFolderPath followed directly by the file name, so that
                        ' path must carry its own trailing separator.
                        strHTMLDocument = strHTMLDocument + "<td><img src=" + strHtmlFolderPath + strName + ".jpg width=""200"" height=""210""></td></tr>"
                    ElseIf dRowImg1("PicturePath").ToString <> "" Then
                        ' Loads the picture from disk. This branch does no resize step, and
                        ' AutoSize lets the box take the image's own size.
                        Dim imgInfancyPicture As Bitmap = New Bitmap(dRowImg1("PicturePath").ToString)

                        Picture2.Image = imgInfancyPicture

                        Picture2.SizeMode = PictureBoxSizeMode.AutoSize

                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName + ".jpg"))

                        ' Picture2 still refers to the disposed bitmap until it is cleared after
                        ' the upload below.
                        imgInfancyPicture.Dispose()

                        UploadFTPFile(strName + ".jpg")
                        System.IO.File.Delete(m_Path + "\" + strName + ".jpg")
                        Picture2.Image = Nothing

                        strHTMLDocument = strHTMLDocument + "<td><img src=" + strHtmlFolderPath + strName + ".jpg width=""200"" height=""210""></td></tr>"
                    Else
                        ' With no picture, an empty fourth cell keeps the row at four columns.
                        strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""left"" ><font size=""2""> </font></td></tr>"
                    End If

                    dRowImg1 = Nothing
                Next
            End If

            ' Links back to the child's index page in the same folder.
            strHTMLDocument = strHTMLDocument + "</table><br><br><font size=""3""><a href=" + strHtmlFolderPath + strChildName + "_index.html>" + dsLanguage.Tables("Language").Rows(0)("Home").ToString + "</a></font>"

            strHTMLDocument = strHTMLDocument + "</body></html>"

            ' For strChildName "Emma" this gives m_Path\Emma_Pictures_Infant.html.
            strDocumentName = m_Path + "\" + strChildName + "_Pictures_Infant.html"

            ' Output mode replaces an existing file. File number 1 is fixed, so it fails if number
            ' 1 is already open elsewhere.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Pictures_Infant.html"
            ' The page is uploaded after all its pictures. Unlike the pictures, the local HTML
            ' file is not deleted.
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Errors are only printed to debug output and are not passed to the caller.
            Debug.Print(ex.Message + VB.vbNewLine + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLPicturesInfant")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same structure as the infant page, but nests a second loop that adds picture
    ''' rows under each birthday.
    ''' </summary>
    Private Sub WriteHTMLBirthdays()
        Try
            Dim strPicTemp As String
            Dim myPath As String

            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>Birthdays</title></head><body bgcolor=#C0C0C0></head><body>"

            'Forfatter
            strHTMLDocument = strHTMLDocument + "<font size=""3""><p align=""left"">" + dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString + "<br></font></p><hr><br>"

            ' SelectBirthDays fills dsBirthDays. When it returns False, only the header block,
            ' link and closing tags are written.
            If SelectBirthDays() = True Then
                strHTMLDocument = strHTMLDocument + "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0)("Form").ToString + "</font></b></p><table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label4").ToString + "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label11").ToString + "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0)("Label10").ToString + "</font></b></td></tr>"

                ' Each birthday gives one three-cell row, optionally followed by one row per
                ' picture.
                For Cnt As Integer = 0 To dsBirthDays.Tables("BirthDays").Rows.Count - 1
                    Dim dRowImg As DataRow
                    dRowImg = dsBirthDays.Tables("BirthDays").Rows(Cnt)

                    ' CDate throws on an empty or non-date BirthDayDate, which ends the whole page
                    ' in the Catch without writing it.
                    strHTMLDocument = strHTMLDocument + "<tr><td width=""7%"" align=""left"" ><font size=""2"">" + CDate(dRowImg("BirthDayDate")).ToShortDateString + "</font></td><td width=""7%"" align=""center"" ><font size=""2"">" + dRowImg("BirthDayGuest").ToString + "</font></td><td width=""7%"" align=""left"" ><font size=""2"">" + dRowImg("BirthDayNote").ToString + "</font></td></tr>"

                    ' Pictures are processed only when a web folder path is set; otherwise the
                    ' page lists the birthdays alone.
                    If strHtmlFolderPath <> "" Then
                        ' LineCounter links the birthday to its pictures and goes through its
                        ' string form, so a non-numeric value makes CLng throw.
                        If SelectBirthdayPictures(CLng(dRowImg("LineCounter").ToString)) = True Then
                            '=========================================================================================================
                            ' Write out the pictures for each event
                            '=========================================================================================================

                            For MyCnt As Integer = 0 To dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count - 1
                                ' Gets the same character clean-up as the infant picture names.
                                strPicTemp = dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PictureName").ToString

                                '++++++++++++++++++++++++++++++++++++++++++++++++++++
                                ' Remove æøå from file name 
                                strPicTemp = Replace(strPicTemp, " ", "_")
                                strPicTemp = Replace(strPicTemp, "ø", "oe")
                                strPicTemp = Replace(strPicTemp, "æ", "ae")
                                strPicTemp = Replace(strPicTemp, "å", "aa")
                                strPicTemp = Replace(strPicTemp, "Ø", "Oe")
                                strPicTemp = Replace(strPicTemp, "Æ", "Ae")
                                strPicTemp = Replace(strPicTemp, "Å", "Aa")
                                '++++++++++++++++++++++++++++++++++++++++++++++++++++


                                ' Is the picture residing in the database
                                If CBool(dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PictureInDatabase")) Then
                                    ' When the flag says the picture is in the database but the
                                    ' bytes are empty, no row is written for that picture at all.
                                    If dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("BirthdayPicture").ToString <> "" Then
                                        Dim imgData1 As Byte()
                                        Dim dRow1 As DataRow
                                        Dim img As System.Drawing.Bitmap

                                        ' Same decode, copy and close order as the infant page,
                                        ' for the same reason.
                                        dRow1 = dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)
                                        imgData1 = CType(dRow1("BirthdayPicture"), Byte())

                                        Dim ms1 As New MemoryStream(imgData1)
                                        Dim image1 As System.Drawing.Image = System.Drawing.Image.FromStream(ms1)

                                        Picture2.Image = image1

                                        img = New Bitmap(image1)
                                        ms1.Close()

                                        Picture2.Image = img
                                        image1.Dispose()
                                        Picture2.Refresh()

                                        ' Decrease size of image 
                                        StretchSourcePictureFromPicture(img, Picture2)

                                        ' Save, upload and delete follow the same order as the
                                        ' infant pictures.
                                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strPicTemp + ".jpg"))

                                        myPath = m_Path + "/" + strPicTemp + ".jpg"

                                        UploadFTPFile(strPicTemp + ".jpg")
                                        System.IO.File.Delete(m_Path + "\" + strPicTemp + ".jpg")
                                        Picture2.Image = Nothing
                                        img.Dispose()

                                        ' A picture row leaves the date cell blank, shows the
                                        ' original uncleaned name, and uses the cleaned name for
                                        ' the image URL.
                                        strHTMLDocument = strHTMLDocument + "<tr><td width=""7%"" align=""left"" ><font size=""2""> </font></td><td width=""7%"" align=""left"" ><font size=""2"">" + dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PictureName").ToString + "</font></td><td><img src=" + strHtmlFolderPath + strPicTemp + ".jpg width=""200"" height=""210""></td></tr>"
                                    End If
                                Else
                                    If dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PicturePath").ToString <> "" Then
                                        ' Loaded from disk without the resize step; the box takes
                                        ' the image's own size.
                                        Dim imgBirthday As Bitmap = New Bitmap(dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PicturePath").ToString)

                                        Picture2.Image = imgBirthday

                                        Picture2.SizeMode = PictureBoxSizeMode.AutoSize

                                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, strPicTemp + ".jpg"))

                                        imgBirthday.Dispose()

                                        myPath = m_Path + "/" + strPicTemp + ".jpg"

                                        ' Upload comes before the local delete, as in the other
                                        ' branch.
                                        UploadFTPFile(strPicTemp + ".jpg")
                                        System.IO.File.Delete(m_Path + "\" + strPicTemp + ".jpg")
                                        Picture2.Image = Nothing

                                        strHTMLDocument = strHTMLDocument + "<tr><td width=""7%"" align=""left"" ><font size=""2""> </font></td><td width=""7%"" align=""left"" ><font size=""2"">" + dsBirthDayPictures.Tables("BirthDayPictures").Rows(MyCnt)("PictureName").ToString + "</font></td><td><img src=" + strHtmlFolderPath + strPicTemp + ".jpg width=""200"" height=""210""></td></tr>"
                                    End If
                                End If
                            Next
                        End If
                    End If

                    dRowImg = Nothing
                Next
            End If

            ' The home link is added after the table, whether or not any birthdays were found.
            strHTMLDocument = strHTMLDocument + "</table><br><br><font size=""3""><a href=" + strHtmlFolderPath + strChildName + "_index.html>" + dsLanguage.Tables("Language").Rows(0)("Home").ToString + "</a></font>"

            strHTMLDocument = strHTMLDocument + "</table></body></html>"

            ' For strChildName "Emma" this gives m_Path\Emma_Birthdays.html.
            strDocumentName = m_Path + "\" + strChildName + "_Birthdays.html"

            ' Uses the same fixed file number and overwrite behaviour as the infant page.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Birthdays.html"
            ' Uploaded after all the birthday pictures have been sent.
            UploadFTPFile(strName)

        Catch ex As Exception
            Debug.Print(ex.Message + VB.vbNewLine + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLBirthdays")
        End Try
    End Sub

End Class
