Partial Public Class frmCompleteMemoryBook
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Renders only the first row of the WhenBorn table as a two-column caption/value table, then
  ''' writes and uploads the page.
  ''' </summary>
  Private Sub WriteHTMLWhenIWasBorn()
    Try
      ' Starting from a fresh string discards whatever the previous page left in the shared
      ' strHTMLDocument field.
      strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" " & _
                        "content=""text/html; charset=windows-1252""><title>When I Was Born</title></head>" & _
                        "<body bgcolor=#C0C0C0></head><body>"

      ' If dsMyRec has no rows, Rows(0) throws before anything is written, so no page file is
      ' created or uploaded. DBNull columns turn into empty strings through ToString.
      strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br>" & _
                        "</font></p><hr><br>"

      ' When the select fails, the table is skipped, but the page is still closed, written and
      ' uploaded with just the contact block and the home link.
      If SelectWhenIWasBorn() = True Then
        With dsWhenBorn.Tables("WhenBorn").Rows(0)
          ' Price cells pass through PriceText and then get Label5 as a suffix, so a PriceText
          ' result of 12,50 with Label5 "kr" shows "12,50 kr". Exchange-rate cells insert Label13
          ' before Label5. The petrol cell puts CostPetrolim directly after the price with no
          ' space. The Frame2 and Frame3 rows carry only a caption and a blank value cell.
          strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & _
                            strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & _
                            "</font></b></p>" & _
                            "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame1").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("NewsPapers").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame2").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("CostBread")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label26").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("CostMilk")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "</tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("CostNewspaper")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("CostPetrol")) & .Item("CostPetrolim").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("NormalWageHour")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame3").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label9").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("ExRateYen")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label10").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("ExRateMark")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label11").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("ExRateDollar")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label12").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(.Item("ExRateEuro")) & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label13").ToString & " " & dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame4").ToString & "</font></b></td>" & _
                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Fashions").ToString & "</font></b></td>" & _
                            "<tr>" & _
                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Frame5").ToString & "</font></b></td>"

          ' A DBNull column gives an empty string here, while a stored byte array does not. Only
          ' the first case skips the image, and then the Frame5 row keeps just its caption cell.
          If .Item("FashionPic").ToString <> "" Then
            ' --- get from dataset
            Dim rc As DataRow
            Dim imageData As Byte()
            Dim imageStream As System.IO.MemoryStream
            Dim myImage As System.Drawing.Image

            ' This is the same row the With block reads, taken again as a DataRow so the column
            ' can be cast to a byte array.
            rc = dsWhenBorn.Tables("WhenBorn").Rows(0)

            ' --- get from the data set
            imageData = CType(rc("FashionPic"), Byte())
            imageStream = New System.IO.MemoryStream(imageData)
            ' Image.FromStream needs its stream to stay open while the image is in use. The next
            ' steps therefore copy it into a new Bitmap before closing the stream, and only that
            ' copy is saved and uploaded.
            myImage = Image.FromStream(imageStream)

            ' --- display it in the pic control
            Picture2.Image = myImage
            ' --- set up bitmap to convert and get a valid picture from the record
            Dim bitMap As New Bitmap(myImage)
            ' --- release the memory stream
            imageStream.Close()
            ' --- import to a bitmap and then assign it
            Picture2.Image = bitMap
            ' --- refresh screen
            Picture2.Refresh()
            ' --- save the picture file
            Picture2.Image.Save(System.IO.Path.Combine(m_Path, "FashionPic.jpg"))
            ' --- ftp upload
            UploadFTPFile("FashionPic.jpg")
            ' --- after upload, delete it
            System.IO.File.Delete(m_Path & "\FashionPic.jpg")
            ' --- clear the image
            Picture2.Image = Nothing
            ' The img src is strHtmlFolderPath joined directly to the file name, so the folder
            ' path must end with its own separator. It must also point where UploadFTPFile puts
            ' FashionPic.jpg.
            strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & "FashionPic.jpg width=""200"" height=""210""></td></tr>"
          End If
        End With
      End If

      ' Links back to <child>_index.html under the same folder path. The link text comes from row
      ' 0 of dsLanguage rather than dsLanguage2.
      strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html" & ">" & dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

      strHTMLDocument = strHTMLDocument & "</body></html>"
      ' For strChildName "Kid" this gives m_Path\Kid_When_I_Was_Born.html.
      strDocumentName = m_Path & "\" & strChildName & "_When_I_Was_Born.html"
      ' File number 1 must not already be open elsewhere. OpenMode.Output replaces any existing
      ' file of the same name.
      FileOpen(1, strDocumentName, OpenMode.Output)
      ' The whole page goes out in one PrintLine, and the file is closed before the upload so the
      ' uploaded copy is complete.
      PrintLine(1, strHTMLDocument)
      FileClose(1)

      ' Only the bare file name is passed on. The jpg files are handled the same way: they are
      ' saved inside m_Path and then uploaded by name alone.
      strName = strChildName & "_When_I_Was_Born.html"
      UploadFTPFile(strName)
    Catch ex As Exception
      ' Failures are only printed to the debug output and the caller gets no signal. A failure
      ' after FileClose can leave a written page that was never uploaded.
      Debug.Print(ex.Message & vbNewLine & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLWhenIWasBorn")
    End Try
  End Sub

  ''' <summary>
  ''' Lists every row of FathersNotesBirth as a date/note pair under captions Label3 and Label4,
  ''' then writes and uploads the page.
  ''' </summary>
  Private Sub WriteHTMLFathersNotesBirth()
    Try
      Dim l_i As Integer

      ' This overwrites the shared document string, just as the other page builders do.
      strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" " & _
                        "content=""text/html; charset=windows-1252""><title>Fathers Pregnancy Notes</title></head>" & _
                        "<body bgcolor=#C0C0C0></head><body>"

      ' This is the same contact block as the other pages, with the same need for at least one row
      ' in dsMyRec.
      strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br>" & _
                        "</font></p><hr><br>"

      ' The table header is added only on a successful select, and the rows only follow in that
      ' case.
      If SelectFathersNotesBirth() = True Then
        strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & _
                          strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & _
                          "</font></b></p>" & _
                          "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                          "<tr>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                          "</tr>"
        ' With zero rows the table holds only its header row.
        For l_i = 0 To dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count - 1
          With dsFathersNotesBirth.Tables("FathersNotesBirth").Rows(l_i)
            ' A DBNull or non-date NoteDate makes the CType throw, which abandons the whole page
            ' in the Catch block. ToShortDateString formats the date using the current culture.
            strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & CType(.Item("NoteDate"), Date).ToShortDateString & "</font></td>" & _
                              "<td width=""7%"" align=""left"" ><font size=""2"">" & .Item("FathersNote").ToString & "</font></td>" & _
                              "</tr>"
          End With
        Next
      End If

      ' The table close and the home link are added whether or not the select succeeded.
      strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html" & ">" & _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

      strHTMLDocument = strHTMLDocument & "</body></html>"
      ' For strChildName "Kid" this gives m_Path\Kid_Fathers_Birth_Notes.html.
      strDocumentName = m_Path & "\" & strChildName & "_Fathers_Birth_Notes.html"
      ' This uses file number 1, like the other page writers, and the number is released by
      ' FileClose before the upload.
      FileOpen(1, strDocumentName, OpenMode.Output)
      PrintLine(1, strHTMLDocument)
      FileClose(1)

      ' strName is set back to the page name here, after the picture-free body has been written.
      strName = strChildName & "_Fathers_Birth_Notes.html"
      UploadFTPFile(strName)
    Catch ex As Exception
      ' Errors are only printed to the debug output, as in the other page builders.
      Debug.Print(ex.Message & vbNewLine & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLFathersNotesBirth")
    End Try
  End Sub

  ''' <summary>
  ''' Builds one table row per BirthPictures row with name, date, caption and an image. The image
  ''' comes from stored bytes, or else from PicturePath, or else the cell is left blank.
  ''' </summary>
  Private Sub WriteHTMLPicturesBirth()
    Try
      Dim l_i As Integer

      ' The shared document string starts fresh for this page.
      strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" " & _
                        "content=""text/html; charset=windows-1252""><title>Pictures</title></head>" & _
                        "<body bgcolor=#C0C0C0></head><body>"

      strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                        dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & "<br>" & _
                        "</font></p><hr><br>"

      ' Without a successful select there is no header and no picture rows, but the page is still
      ' written and uploaded.
      If SelectBirthPictures() = True Then
        ' The column captions come from Label12, Label4, Label3 and ThePicture, in the same order
        ' as the cells added per row.
        strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & _
                          strChildName & " - " & dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString & _
                          "</font></b></p>" & _
                          "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                          "<tr>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label12").ToString & "</font></b></td>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString & "</font></b></td>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString & "</font></b></td>" & _
                          "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage2.Tables("Language2").Rows(0).Item("ThePicture").ToString & "</font></b></td>" & _
                          "</tr>"
        ' strName is reused inside the loop as each picture's file base name and is overwritten
        ' again after the loop.
        For l_i = 0 To dsBirthPictures.Tables("BirthPictures").Rows.Count - 1
          With dsBirthPictures.Tables("BirthPictures").Rows(l_i)
            strName = .Item("PictureName").ToString
            ' Spaces become underscores and the Danish letters are transliterated, so "Første bad"
            ' becomes Foerste_bad.jpg. Any other characters are kept as they are.
            strName = Replace(strName, " ", "_")
            strName = Replace(strName, "ø", "oe")
            strName = Replace(strName, "æ", "ae")
            strName = Replace(strName, "å", "aa")
            strName = Replace(strName, "Ø", "Oe")
            strName = Replace(strName, "Æ", "Ae")
            strName = Replace(strName, "Å", "Aa")
            ' The visible name cell shows the original PictureName, not the converted file name.
            strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""left"" ><font size=""2"">" & .Item("PictureName").ToString & "</font></td>" & _
                              "<td width=""7%"" align=""center"" ><font size=""2"">" & .Item("PictureDate").ToString & "</font></td>" & _
                              "<td width=""7%"" align=""left"" ><font size=""2"">" & .Item("PictureCaption").ToString & "</font></td>"
            ' --- picture in a table cell
            If .Item("BirthPicture").ToString <> "" Then
              ' --- get from dataset
              Dim rc As DataRow
              Dim imageData As Byte()
              Dim imageStream As System.IO.MemoryStream
              Dim myImage As System.Drawing.Image

              ' This is the row currently in the With block, taken as a DataRow so its byte column
              ' can be cast.
              rc = dsBirthPictures.Tables("BirthPictures").Rows(l_i)

              ' --- get from the data set
              imageData = CType(rc("BirthPicture"), Byte())
              imageStream = New System.IO.MemoryStream(imageData)
              ' As on the fashion picture, the image is copied into a new Bitmap before the stream
              ' is closed, and only the copy is saved.
              myImage = Image.FromStream(imageStream)

              ' --- display it in the pic control
              Picture2.Image = myImage
              ' --- set up bitmap to convert and get a valid picture from the record
              Dim bitMap As New Bitmap(myImage)
              ' --- release the memory stream
              imageStream.Close()
              ' --- import to a bitmap and then assign it
              Picture2.Image = bitMap
              ' --- refresh screen
              Picture2.Refresh()
              ' --- save the picture file
              Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName & ".jpg"))
              ' --- ftp upload
              UploadFTPFile(strName & ".jpg")
              ' --- after upload, delete it
              System.IO.File.Delete(m_Path & "\" & strName & ".jpg")
              ' --- clear the image
              Picture2.Image = Nothing
              ' Two pictures whose names convert to the same base name overwrite one jpg. For
              ' example "a b" and "a_b" both become a_b.jpg, so both rows show the last one
              ' uploaded.
              strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strName & ".jpg width=""200"" height=""210""></td></tr>"
            Else
              ' The file path is used only when no bytes are stored for this row.
              If .Item("PicturePath").ToString <> "" Then
                Dim myBmp As Bitmap
                ' A Bitmap opened from a path holds the file until disposed, which is why it is
                ' disposed right after the save and before the upload.
                myBmp = New Bitmap(.Item("PicturePath").ToString)
                Picture2.Image = myBmp
                ' --- save the picture file
                Picture2.Image.Save(System.IO.Path.Combine(m_Path, strName & ".jpg"))
                ' --- release the memory the object is using
                myBmp.Dispose()
                ' --- ftp upload
                UploadFTPFile(strName & ".jpg")
                ' --- after upload, delete it
                System.IO.File.Delete(m_Path & "\" & strName & ".jpg")
                ' --- clear the image
                Picture2.Image = Nothing
                strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strName & ".jpg width=""200"" height=""210""></td></tr>"
              Else
                ' With neither bytes nor a path, the row still gets a blank fourth cell so every
                ' row has four columns.
                strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""left"" ><font size=""2""> </font></td></tr>"
              End If
            End If
          End With
        Next
      End If

      ' Closes the table and links back to the child's index page, using the text from dsLanguage.
      strHTMLDocument = strHTMLDocument & "</table><br><br><font size=""3""><a href=" & strHtmlFolderPath & strChildName & "_index.html" & ">" & _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString & "</a></font>"

      strHTMLDocument = strHTMLDocument & "</body></html>"
      ' For strChildName "Kid" this gives m_Path\Kid_Pictures_Birth.html.
      strDocumentName = m_Path & "\" & strChildName & "_Pictures_Birth.html"
      ' File number 1 is opened and closed around a single PrintLine, as in the other page
      ' builders.
      FileOpen(1, strDocumentName, OpenMode.Output)
      PrintLine(1, strHTMLDocument)
      FileClose(1)

      ' This replaces the last picture's base name with the page file name before the upload.
      strName = strChildName & "_Pictures_Birth.html"
      UploadFTPFile(strName)
    Catch ex As Exception
      ' An exception on any one picture abandons the rest of the page, so nothing is written or
      ' uploaded. Pictures uploaded before the failure remain on the server.
      Debug.Print(ex.Message & vbNewLine & ex.StackTrace & " - frmCompleteMemoryBook: WriteHTMLPicturesBirth")
    End Try
  End Sub

End Class
