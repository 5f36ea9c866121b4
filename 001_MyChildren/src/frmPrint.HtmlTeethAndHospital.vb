' Builds two HTML pages about a child, a teeth record and a record of coming home from the
' hospital, from rows already loaded into form-level data sets. Each builder writes its page into
' m_Path, passes the file name to UploadFTPFile, calls DeleteHtmlFiles, and starts a process on
' strHtmlFolderPath plus the file name. Both pages begin with the same block: the mother's name
' and address from the first MyRecord row, then a title and a two-column table. Left cells come
' from the first Language row and right cells from the first data row. Stored pictures are decoded
' from byte columns, shown in a picture box, saved under a fixed file name, passed to
' UploadFTPFile, deleted locally and linked into the page. The shared strings strHTMLDocument,
' strDocumentName and strName are overwritten by each call, and each builder sets its data set to
' Nothing at the end.
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Data.SqlTypes

Imports System.Data.SqlClient


Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    'strings used in printing and html file creating 


    Public Sub WriteHTMLTeeth()

        ' proStart is only created after the file has been written and handed on, so if an earlier
        ' step throws, no page is opened.
        Dim proStart As Process
        Try
            ' The charset in the meta tag is taken from Encoding.Default.WebName, so the page
            ' declares the system's default encoding instead of a fixed one.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
            "<title>My Teeth</title></head><body bgcolor=#C0C0C0></head><body>"


            ' Every header field is read from row 0 of MyRecord. If that table has no rows, this
            ' line throws and the Catch shows the message. Values are inserted as raw text, so any
            ' markup characters in them are interpreted by the browser.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"

            ' The heading joins strChildName and the Language "Form" caption with " - ". Head1 and
            ' Head2 become the two column headings.
            strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & _
                                       "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                       "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Head1").ToString & "</font></b></td>" & _
                                       "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Head2").ToString & "</font></b></td><tr>"
            ' Every tooth value is read from row 0 of the Teeth table, so only the first row is
            ' printed.
            With dsTeeth.Tables("Teeth").Rows(0)
                ' Each pair of rows puts Label1_N on the left and column "Teeth(N+1)" on the
                ' right. For example, Label1_0 goes with Teeth(1) and Label1_19 goes with
                ' Teeth(20). A LowerTeeth heading comes before the first ten pairs and an
                ' UpperTeeth heading before the last ten. ToString turns DBNull into an empty
                ' string, so an unrecorded value gives an empty cell.
                strHTMLDocument = strHTMLDocument & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("LowerTeeth").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_0").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(1)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(2)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(3)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(4)").ToString & "</font></b></td></tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(5)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_5").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(6)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_6").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(7)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_7").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(8)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_8").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(9)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_9").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(10)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("UpperTeeth").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_10").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(11)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_11").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(12)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_12").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(13)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_13").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(14)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_14").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(15)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_15").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(16)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_16").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(17)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_17").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(18)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_18").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(19)").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1_19").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("Teeth(20)").ToString & "</font></b></td></tr>"

                'handle teeth picture  
                If strHtmlFolderPath <> "" Then
                    ' The picture is only processed when strHtmlFolderPath is not empty, because
                    ' the page can only refer to the image through that folder. The Nothing and
                    ' DBNull checks skip rows that have no stored picture.
                    If (Not .Item("TeethPic") Is Nothing) AndAlso Not IsDBNull(.Item("TeethPic")) Then

                        ' The assignment expects the column to hold a byte array. Any other type
                        ' throws, and the failure ends in the Catch.
                        Dim TeethImageBytes As Byte() = .Item("TeethPic")
                        Dim stream As New System.IO.MemoryStream(TeethImageBytes)
                        ' Image.FromStream needs its stream to stay open while the image is used.
                        ' The Bitmap copy made below is what lets the stream be closed.
                        Dim img As Image = Image.FromStream(stream)
                        ' The previous image is disposed before it is replaced, which releases its
                        ' GDI handle.
                        If Picture2.Image IsNot Nothing Then Picture2.Image.Dispose()
                        Picture2.Image = img

                        ' New Bitmap(img) copies the pixels into a bitmap that does not depend on
                        ' the stream. After this, stream.Close and img.Dispose do not affect what
                        ' is displayed.
                        Dim bit As Bitmap = New Bitmap(img)
                        stream.Close()

                        ' The picture box is switched to the copy before img is disposed, so it
                        ' never holds a disposed image.
                        Picture2.Image = bit
                        img.Dispose()
                        Picture2.Refresh()

                        ' The file saved on the next line is taken from Picture2.Image after this
                        ' call, not from bit directly.
                        StretchSourcePictureFromPicture(bit, Picture2)
                        ' The name is fixed, so each run overwrites the same file in m_Path.
                        Picture2.Image.Save(IO.Path.Combine(m_Path, "baby_teeth.bmp"))
                        UploadFTPFile("baby_teeth.bmp")
                        ' The local copy is removed once UploadFTPFile returns. From then on, the
                        ' page refers to the image only through strHtmlFolderPath.
                        System.IO.File.Delete(m_Path & "\" & "baby_teeth.bmp")


                        ' This row is only added when a picture exists. The src is
                        ' strHtmlFolderPath followed directly by the file name, so the folder
                        ' value must end with a "/" separator. The width and height are fixed at
                        ' 200 by 210 whatever the picture's proportions.
                        strHTMLDocument = strHTMLDocument & _
                        "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2""></font></b></td>" & _
                        "<td><img src=" & strHtmlFolderPath & "baby_teeth.bmp width=""200"" height=""210""></td></tr>"


                    End If
                End If
            End With
            ' The closing tags are appended after all rows, including the optional picture row.
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' For a child name of "Kid", the file becomes m_Path\Kid_My_Teeth.html.
            strDocumentName = m_Path & "\" & strChildName & "_My_Teeth.html"

            ' OpenMode.Output creates the file or empties an existing one. The call uses the fixed
            ' file number 1, so it cannot run while another file is open under that number.
            FileOpen(FileNumber:=1, FileName:=strDocumentName, Mode:=OpenMode.Output, Access:=OpenAccess.Default)
            ' The whole document is written as one line, followed by a line break.
            PrintLine(1, strHTMLDocument)
            FileClose(1)


            'handle command to open web browser
            strName = strChildName & "_My_Teeth.html"
            ' Only the bare file name is passed. It is the same name the process below appends to
            ' strHtmlFolderPath.
            UploadFTPFile(strName)
            ' DeleteHtmlFiles receives only the page suffix, not the child-specific file name.
            DeleteHtmlFiles("_My_Teeth.html")
            ' On the .NET Framework, ProcessStartInfo uses the shell by default, so a page path or
            ' URL opens in the associated browser.
            proStart = New Process()
            proStart.StartInfo.FileName = strHtmlFolderPath & strChildName & "_My_Teeth.html"
            ' Process.Start throws if the target cannot be opened. The error is then reported by
            ' the Catch, even though the file was already written.
            proStart.Start()

            ' The teeth data set is released here. A later call needs dsTeeth loaded again,
            ' otherwise it fails inside the Try and the error message appears.
            dsTeeth.Dispose()
            dsTeeth = Nothing

        Catch ex As Exception
            ' Every failure ends here. It is written to debug output and shown to the user, so
            ' the user learns that the page was not built, uploaded or opened.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Uploads the local file at strPicturePath to FtpFolderPath followed by strPictureName. The
    ''' folder and the credentials are read from row 0 of MyRecord. It returns True on success. On
    ''' any failure it shows the error and returns False instead of throwing.
    ''' </summary>
    Function UploadPicture(ByVal strPictureName As String, ByVal strPicturePath As String) As Boolean


        Try
            ' FtpFolderPath is concatenated directly with the name, so it must end with "/". The
            ' True argument shows the progress dialog, and 1000 is the connection timeout in
            ' milliseconds.
            My.Computer.Network.UploadFile(strPicturePath, dsMyRec.Tables("MyRecord").Rows(0)("FtpFolderPath").ToString & strPictureName, dsMyRec.Tables("MyRecord").Rows(0)("UserName").ToString, dsMyRec.Tables("MyRecord").Rows(0)("PassWord").ToString, True, 1000)
            Return True
        Catch
            ' Inside a Catch, Visual Basic fills the Err object from the caught exception, so
            ' Err.Description holds its message.
            MsgBox(Err.Description)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the hospital page the same way WriteHTMLTeeth builds the teeth page: header, table
    ''' rows, optional pictures, file, hand-off and browser start.
    ''' </summary>
    Public Sub WriteHTMLHospital()

        Dim proStart As Process
        Try

            ' This uses the same charset rule as the teeth page, so the declared encoding follows
            ' the system default.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
             "<title>From The Hospital</title></head><body bgcolor=#C0C0C0></head><body>"


            ' Row 0 of MyRecord supplies the header, exactly as on the teeth page. An empty table
            ' sends control to the Catch.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"

            ' All hospital values are read from row 0 of the Hospital table.
            With dsHospital.Tables("Hospital").Rows(0)

                ' The rows pair Frame1 with DiaryNotes, Frame2 with AcquaintanceNote, Label1 with
                ' LeftHospitalDate, Label2 with LeftHospitalHour, Label3 with DrivenBy and Label4
                ' with OurCar. CDate throws on DBNull, so an empty date or hour stops the whole
                ' page. Dates and times are formatted by the current culture's short patterns.
                strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & _
                                           "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                           "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Frame1").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("DiaryNotes").ToString & "</font></b></td><tr>" & _
                                           "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Frame2").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("AcquaintanceNote").ToString & "</font></b></td><tr>" & _
                                           "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & CDate(.Item("LeftHospitalDate")).ToShortDateString & "</font></b></td><tr>" & _
                                           "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & CDate(.Item("LeftHospitalHour")).ToShortTimeString & "</font></b></td></tr>" & _
                                           "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("DrivenBy").ToString & "</font></b></td><tr>" & _
                                           "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & _
                                           "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("OurCar").ToString & "</font></b></td><tr>"
                ' This block runs whenever the column holds data, whether or not strHtmlFolderPath
                ' is set.
                If (Not .Item("OurCarPic") Is Nothing) AndAlso Not IsDBNull(.Item("OurCarPic")) Then
                    Dim TeethImageBytes As Byte() = .Item("OurCarPic")
                    Dim stream As New System.IO.MemoryStream(TeethImageBytes)
                    ' The stream must stay open until the Bitmap copy below is made.
                    Dim img As Image = Image.FromStream(stream)
                    Picture1.Image = img


                    ' This copy no longer depends on the stream, so the stream can be closed on
                    ' the next line.
                    Dim bit As Bitmap = New Bitmap(img)
                    stream.Close()

                    Picture1.Image = bit
                    Picture1.Refresh()

                    ' The saved file is taken from Picture1.Image after this call.
                    StretchSourcePictureFromPicture(bit, Picture1)
                    ' The car picture is written under the fixed name OurCarPic.jpg in m_Path, so
                    ' each run replaces it.
                    Picture1.Image.Save(IO.Path.Combine(m_Path, "OurCarPic.jpg"))
                    UploadFTPFile("OurCarPic.jpg")
                    System.IO.File.Delete(m_Path & "\" & "OurCarPic.jpg")
                    ' Picture1 is cleared because the hospital picture block below reuses the same
                    ' box.
                    Picture1.Image = Nothing

                    ' The Label5 caption sits beside the car image. The image link follows the
                    ' same folder-plus-name rule as the teeth picture.
                    strHTMLDocument = strHTMLDocument & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString & "</font></b></td>" & _
                    "<td><img src=" & strHtmlFolderPath & "OurCarPic.jpg width=""200"" height=""210""></td></tr>"
                End If

                ' The hospital picture follows the same steps as the car picture, with its own
                ' file name and the Label13 caption.
                If (Not .Item("HospitalPic") Is Nothing) AndAlso Not IsDBNull(.Item("HospitalPic")) Then

                    Dim TeethImageBytes As Byte() = .Item("HospitalPic")
                    Dim stream As New System.IO.MemoryStream(TeethImageBytes)
                    ' As above, the stream has to stay open until the Bitmap copy exists.
                    Dim img As Image = Image.FromStream(stream)
                    Picture1.Image = img

                    Dim bit As Bitmap = New Bitmap(img)
                    stream.Close()

                    Picture1.Image = bit
                    Picture1.Refresh()

                    StretchSourcePictureFromPicture(bit, Picture1)
                    ' Written as HospitalPic.jpg, so a second run overwrites the file from the
                    ' first.
                    Picture1.Image.Save(IO.Path.Combine(m_Path, "HospitalPic.jpg"))
                    UploadFTPFile("HospitalPic.jpg")
                    System.IO.File.Delete(m_Path & "\" & "HospitalPic.jpg")
                    ' The box is emptied after the save, so Picture1 keeps no image once the page
                    ' is built.
                    Picture1.Image = Nothing

                    strHTMLDocument = strHTMLDocument & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label13").ToString & "</font></b></td>" & _
                    "<td><img src=" & strHtmlFolderPath & "HospitalPic.jpg width=""200"" height=""210""></td></tr>"
                End If


                ' Frame4 acts as a section heading with an empty value cell. Label6 to Label11
                ' follow. CameHomeTime and FirstNightSleptAt pass through CDate and are shown as
                ' short times, so a DBNull in either sends control to the Catch.
                strHTMLDocument = strHTMLDocument & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Frame4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label6").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("OurAddress").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label7").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & CDate(.Item("CameHomeTime")).ToShortTimeString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label8").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("WasMetBy").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label9").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & CDate(.Item("FirstNightSleptAt")).ToShortTimeString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label10").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("WokeNoOfTimes").ToString & "</font></b></td><tr>" & _
                    "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label11").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""left"" ><b><font size=""2"">" & .Item("FirstToVisit").ToString & "</font></b></td></tr>"

            End With

            ' The closing tags come after the last table row.
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' For a child name of "Kid", the file becomes m_Path\Kid_From_Hospital.html.
            strDocumentName = m_Path & "\" & strChildName & "_From_Hospital.html"

            ' File number 1 is reused here, just as in WriteHTMLTeeth.
            FileOpen(FileNumber:=1, FileName:=strDocumentName, Mode:=OpenMode.Output, Access:=OpenAccess.Default)
            PrintLine(1, strHTMLDocument)
            FileClose(1)


            'handle command to open web browser
            strName = strChildName & "_From_Hospital.html"
            ' The bare file name is used, matching the name the browser opens under
            ' strHtmlFolderPath.
            UploadFTPFile(strName)
            ' DeleteHtmlFiles receives only this page's suffix.
            DeleteHtmlFiles("_From_Hospital.html")
            proStart = New Process()
            proStart.StartInfo.FileName = strHtmlFolderPath & strChildName & "_From_Hospital.html"
            ' The browser starts only after the file has been written and handed on.
            proStart.Start()

            ' dsHospital is released here. A later call fails at the With line with a null
            ' reference unless the data set is loaded again first, and that failure is then shown
            ' to the user.
            dsHospital.Dispose()
            dsHospital = Nothing
        Catch ex As Exception
            ' Failures are printed to debug output and shown to the user, so the user can tell
            ' the page was not made.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            ' Any error, including a CDate failure on an empty field, stops the page and is shown
            ' as a message.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
