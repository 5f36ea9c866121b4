' Builds two static HTML pages for a child's memory book from the first row of several form-level
' DataSets: one about leaving hospital and one about the first pram. Each page is written to a
' file under m_Path and handed to UploadFTPFile. Both methods take the same path. They write a
' header with the mother's contact details from dsMyRec. If SelectHospital or SelectPram returns
' True, they add a two-column table pairing captions from dsLanguage2 with values from the record
' row. Stored picture bytes are decoded into Picture2, saved to a temporary file, uploaded,
' deleted and linked by name. The methods share the fields strHTMLDocument, strDocumentName and
' strName, plus file number 1, so they must not run at the same time.
Imports System.IO ' Streams etc

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the hospital page in strHTMLDocument, writes it to "&lt;child&gt;_From_Hospital.html"
    ''' under m_Path and uploads it. Any exception ends the method early, after whatever step had
    ''' already run.
    ''' </summary>
    Private Sub WriteHTMLHospital()
        Try
            Dim bmpPic As Bitmap
            Dim bytPics() As Byte
            Dim drowPics As DataRow
            Dim img As Image
            Dim ms As MemoryStream


            ' Assigning rather than appending resets the shared buffer, so nothing from a
            ' previously built page carries over.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>From The Hospital</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Needs row 0 of MyRecord. With an empty table the indexer throws, the Catch below
            ' runs, and no file is written or uploaded.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString + "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"
            ' The table is built only when SelectHospital returns True. Otherwise the page has
            ' just the header, the closing tags and the home link.
            If SelectHospital() Then
                With dsHospital.Tables("Hospital").Rows(0)
                    ' The caption under column "Form" in dsLanguage2 becomes the page heading,
                    ' after the child's name.
                    strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>"
                    ' Each row pairs a yellow caption cell, taken from a Frame/Label column of
                    ' Language2, with a value from the hospital row. CDate on a DBNull date or
                    ' hour throws InvalidCastException, and the Catch then drops the whole page.
                    strHTMLDocument = strHTMLDocument & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame1").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("DiaryNotes").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame2").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("AcquaintanceNote").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + CDate(.Item("LeftHospitalDate")).ToShortDateString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + CDate(.Item("LeftHospitalHour")).ToShortTimeString + "</font></b></td>" & _
                                "</tr>" & _
                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("DrivenBy").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString + "</font></b></td>" & _
                                        "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("OurCar").ToString + "</font></b></td>" & _
                                "<tr>"

                    ' A stored byte array's ToString is "System.Byte[]", while DBNull gives "", so
                    ' this test skips rows with no stored car picture.
                    If .Item("OurCarPic").ToString <> "" Then
                        drowPics = dsHospital.Tables("Hospital").Rows(0)
                        ' CType throws if the column holds anything other than a Byte array.
                        bytPics = CType(drowPics.Item("OurCarPic"), Byte())
                        ms = New MemoryStream(bytPics)
                        ' The bytes are decoded twice from the same stream. Picture2 ends up
                        ' holding bmpPic, and its Image.Save writes the file.
                        img = System.Drawing.Bitmap.FromStream(ms)
                        Picture2.Image = img
                        bmpPic = New Bitmap(ms)
                        ms.Close()
                        Picture2.Image = bmpPic
                        Picture2.Refresh()
                        ' With m_Path "C:\Book", Path.Combine yields "C:\Book\OurCarPic.jpg", the
                        ' same path that the Delete below builds by string concatenation.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, "OurCarPic.jpg"))

                        ' The temporary file is deleted only after UploadFTPFile has been called
                        ' with its bare name.
                        UploadFTPFile("OurCarPic.jpg")

                        System.IO.File.Delete(m_Path & "\OurCarPic.jpg")
                        ' Clearing the picture box leaves it empty before the next picture is
                        ' loaded.
                        Picture2.Image = Nothing

                        ' The img src is unquoted and prefixed with strHtmlFolderPath. For
                        ' example, "photos/" gives src=photos/OurCarPic.jpg. The uploaded file
                        ' must therefore land where that prefix points.
                        strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString + "</font></b></td><td><img src=" & strHtmlFolderPath & "OurCarPic.jpg width=""200"" height=""210""></td></tr>"
                    End If

                    ' Same decode, save, upload and delete sequence as the car picture, with
                    ' Label13 as the caption. Its row appears only when the hospital picture
                    ' column holds data.
                    If .Item("HospitalPic").ToString <> "" Then
                        drowPics = dsHospital.Tables("Hospital").Rows(0)
                        bytPics = CType(drowPics.Item("HospitalPic"), Byte())
                        ms = New MemoryStream(bytPics)
                        img = System.Drawing.Bitmap.FromStream(ms)
                        Picture2.Image = img
                        bmpPic = New Bitmap(ms)
                        ms.Close()
                        Picture2.Image = bmpPic
                        Picture2.Refresh()
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, "HospitalPic.jpg"))

                        UploadFTPFile("HospitalPic.jpg")

                        System.IO.File.Delete(m_Path & "\HospitalPic.jpg")
                        Picture2.Image = Nothing

                        ' Row for the hospital picture, using the same unquoted src pattern as the
                        ' car picture.
                        strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString + "</font></b></td><td><img src=" & strHtmlFolderPath & "HospitalPic.jpg width=""200"" height=""210""></td></tr>"
                    End If

                    ' Frame4 acts as a sub-heading row with an empty value cell. CameHomeTime and
                    ' FirstNightSleptAt pass through CDate, so a DBNull in either aborts the page
                    ' as above.
                    strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame4").ToString + "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("OurAddress").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + CDate(.Item("CameHomeTime")).ToShortTimeString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString + "</font></b></td>" & _
                                        "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("WasMetBy").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label9").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + CDate(.Item("FirstNightSleptAt")).ToShortTimeString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label10").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("WokeNoOfTimes").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label11").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("FirstToVisit").ToString + "</font></b></td>" & _
                                "</tr>"

                End With
            End If

            ' Closes the table and links back to the child's index page. With strHtmlFolderPath
            ' "photos/" and strChildName "Anna", the href is photos/Anna_index.html.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' With m_Path "C:\Book" and child "Anna", this gives C:\Book\Anna_From_Hospital.html.
            strDocumentName = m_Path + "\" & strChildName & "_From_Hospital.html"
            ' OpenMode.Output replaces any existing file of that name. The fixed file number 1
            ' must be free, or FileOpen throws.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole page as one line followed by a line break.
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            '-- FTP the page that was created
            strName = strChildName + "_From_Hospital.html"

            ' The upload comes after FileClose, so the file on disk is complete when its name is
            ' passed to UploadFTPFile.
            UploadFTPFile(strName)
        Catch ex As Exception
            ' Errors only go to the debug output, and the method returns normally. Callers cannot
            ' tell that the page was not written or uploaded.
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLHospital")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the first-pram page with the same flow as WriteHTMLHospital. The differences: date
    ''' and price values go through DateText and PriceText, the picture is added only when MyRecord
    ''' has an HtmlFolderPath, and Picture2 is left holding the picture.
    ''' </summary>
    Private Sub WriteHTMLFirstPram()

        Try
            Dim bmpPic As Bitmap
            Dim bytPics() As Byte
            Dim drowPics As DataRow
            Dim img As Image
            Dim ms As MemoryStream

            ' Opens/Writes an .html file
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252""><title>The First Pram</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Same contact header as the hospital page; row 0 of MyRecord must exist.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString + "<br>" + dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString + "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br></font></p><hr><br>"

            ' Without a pram record, the page gets only the header, the closing tags and the home
            ' link.
            If SelectPram() Then
                With dsFirstPram.Tables("FirstPram").Rows(0)

                    strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & "</font></b></p>"
                    ' Unlike the hospital page, PurchaseDate and PriceText go through DateText and
                    ' PriceText instead of CDate. The table ends with a row of two blank cells.
                    strHTMLDocument = strHTMLDocument & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + DateText(.Item("PurchaseDate")) + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + "</font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" + PriceText(.Item("PurchasePrice")) + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + "</font></b></td>" & _
                                        "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("PurchaseWhere").ToString + "</font></b></td>" & _
                                "<tr>" & _
                                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString + "</font></b></td>" & _
                                        "<td width=""7%"" align=""left"" ><b><font size=""2"">" + .Item("Description").ToString + "</font></b></td>" & _
                                "</tr>" & _
                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2""> </font></b></td>" & _
                                    "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                                "</tr>"

                    ' The picture depends on the HtmlFolderPath column of MyRecord, while the img
                    ' src below uses the strHtmlFolderPath field. An empty column omits the
                    ' picture even when one is stored.
                    If dsMyRec.Tables("MyRecord").Rows(0).Item("HtmlFolderPath").ToString <> "" Then
                        ' As on the hospital page, an empty string here means DBNull, because a
                        ' stored byte array's ToString is never empty.
                        If .Item("PramPicture").ToString <> "" Then
                            drowPics = dsFirstPram.Tables("FirstPram").Rows(0)
                            bytPics = CType(drowPics.Item("PramPicture"), Byte())
                            ms = New MemoryStream(bytPics)
                            img = System.Drawing.Bitmap.FromStream(ms)
                            Picture2.Image = img
                            bmpPic = New Bitmap(ms)

                            ms.Close()
                            Picture2.Image = bmpPic
                            Picture2.Refresh()
                            ' Saved as Pram_Picture.jpg under m_Path. That is the name that is
                            ' uploaded, deleted and referenced in the img tag.
                            Picture2.Image.Save(System.IO.Path.Combine(m_Path, "Pram_Picture.jpg"))

                            UploadFTPFile("Pram_Picture.jpg")

                            ' Picture2.Image is not cleared here, so the pram picture stays in the
                            ' picture box after the method returns.
                            System.IO.File.Delete(m_Path & "\Pram_Picture.jpg")

                            ' The caption cell of the picture row is left empty; the image appears
                            ' in the second column.
                            strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2""></font></b></td><td><img src=" & strHtmlFolderPath & "Pram_Picture.jpg width=""200"" height=""210""></td></tr>"
                        End If
                    End If
                End With
            End If

            ' Same closing table and home link as the hospital page, built from strHtmlFolderPath
            ' and strChildName.
            strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html>" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"
            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' With m_Path "C:\Book" and child "Anna", the file is C:\Book\Anna_First_Pram.html.
            strDocumentName = m_Path + "\" & strChildName & "_First_Pram.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            '-- FTP the page that was created
            strName = strChildName + "_First_Pram.html"

            ' Uploaded only after FileClose has finished writing the page.
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Failures are only printed, so the calling code carries on as if the page had been
            ' published.
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLFirstPram")
        End Try
    End Sub

End Class
