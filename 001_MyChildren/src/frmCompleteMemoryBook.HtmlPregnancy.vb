Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    Private Sub WriteHTMLIamPregnant()

        ' i drives the row loop; the bitmap, byte array, image and stream are used only when a
        ' scan picture is stored and a web folder path is set.
        Dim i As Integer
        Dim bm As Drawing.Bitmap
        Dim bytes() As Byte
        Dim dr As DataRow
        Dim img As Drawing.Image
        Dim mstream As System.IO.MemoryStream

        ' Everything up to the upload is inside one Try, so a missing row, column or file error
        ' ends the method before the page file is written.
        Try
            'html header
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) + "Content-Type" + Chr(34) + " content=" & Chr(34) + "text/html; charset=windows-1252" + Chr(34) + "><title>I am pregnant</title></head><body bgcolor=#C0C0C0></head><body>"
            ' The address block always reads row 0 of MyRecord, so that table must already hold a
            ' row. A DBNull field turns into an empty string through ToString, which leaves its
            ' line blank but keeps the <br>. For example, Zip "12345" and Town "Anytown" give
            ' "12345 Anytown<br>".
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) + "3" + Chr(34) + "><p align=" & Chr(34) + "left" + Chr(34) + ">" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) + _
                "<br></font></p><hr><br>"

            ' The IamPregnant table is read only when SelectPregnancy returns True. Otherwise the
            ' page still gets its header and home link and is written and uploaded with no record
            ' table.
            If SelectPregnancy() Then

                ' Every value cell in the table reads from dr, which is set here to the first row.
                ' If the table is empty, this Rows(0) read throws and the Catch skips the rest of
                ' the page.
                dr = dsIamPregnant.Tables("IamPregnant").Rows(0)

                ' Each pass appends a heading with the child's name plus a complete caption/value
                ' table, so n rows give n tables on one page.
                For i = 0 To dsIamPregnant.Tables("IamPregnant").Rows.Count - 1
                    ' Stored values such as the child name and record fields are HtmlEncoded.
                    ' Label text from dsLanguage2 is inserted as it stands, so any markup in a
                    ' translation is rendered. An empty ConfirmationDate is written empty.
                    strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) + "left" + Chr(34) + "><b><font size=" & Chr(34) + "3" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(strChildName) + " - " + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + _
                        "</font></b></p>" + _
                        "<table border=" & Chr(34) + "2" + Chr(34) + " cellpadding=" & Chr(34) + "3" + Chr(34) + " cellspacing=" & Chr(34) + "3" + Chr(34) + " style=" & Chr(34) + "border-collapse: collapse" + Chr(34) + " bordercolor=" & Chr(34) + "#111111" + Chr(34) + " width=" & Chr(34) + "100%" + Chr(34) + " id=" & Chr(34) + "AutoNumber2" + Chr(34) + ">" + _
                        "<tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame1").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + DateText(dr.Item("ConfirmationDate")) + "</font></b>" + _
                        "</td>"

                    ' Each following block closes the previous table row and opens the next one.
                    ' The yellow, right-aligned cell is the caption taken from dsLanguage2, and
                    ' the left cell is the matching HtmlEncoded field of dr.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame3").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("TestTaken").ToString) + "</font></b>" + _
                        "</td>"

                    ' The caption column names do not follow the row order (Frame3 before Frame2
                    ' here). When reordering rows, move whole blocks so each caption stays with
                    ' its field.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame2").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("DoctorName").ToString) + "</font></b>" + _
                        "</td>"

                    ' Frame4 captions FirstSign; like the other value cells, it is bold at font
                    ' size 2.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame4").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("FirstSign").ToString) + "</font></b>" + _
                        "</td>"

                    ' Frame5 captions FirstPersonToKnow.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame5").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("FirstPersonToKnow").ToString) + "</font></b>" + _
                        "</td>"

                    ' The caption columns here are spelled label2 and label4 in lower case.
                    ' DataColumnCollection lookup falls back to a case-insensitive match, so they
                    ' find Label2 and Label4 unless the table has both spellings.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("label2").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("FirstPersonReaction").ToString) + "</font></b>" + _
                        "</td>"

                    ' Frame6 captions LaterPersons, the people told after the first person.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame6").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("LaterPersons").ToString) + "</font></b>" + _
                        "</td>"

                    ' This block ends the last row and closes the table for this pass.
                    strHTMLDocument = strHTMLDocument + _
                        "</tr><tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("label4").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " " + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("LaterPersonsReactions").ToString) + "</font></b>" + _
                        "</td>" + _
                        "</tr></table>"

                    ' The picture is emitted only when a web folder path is set, because the img
                    ' src is built from it. A DBNull ScanPicture gives "" through ToString and is
                    ' skipped, while any stored byte array gives a non-empty type name and passes.
                    If Not strHtmlFolderPath = "" Then
                        If Not dr.Item("ScanPicture").ToString = "" Then

                            ' This fetches the first row again, the same row dr already holds.
                            dr = dsIamPregnant.Tables("IamPregnant").Rows(0)
                            ' The column value is converted to a Byte array by late binding. A
                            ' non-binary value here throws InvalidCastException and ends the page
                            ' through the Catch.
                            bytes = dr.Item("ScanPicture")
                            ' The stream wraps the stored bytes so GDI+ can decode them as an
                            ' image.
                            mstream = New System.IO.MemoryStream(bytes)

                            ' The decoded image is shown in Picture2 first; the bitmap created
                            ' next replaces it.
                            img = Drawing.Image.FromStream(mstream)
                            Picture2.Image = img

                            ' A second Bitmap is decoded from the same stream before the stream is
                            ' closed, and Picture2 ends up showing this bitmap.
                            bm = New Drawing.Bitmap(mstream)
                            mstream.Close()

                            Picture2.Image = bm
                            Picture2.Refresh()

                            ' Picture2.Image is saved after StretchSourcePictureFromPicture has
                            ' run on the bitmap and the box. Image.Save with only a path keeps the
                            ' image's own format, so the .jpg name does not choose the encoder.
                            StretchSourcePictureFromPicture(bm, Picture2)
                            ' The save uses Path.Combine and the delete below uses m_Path + "\".
                            ' Both name the same file only while m_Path has no trailing backslash,
                            ' so keep the two forms in step.
                            Picture2.Image.Save(System.IO.Path.Combine(m_Path, "Scan_Picture.jpg"))

                            ' The upload gets the bare file name, and the local copy is deleted as
                            ' soon as the call returns. Each pass reuses the name
                            ' Scan_Picture.jpg, so a later pass overwrites the earlier picture
                            ' both locally and by name on upload.
                            UploadFTPFile("Scan_Picture.jpg")
                            System.IO.File.Delete(m_Path + "\Scan_Picture.jpg")

                            ' This adds a caption cell (TabPage2) and an image cell that points at
                            ' the uploaded file under strHtmlFolderPath. The image is displayed at
                            ' a fixed 200 by 210 pixels whatever its real size.
                            strHTMLDocument = strHTMLDocument + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage2").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td><img src=" + _
                        strHtmlFolderPath + "Scan_Picture.jpg" + _
                        " width=" & Chr(34) & "200" & Chr(34) + " height=" & Chr(34) & "210" + Chr(34) + "></td></tr>"

                        End If
                    End If
                Next

                ' Releases the row reference once all passes are done.
                dr = Nothing

            End If


            ' The home link points at <folder><child>_index.html. Its caption comes from
            ' dsLanguage, not dsLanguage2, so both language sets must be loaded. The child name
            ' goes into the href unencoded.
            strHTMLDocument = strHTMLDocument + "<br><br><font size=" & Chr(34) + "3" + Chr(34) + "><a href=" + _
                        strHtmlFolderPath + strChildName + "_index.html>" + _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + _
                        "</a></font>"

            ' Closes the document; nothing else is appended after this.
            strHTMLDocument = strHTMLDocument + "</body></html>"

            ' The local file name is the raw child name plus a fixed suffix, so characters not
            ' allowed in file names make FileOpen throw.
            strDocumentName = m_Path + "\" & strChildName + "_I_Am_Pregnant.html"
            ' OpenMode.Output creates the file or overwrites an existing one. The fixed file
            ' number 1 means no other file may be open on number 1 while this runs.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' PrintLine writes the whole page as one line followed by a line break.
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' Only the file name is passed to the upload, matching the name used when the file was
            ' written under m_Path.
            strName = strChildName + "_I_Am_Pregnant.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Debug.Print is compiled only in debug builds, so in a release build a failure here
            ' leaves no trace and the page is simply not produced.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLIAmPregant")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the pregnancy check-up page: a header row of eight captions, then one table row per
    ''' PregnancyControl record, saved as &lt;child&gt;_Pregnancy_Control.html and uploaded.
    ''' </summary>
    Private Sub WriteHTMLPregnancyControl()
        Dim i As Integer
        Dim dr As DataRow

        ' As in the other page writers, any exception skips writing and uploading this page.
        Try
            ' The page header is the same as on the other pages except for the title.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) + "Content-Type" + Chr(34) + " content=" & Chr(34) + "text/html; charset=windows-1252" + Chr(34) + "><title>Pregnancy Control</title></head><body bgcolor=#C0C0C0></head><body>"
            ' The same mother address block is built from row 0 of MyRecord, with each field
            ' HtmlEncoded.
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) + "3" + Chr(34) + "><p align=" & Chr(34) + "left" + Chr(34) + ">" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) + _
                "<br></font></p><hr><br>"

            ' The table and its rows are written only when SelectPregnancyControl returns True.
            ' The closing </table> is appended after this If either way.
            If SelectPregnancyControl() Then

                ' The eight caption cells Label1 to Label8 must match the order of the data cells
                ' below: date, midwife, results, midwife comments, weight, tummy, questions and
                ' own notes.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) + "left" + Chr(34) + "><b><font size=" & Chr(34) + "3" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(strChildName) + " - " + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + _
                        "</font></b></p>" + _
                        "<table border=" & Chr(34) + "1" + Chr(34) + " cellpadding=" & Chr(34) + "0" + Chr(34) + " cellspacing=" & Chr(34) + "0" + Chr(34) + " style=" & Chr(34) + "border-collapse: collapse" + Chr(34) + " bordercolor=" & Chr(34) + "#111111" + Chr(34) + " width=" & Chr(34) + "100%" + Chr(34) + " id=" & Chr(34) + "AutoNumber2" + Chr(34) + ">" + _
                        "<tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                        "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString + "</font></b>" + _
                        "</td>" + _
                        "</tr>"


                ' Rows(0) throws on an empty table, which ends the page through the Catch even
                ' though the loop below would simply not run.
                dr = dsPregnancyControl.Tables("PregnancyControl").Rows(0)

                ' Writes one table row per check-up, in the order the rows sit in the table.
                For i = 0 To dsPregnancyControl.Tables("PregnancyControl").Rows.Count - 1
                    dr = dsPregnancyControl.Tables("PregnancyControl").Rows(i)
                    ' ControlDate is shown as a culture-dependent short date, and a DBNull date
                    ' makes CDate throw and drop the whole page. Weight and tummy are joined to
                    ' their unit with a space: MyWeight 68.5 and MyWeightDim "kg" give "68.5 kg".
                    ' An empty unit leaves a trailing space.
                    strHTMLDocument = strHTMLDocument + _
                    "<tr>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        CDate(dr.Item("ControlDate")).ToShortDateString + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("MidwifeName").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                         "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("Results").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("MidwifeComments").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("MyWeight").ToString) + " " + System.Net.WebUtility.HtmlEncode(dr.Item("MyWeightDim").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "right" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("MyTommy").ToString) + " " + System.Net.WebUtility.HtmlEncode(dr.Item("MyTommyDim").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                         "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("Questions").ToString) + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(dr.Item("OwnNotes").ToString) + _
                        "</font></td>" + _
                    "</tr>"
                Next

                ' Releases the row reference after the loop.
                dr = Nothing

            End If

            ' The table is closed here, outside the If, followed by the home link built the same
            ' way as on the other pages.
            strHTMLDocument = strHTMLDocument + _
                "</table>" + _
                "<br><br><font size=" & Chr(34) + "3" + Chr(34) + "><a href=" + _
                        strHtmlFolderPath + strChildName + "_index.html>" + _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + _
                        "</a></font>"
            ' Ends the document.
            strHTMLDocument = strHTMLDocument + "</body></html>"

            ' The local file name is <child>_Pregnancy_Control.html under m_Path; an existing file
            ' is overwritten.
            strDocumentName = m_Path + "\" & strChildName + "_Pregnancy_Control.html"
            ' File number 1 is reused by every page writer, which works because each one closes it
            ' before the next opens it.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Pregnancy_Control.html"
            ' Uploads the page by bare file name; the local copy is kept.
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Reported only to the debug output with the method name appended.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLPregnancyControl")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the pregnancy notes page: a two-column table of date and note per PregnancyNotes row,
    ''' saved as &lt;child&gt;_Pregnancy_Notes.html and uploaded.
    ''' </summary>
    Private Sub WriteHTMLPregnancyNotes()
        Dim i As Integer
        Dim dr As DataRow

        ' Any exception skips the rest of the page, including the write and the upload.
        Try
            ' This is the same page header as the other writers, with the title Pregnancy Notes.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) + "Content-Type" + Chr(34) + " content=" & Chr(34) + "text/html; charset=windows-1252" + Chr(34) + "><title>Pregnancy Notes</title></head><body bgcolor=#C0C0C0></head><body>"
            ' The same mother address block, read from row 0 of MyRecord.
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) + "3" + Chr(34) + "><p align=" & Chr(34) + "left" + Chr(34) + ">" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) + _
                "<br></font></p><hr><br>"

            ' The notes table is written only when SelectNotes returns True.
            If SelectNotes() Then

                ' The date column is captioned by Label7 and the note column by Label6, in that
                ' order.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) + "left" + Chr(34) + "><b><font size=" & Chr(34) + "3" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(strChildName) + " - " + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + _
                        "</font></b></p>" + _
                        "<table border=" & Chr(34) + "1" + Chr(34) + " cellpadding=" & Chr(34) + "0" + Chr(34) + " cellspacing=" & Chr(34) + "0" + Chr(34) + " style=" & Chr(34) + "border-collapse: collapse" + Chr(34) + " bordercolor=" & Chr(34) + "#111111" + Chr(34) + " width=" & Chr(34) + "100%" + Chr(34) + " id=" & Chr(34) + "AutoNumber2" + Chr(34) + ">" + _
                        "<tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString + "</font></b>" + _
                        "</td></tr>"

                ' An empty PregnancyNotes table makes this Rows(0) read throw before the loop.
                dr = dsPregnancyNotes.Tables("PregnancyNotes").Rows(0)

                ' Writes one row per note, in table order.
                For i = 0 To dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count - 1
                    dr = dsPregnancyNotes.Tables("PregnancyNotes").Rows(i)
                    ' NoteDate goes through CDate and ToShortDateString, so it follows the current
                    ' culture and throws on DBNull. The note text is HtmlEncoded.
                    strHTMLDocument = strHTMLDocument + "<tr>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + CDate(dr.Item("NoteDate")).ToShortDateString + _
                        "</font></td>" + _
                    "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                        "<font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("PregnancyNote").ToString) + _
                        "</font></td>" + _
                    "</tr>"
                Next

                ' Releases the row reference.
                dr = Nothing

            End If

            ' Closes the table and adds the home link captioned from dsLanguage.
            strHTMLDocument = strHTMLDocument + "</table><br><br><font size=" & Chr(34) + "3" + Chr(34) + "><a href=" + _
                        strHtmlFolderPath + strChildName + "_index.html>" + _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + _
                        "</a></font>"
            ' Ends the document.
            strHTMLDocument = strHTMLDocument + "</table></body></html>"

            ' The local file is <child>_Pregnancy_Notes.html under m_Path, overwritten if present.
            strDocumentName = m_Path + "\" & strChildName + "_Pregnancy_Notes.html"
            ' Opens the file on the shared file number 1 in Output mode.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Pregnancy_Notes.html"
            ' Uploads by bare file name after the file has been closed.
            UploadFTPFile(strName)


        Catch ex As Exception
            ' Reported only through Debug.Print, which does nothing in release builds.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLPregnancyNotes")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the antenatal classes page: a two-column table of class date and notes per
    ''' AntenatalClasses row, saved as &lt;child&gt;_Antenatal_Classes.html and uploaded.
    ''' </summary>
    Private Sub WriteHTMLAntenatal()
        Dim i As Integer
        Dim dr As DataRow

        ' Any exception skips the rest of the page.
        Try
            ' This is the same page header as the other writers, with the title Antenatal Classes.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) + "Content-Type" + Chr(34) + " content=" & Chr(34) + "text/html; charset=windows-1252" + Chr(34) + "><title>Antenatal Classes</title></head><body bgcolor=#C0C0C0></head><body>"
            ' The same mother address block, read from row 0 of MyRecord.
            strHTMLDocument = strHTMLDocument + "<font size=" & Chr(34) + "3" + Chr(34) + "><p align=" & Chr(34) + "left" + Chr(34) + ">" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString) + " " + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString) + "<br>" + _
                System.Net.WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString) + _
                "<br></font></p><hr><br>"


            ' The classes table is written only when SelectAntenatalChild returns True.
            If SelectAntenatalChild() Then

                ' Captions come from Label2 (date column) and Label3 (notes column) of
                ' dsLanguage2.
                strHTMLDocument = strHTMLDocument & "<p align=" & Chr(34) + "left" + Chr(34) + "><b><font size=" & Chr(34) + "3" + Chr(34) + ">" + _
                        System.Net.WebUtility.HtmlEncode(strChildName) + " - " + _
                        dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + _
                        "</font></b></p>" + _
                        "<table border=" & Chr(34) + "1" + Chr(34) + " cellpadding=" & Chr(34) + "0" + Chr(34) + " cellspacing=" & Chr(34) + "0" + Chr(34) + " style=" & Chr(34) + "border-collapse: collapse" + Chr(34) + " bordercolor=" & Chr(34) + "#111111" + Chr(34) + " width=" & Chr(34) + "100%" + Chr(34) + " id=" & Chr(34) + "AutoNumber2" + Chr(34) + ">" + _
                                            "<tr>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + "</font></b>" + _
                        "</td>" + _
                        "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " bgcolor=" & Chr(34) + "#FFFF00" + Chr(34) + ">" + _
                            "<b><font size=" & Chr(34) + "2" + Chr(34) + ">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + "</font></b>" + _
                        "</td></tr>"


                ' An empty AntenatalClasses table makes this Rows(0) read throw before the loop.
                dr = dsAntenatalClasses.Tables("AntenatalClasses").Rows(0)

                ' Writes one row per class, in table order.
                For i = 0 To dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count - 1
                    dr = dsAntenatalClasses.Tables("AntenatalClasses").Rows(i)
                    ' AntenatalDate is shown as a culture-dependent short date and throws on
                    ' DBNull. AntenatalNotes is HtmlEncoded.
                    strHTMLDocument = strHTMLDocument + "<tr>" + _
                "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "center" + Chr(34) + " >" + _
                    "<font size=" & Chr(34) + "2" + Chr(34) + ">" + CDate(dr.Item("AntenatalDate")).ToShortDateString + _
                    "</font></td>" + _
                "<td width=" & Chr(34) + "7%" + Chr(34) + " align=" & Chr(34) + "left" + Chr(34) + " >" + _
                    "<font size=" & Chr(34) + "2" + Chr(34) + ">" + System.Net.WebUtility.HtmlEncode(dr.Item("AntenatalNotes").ToString) + _
                    "</font></td>" + _
                "</tr>"
                Next

                ' Releases the row reference.
                dr = Nothing

            End If

            ' Closes the table and adds the home link to the child's index page.
            strHTMLDocument = strHTMLDocument + "</table><br><br><font size=" & Chr(34) + "3" + Chr(34) + "><a href=" + _
                        strHtmlFolderPath + strChildName + "_index.html>" + _
                        dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + _
                        "</a></font>"
            ' Ends the document.
            strHTMLDocument = strHTMLDocument + "</body></html>"
            ' The local file is <child>_Antenatal_Classes.html under m_Path.
            strDocumentName = m_Path + "\" & strChildName + "_Antenatal_Classes.html"
            ' Output mode overwrites any earlier copy of the page.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Antenatal_Classes.html"
            ' Uploads the page by bare file name; the local copy stays under m_Path.
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Reported only to the debug output with the method name.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLAntenatal")
        End Try
    End Sub

End Class
