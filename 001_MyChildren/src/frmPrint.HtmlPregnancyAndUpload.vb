' Builds three HTML pages (a pregnancy record, a list of reminders and a record of the time of
' birth) from DataSets that are already loaded, and writes each one to a local file under m_Path.
' Each page is then uploaded by FTP to the folder in the chosen child's BookSetUp row, and its
' copy is opened under strHtmlFolderPath. The page writers share strHTMLDocument, strDocumentName,
' strName, strChildName and the dsMyRec and dsLanguage rows. A writer must close its local file
' before calling UploadFTPFile, because that method reads the file back from disk; UploadFTPFile
' first has CheckIfFileExist delete any remote file of the same name. Each writer disposes its
' page DataSet and sets it to Nothing at the end, so that DataSet must be loaded again before the
' next call.
Imports System.Resources
Imports System.IO
Imports System.Net
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Microsoft.Win32

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs row 0 in dsMyRec "MyRecord", dsLanguage "Language" and dsIamPregnant "IamPregnant". If
    ''' any of them is missing, the exception is caught below and no page is written, uploaded or
    ''' opened.
    ''' </summary>
    Public Sub WriteHTMLIamPregnant()

        Try

            ' The meta charset is set to the web name of the machine's default encoding, so the
            ' browser decodes the page with that code page.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                     "<title>I am pregnant</title></head><body bgcolor=#C0C0C0></head><body>"

            ' The mother's address block comes from row 0 of MyRecord. ToString turns DBNull into
            ' an empty string, so a missing field leaves an empty line rather than an error.
            strHTMLDocument &= "<font size=""3""><p align=""left"">" & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
            "<br></font></p><hr><br>"

            ' Only the first IamPregnant row is printed; any further rows are ignored.
            With dsIamPregnant.Tables("IamPregnant").Rows(0)

                ' Each table row pairs a label from Language row 0 (Frame1 to Frame6, label2,
                ' label4) with a value from the pregnancy row, so the labels follow the loaded
                ' language. ConfirmationDate goes through DateText, and the other values go
                ' through ToString, which gives an empty cell for DBNull.
                strHTMLDocument &= "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & _
                "</font></b></p><table border=""2"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: " & _
                "collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                DateText(.Item("ConfirmationDate")) & "</font></b></td>" & _
                "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                .Item("TestTaken").ToString & "</font></b></td>" & _
                "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                .Item("DoctorName").ToString & "</font></b></td>" & _
                "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                 .Item("FirstSign").ToString & "</font></b></td>" & _
                 "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                    .Item("FirstPersonToKnow").ToString & "</font></b></td>" & _
                    "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("label2").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                        .Item("FirstPersonReaction").ToString & "</font></b></td>" & _
                         "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("Frame6").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                            .Item("LaterPersons").ToString & "</font></b></td>" & _
                             "</tr><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                dsLanguage.Tables("Language").Rows(0).Item("label4").ToString & _
                "</font></b></td><td width=""7%"" align=""left"" <b><font size=""2"">" & _
                                .Item("LaterPersonsReactions").ToString & "</font></b></td>" & _
                                      "</tr></table>"

                ' The picture is handled only when a web folder path is set, because its img src
                ' is built from strHtmlFolderPath.
                If strHtmlFolderPath <> "" Then

                    ' The column is checked for both Nothing and DBNull before it is cast to a
                    ' byte array, since a row with no scan holds DBNull.
                    If .Item("ScanPicture") IsNot Nothing AndAlso Not IsDBNull(.Item("ScanPicture")) Then

                        ' The bytes are decoded through a MemoryStream. Copying the result into a
                        ' new Bitmap before the stream is closed gives an image that no longer
                        ' depends on that stream.
                        Dim byt1 As Byte() = .Item("ScanPicture")
                        Dim mem1 As System.IO.MemoryStream = New System.IO.MemoryStream(byt1)
                        Picture2.Image = Image.FromStream(mem1)
                        Dim SourceImage As Bitmap = New Bitmap(Picture2.Image)

                        mem1.Close()

                        Picture2.Image = SourceImage
                        Picture2.Refresh()

                        StretchSourcePictureFromPicture(SourceImage, Me.Picture1)

                        ' The image is saved under the fixed name Scan_Picture.jpg, uploaded from
                        ' m_Path, and then deleted locally. The remote name is the same for every
                        ' child, so each run replaces the remote copy.
                        Call Picture2.Image.Save(IO.Path.Combine(m_Path, "Scan_Picture.jpg"))
                        Call UploadFTPFile("Scan_Picture.jpg")
                        IO.File.Delete(m_Path & "\Scan_Picture.jpg")

                        ' The label for the picture cell comes from the TabPage2 column. The
                        ' browser scales the image to 200 by 210.
                        strHTMLDocument &= "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("TabPage2").ToString & _
                                          "</font></b></td><td><img src=" & strHtmlFolderPath & "Scan_Picture.jpg" & _
                                          " width=""200"" height=""210""></td></tr>"

                    End If

                End If

            End With

            strHTMLDocument &= "</body></html>"

            ' For example, a child named Anna gives m_Path & "\Anna_I_Am_Pregnant.html". The
            ' matching remote and web names below use the same suffix.
            strDocumentName = m_Path & "\" & strChildName & "_I_Am_Pregnant.html"

            ' File number 1 is opened in Output mode, which replaces any earlier file. FileClose
            ' must run before the upload so that ReadAllBytes sees the whole page.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            '--->Upload File to ftp server
            strName = strChildName & "_I_Am_Pregnant.html"
            ' A failed upload shows a message box inside UploadFTPFile but returns normally, so
            ' this method still goes on to clean up and open the web copy.
            Call UploadFTPFile(strName)

            ' Only the name suffix is passed here, while the When I Was Born page deletes its
            ' local file directly.
            Call DeleteHtmlFiles("_I_Am_Pregnant.html")

            ' The page is opened from strHtmlFolderPath plus the file name, which is the uploaded
            ' copy and not the local file in m_Path.
            Dim prcHTML As New System.Diagnostics.Process
            prcHTML.StartInfo.FileName = strHtmlFolderPath & strChildName & "_I_Am_Pregnant.html"
            prcHTML.Start()

            ' After this line, dsIamPregnant is Nothing. A second call before it is reloaded fails
            ' at the With line, and that failure is only printed.
            dsIamPregnant.Dispose()
            dsIamPregnant = Nothing

        Catch ex As Exception
            ' Errors reach only the debug output, so the user gets no page and no message.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, this method sends an FTP DeleteFile command for the remote file. When no
    ''' such file exists, the server's error is caught and printed, so the upload that follows goes
    ''' ahead either way.
    ''' </summary>
    Private Sub CheckIfFileExist(ByVal strFileName As String)

        Try

            Dim strDestination As String
            ' If the child has no BookSetUp row, ChildBookSetUp returns Nothing and the
            ' NullReferenceException lands in the Catch.
            strDestination = ChildBookSetUp().Item("FtpFolderPath").ToString & _
                              strFileName

            'delete the file

            Dim request As FtpWebRequest
            request = FtpWebRequest.Create(strDestination)

            request.Method = WebRequestMethods.Ftp.DeleteFile
            ' GetResponse is what sends the delete command; the response is only closed.
            Dim response As FtpWebResponse = request.GetResponse()
            response.Close()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' The BookSetUp row of the chosen child (txtChild), or Nothing when the child has no book.
    ''' </summary>
    Private Function ChildBookSetUp() As DataRow
        ' ChildNo and the txtChild text are both compared as Long, and the first matching row is
        ' returned. Empty or non-numeric text in txtChild makes CLng throw, and that exception
        ' goes to the caller's Try.
        For Each drBook As DataRow In dsBookSetUp.Tables("BookSetUp").Rows
            If CLng(drBook.Item("ChildNo").ToString) = CLng(txtChild.Text) Then Return drBook
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the file from m_Path &amp; "\" &amp; strFileName, so the file must already be written
    ''' there before this call. Every failure is caught and shown here and nothing is returned, so
    ''' callers go on.
    ''' </summary>
    Public Sub UploadFTPFile(ByVal strFileName As String)

        Try

            ' Any remote copy is removed before the new bytes are sent.
            Call CheckIfFileExist(strFileName)

            Dim strSource As String = m_Path & "\" & strFileName

            ' The chosen child's book holds the FTP folder and its login.
            Dim drBook As DataRow = ChildBookSetUp()
            Dim strDestination As String
            ' No separator is added between the folder and the file name, so the stored
            ' FtpFolderPath needs its own trailing slash. A missing book row throws here and is
            ' reported by the Catch.
            strDestination = drBook.Item("FtpFolderPath").ToString & _
                            strFileName

            Dim objFtp As FtpWebRequest

            objFtp = FtpWebRequest.Create(strDestination)

            objFtp.Credentials = New NetworkCredential( _
                    drBook.Item("UserName").ToString, _
                    drBook.Item("PassWord").ToString)

            ' With KeepAlive off, the control connection is closed after this single upload.
            objFtp.KeepAlive = False

            ' No Proxy
            objFtp.Proxy = Nothing

            ' Method is to store a file
            objFtp.Method = Net.WebRequestMethods.Ftp.UploadFile

            ' ASCII or Binary data type?
            objFtp.UseBinary = True

            ' Load file and store in a byte array
            Dim arrFile() As Byte = System.IO.File.ReadAllBytes(strSource)

            ' Getting the request stream opens the data connection, and closing it finishes the
            ' transfer.
            Dim objStream As System.IO.Stream = objFtp.GetRequestStream
            objStream.Write(arrFile, 0, arrFile.Length)

            ' Tidy up
            objStream.Close()
            objStream.Dispose()

        Catch ex As Exception
            ' A failed upload is shown, as the file then is not in the web folder.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            ' One message box appears for each failed file, so a page with a picture can show two.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs row 0 of MyRecord and Language, and the "ToRember" table in dsToRember. If that table
    ''' has no rows, the page holds only the header row.
    ''' </summary>
    Private Sub WriteHTMLRember()

        Try

            ' The head is the same as on the pregnancy page, with its own title.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                     "<title>To Rember</title></head><body bgcolor=#C0C0C0></head><body>"

            ' Here the address block is centred, while the other two pages align it left.
            strHTMLDocument &= "<font size=""3""><p align=""center"">" & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
            dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
            "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
            "<br></font></p><hr><br>"

            ' The table opens with a yellow header row of three columns, labelled by Language
            ' columns Label3, Label1 and Label7 in the order date, purpose, text.
            strHTMLDocument &= "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                       dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & _
                       "</font></b></p><table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: " & _
                       "collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                       "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                        dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & _
                       "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                       dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString & _
                       "</font></b></td><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                       dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString & _
                       "</font></b></td></tr>"

            ' One table row is written for each reminder, in the order the rows sit in the
            ' DataTable.
            For i As Integer = 0 To dsToRember.Tables("ToRember").Rows.Count - 1

                With dsToRember.Tables("ToRember").Rows(i)

                    ' CDate on WhenToRember throws for DBNull or text that is not a date. That
                    ' ends the whole page in the Catch, and no file is written.
                    strHTMLDocument &= "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & _
                    CDate(.Item("WhenToRember")).ToShortDateString & _
                    "</font></td><td width=""7%"" align=""left"" ><font size=""2"">" & _
                    .Item("Purpose").ToString & "</font></td><td width=""7%"" align=""left"" ><font size=""2"">" & _
                    .Item("ToRemember").ToString & "</font></td></tr>"

                End With

            Next

            strHTMLDocument &= "</table></body></html>"

            ' Same naming scheme as the pregnancy page, here with the suffix _To_Remember.html.
            strDocumentName = m_Path & "\" & strChildName & "_To_Remember.html"

            ' The file is closed before the upload, because UploadFTPFile reads it from m_Path.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            '--->Upload File to ftp server
            strName = strChildName & "_To_Remember.html"
            ' Upload failures are shown inside UploadFTPFile, and this method carries on.
            Call UploadFTPFile(strName)

            Call DeleteHtmlFiles("_To_Remember.html")

            Dim prcHTML As New System.Diagnostics.Process
            ' This opens the web copy under strHtmlFolderPath, not the local file.
            prcHTML.StartInfo.FileName = strHtmlFolderPath & strChildName & "_To_Remember.html"
            prcHTML.Start()

            ' dsToRember is Nothing after this line and must be reloaded before the page is
            ' written again.
            dsToRember.Dispose()
            dsToRember = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Needs row 0 of MyRecord, Language and dsWhenBorn "WhenBorn". A missing row is caught and
    ''' only printed.
    ''' </summary>
    Public Sub WriteHTMLWhenIWasBorn()

        Try

            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                     "<title>When I Was Born</title></head><body bgcolor=#C0C0C0></head><body>"

            strHTMLDocument &= "<font size=""3""><p align=""left"">" & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & _
             "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & _
             "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
             dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & _
             "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & _
             "<br>" & dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
             "<br></font></p><hr><br>"

            ' Only the first WhenBorn row is used. Inside the block the row is also read through
            ' its full path, which names the same row.
            With dsWhenBorn.Tables("WhenBorn").Rows(0)

                ' The Frame1 to Frame5 labels start each group. The Frame2 and Frame3 rows are
                ' heading lines with an empty value cell. Prices go through PriceText and are
                ' followed by the Label5 unit text; petrol also adds "/" and CostPetrolim, and
                ' exchange rates put Label13 before the unit. The Frame5 row is left open here so
                ' the picture cell can complete it.
                strHTMLDocument &= "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                                   dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & _
                                          "</font></b></p><table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: " & _
                                          "collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                          "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          dsWhenBorn.Tables("WhenBorn").Rows(0).Item("NewsPapers").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("CostBread")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label26").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("CostMilk")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td></tr>" & _
                                          "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("CostNewspaper")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("CostPetrol")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & "/" & _
                                          dsWhenBorn.Tables("WhenBorn").Rows(0).Item("CostPetrolim").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("NormalWageHour")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label9").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("ExRateYen")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label13").ToString & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label10").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("ExRateMark")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label13").ToString & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label11").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("ExRateDollar")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label13").ToString & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label12").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          PriceText(dsWhenBorn.Tables("WhenBorn").Rows(0).Item("ExRateEuro")) & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label13").ToString & " " & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString & _
                                          "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                          dsWhenBorn.Tables("WhenBorn").Rows(0).Item("Fashions").ToString & _
                                          "</font></b></td><tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                          dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString & _
                                          "</font></b></td>"

                ' Unlike the pregnancy page, the picture is added even when strHtmlFolderPath is
                ' empty. In that case the img src holds only the file name.
                If .Item("FashionPic") IsNot Nothing AndAlso Not IsDBNull(.Item("FashionPic")) Then

                    ' The bytes are decoded through a MemoryStream and copied into a new Bitmap
                    ' before the stream is closed.
                    Dim byt1 As Byte() = .Item("FashionPic")
                    Dim mem1 As System.IO.MemoryStream = New System.IO.MemoryStream(byt1)
                    Picture1.Image = Image.FromStream(mem1)
                    Dim SourceImage As Bitmap = New Bitmap(Picture1.Image)

                    mem1.Close()

                    Me.Picture1.Image = SourceImage
                    Me.Picture1.Refresh()

                    StretchSourcePictureFromPicture(SourceImage, Me.Picture1)

                    ' The image is saved as FashionPic.jpg in m_Path, uploaded under that fixed
                    ' name and then deleted locally, so every child shares one remote picture
                    ' name.
                    Call Me.Picture1.Image.Save(IO.Path.Combine(m_Path, "FashionPic.jpg"))
                    Call UploadFTPFile("FashionPic.jpg")
                    IO.File.Delete(m_Path & "\FashionPic.jpg")

                    'Clear the picture box from the picture to not cause errors on next use
                    Me.Picture1.Image = Nothing

                    ' This cell and the closing tr finish the Frame5 row that the long string
                    ' above left open. Without a picture, that row has only its label cell.
                    strHTMLDocument &= "<td><img src=" & strHtmlFolderPath & "FashionPic.jpg" & _
                                          " width=""200"" height=""210""></td></tr>"

                End If

            End With

            strHTMLDocument &= "</body></html>"

            ' For example, a child named Anna gives m_Path & "\Anna_When_I_Was_Born.html".
            strDocumentName = m_Path & "\" & strChildName & "_When_I_Was_Born.html"

            ' File number 1 is reused, so another file opened as number 1 at the same time would
            ' clash here. It is closed before the upload reads it.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_When_I_Was_Born.html"
            Call UploadFTPFile(strName)

            ' The local page is deleted directly by its full path once the upload call returns,
            ' whether or not the upload succeeded.
            IO.File.Delete(strDocumentName)

            Dim prcHTML As New System.Diagnostics.Process
            ' This opens the web copy under strHtmlFolderPath. If the upload failed, the page
            ' opened may be an older one or none at all.
            prcHTML.StartInfo.FileName = strHtmlFolderPath & strChildName & "_When_I_Was_Born.html"
            prcHTML.Start()

            ' dsWhenBorn is Nothing after this line, so it must be loaded again before this page
            ' is written a second time.
            dsWhenBorn.Dispose()
            dsWhenBorn = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

End Class
