' Builds two HTML pages for one child, a baptism page and a page of first-time milestones, from
' datasets the form has already filled. Each page is assembled in strHTMLDocument, written under
' m_Path, passed by name to UploadFTPFile, removed locally through DeleteHtmlFiles and then opened
' from strHtmlFolderPath. Both pages start with the mother's contact block from the first MyRecord
' row and take their labels from the first Language row. The baptism page also writes stored
' picture bytes to image files through Picture2, handing each file to UploadFTPFile before its img
' tag is added. Each method disposes its own datasets on success, so these must be loaded again
' before the next call.
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.DirectoryServices
Imports System.DirectoryServices.AccountManagement

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces the baptism page in one pass: contact header, a label/value table from the first
    ''' Baptism row, an optional church picture, then one row per stored baptism picture, followed
    ''' by writing, handing off, local cleanup and opening the page. It needs dsMyRec, dsLanguage
    ''' and dsBaptism already filled. Any exception ends the whole run, so no partly written page is
    ''' opened.
    ''' </summary>
    Public Sub WriteHTMLBabtism()
        Try
            Dim BaptismRow As DataRow
            ' The Babtism/Bap variables serve the single church picture, and the Pic variables are
            ' reused for every row of the picture loop.
            Dim BabtismImage As Image
            Dim BapImage As Bitmap
            Dim ImageArray As Byte()
            Dim ImageStream As MemoryStream
            Dim ImageDate As String
            Dim i As Integer
            Dim PicImage As Image
            Dim PicBitmap As Bitmap
            Dim PicImageArray As Byte()
            Dim PicImageStream As MemoryStream
            Dim PicImageName As String

            ' Assigning rather than appending discards whatever page was built before. The
            ' declared charset is the name of the system default encoding.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                              "<title>The Babtism</title></head><body bgcolor=#C0C0C0></head><body>"

            ' ToString turns a DBNull field into an empty string, so a missing address part leaves
            ' a gap instead of failing. An empty MyRecord table throws, and the page is then
            ' abandoned.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""center"">" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
                            "<br></font></p><hr><br>"

            ' Only the first Baptism row is used. Any further rows are ignored.
            BaptismRow = dsBaptism.Tables("Baptism").Rows(0)
            ' A null BaptismDate makes CDate throw, and the whole page is then given up in the
            ' catch below; an empty BaptismTime leaves its cell empty. The Language columns used as labels carry the names of
            ' this form's controls (Label1, Frame2 and so on).
            strHTMLDocument = strHTMLDocument & _
                                                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & "</font></b></p>" & _
                                                "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                                "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                CDate(BaptismRow.Item("BaptismDate")).ToShortDateString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                TimeText(BaptismRow.Item("BaptismTime")) & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("BaptismWhere").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("BaptismMinisterName").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("GodFatherGodMother").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("BaptismAttendees").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("BaptismGifts").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("BaptismNotes").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("IWasCalled").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("NameChosenBy").ToString & "</font></b></td><tr>" & _
                                                "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label8").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2"">" & _
                                                BaptismRow.Item("GotTheNameBecause").ToString & "</font></b></td></tr>"

            ' Without an HtmlFolderPath in MyRecord no image is written or linked, because img
            ' tags point into strHtmlFolderPath.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("HtmlFolderPath").ToString <> "" Then
                ' A row with no church picture adds no Label5 row at all, not an empty one.
                If Not IsDBNull(BaptismRow.Item("ChurchPicture")) Then
                    ' The column must hold a byte array. Any other stored type makes DirectCast
                    ' throw.
                    ImageArray = DirectCast(BaptismRow.Item("ChurchPicture"), Byte())
                    ImageStream = New MemoryStream(ImageArray)
                    BabtismImage = Image.FromStream(ImageStream)
                    Picture2.Image = BabtismImage
                    ' The copy into a new Bitmap is what allows the stream to be closed on the
                    ' next line. An Image read from a stream depends on that stream staying open.
                    BapImage = New Bitmap(BabtismImage)
                    ImageStream.Close()
                    Picture2.Image = BapImage
                    Picture2.Refresh()
                    ' Whatever image Picture2 holds after this call is the one saved next, so the
                    ' file reflects Picture2's state, not BapImage directly.
                    MasterKid.StretchSourcePictureFromPicture(BapImage, Picture2)
                    Picture2.Image.Save(IO.Path.Combine(m_Path, "ChurchPicture.bmp"))

                    ' The file must exist locally when UploadFTPFile runs. It is deleted only
                    ' after that call returns.
                    UploadFTPFile("ChurchPicture.bmp")
                    File.Delete(m_Path & "\ChurchPicture.bmp")

                    ' The src value is unquoted and built by plain concatenation, so
                    ' strHtmlFolderPath must already end with its separator. For example, a folder
                    ' value ending in "pics/" gives "pics/ChurchPicture.bmp".
                    strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString & "</font></b></td><td><img src=" & _
                                                strHtmlFolderPath & "ChurchPicture.bmp width=""200"" height=""210""></td></tr>"
                End If
            End If
            BaptismRow = Nothing

            ' The TabPage7 heading row is written whenever SelectBabtismPictures returns True,
            ' even if no row later yields an image.
            If SelectBabtismPictures() = True Then
                strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsLanguage.Tables("Language").Rows(0).Item("TabPage7").ToString & "</font></b></td><td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td></tr>"
                ' With zero picture rows the loop does nothing, and only the heading row remains.
                For i = 0 To dsBaptismPictures.Tables("BaptismPictures").Rows.Count - 1
                    ' The HtmlFolderPath test is repeated for each row. With it empty, the heading
                    ' appears but no picture rows follow.
                    If dsMyRec.Tables("MyRecord").Rows(0).Item("HtmlFolderPath").ToString <> "" Then
                        If Not IsDBNull(dsBaptismPictures.Tables("BaptismPictures").Rows(i).Item("BabtismPicture")) Then
                            ' ImageDate takes the PictureName value and is reshaped into a file
                            ' name. The label shown on the page still uses the raw name.
                            ImageDate = dsBaptismPictures.Tables("BaptismPictures").Rows(i).Item("PictureName").ToString
                            ' Spaces would end the unquoted src attribute early. For example,
                            ' "Church day" becomes "Church_day" and the file "Church_day.jpg".
                            ImageDate = Replace(ImageDate, " ", "_")
                            ' Each Danish/Norwegian letter becomes a two-letter ASCII pair,
                            ' matching case. For example, "Kirke på Ø" becomes "Kirke_paa_Oe".
                            ImageDate = Replace(ImageDate, "ø", "oe")
                            ImageDate = Replace(ImageDate, "æ", "ae")
                            ImageDate = Replace(ImageDate, "å", "aa")
                            ImageDate = Replace(ImageDate, "Ø", "Oe")
                            ImageDate = Replace(ImageDate, "Æ", "Ae")
                            ImageDate = Replace(ImageDate, "Å", "Aa")
                            PicImageArray = DirectCast(dsBaptismPictures.Tables("BaptismPictures").Rows(i).Item("BabtismPicture"), Byte())
                            PicImageStream = New MemoryStream(PicImageArray)
                            PicImage = Image.FromStream(PicImageStream)
                            Picture2.Image = PicImage
                            ' As with the church picture, the Bitmap copy lets the stream close
                            ' while the image stays usable.
                            PicBitmap = New Bitmap(PicImage)
                            PicImageStream.Close()
                            Picture2.Image = PicBitmap
                            Picture2.Refresh()
                            MasterKid.StretchSourcePictureFromPicture(PicBitmap, Picture2)
                            ' Every picture gets the .jpg extension whatever its source format.
                            ' Two rows whose names reduce to the same text produce the same file
                            ' name, and both img tags then reference one file.
                            PicImageName = ImageDate & ".jpg"
                            Picture2.Image.Save(IO.Path.Combine(m_Path, PicImageName))

                            ' The save-then-hand-off-then-delete order matches the church picture,
                            ' so only one picture file exists locally at a time.
                            UploadFTPFile(PicImageName)
                            File.Delete(m_Path & "\" & PicImageName)

                            ' The row label shows the original PictureName, while src uses the
                            ' transformed file name.
                            strHTMLDocument = strHTMLDocument & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                                dsBaptismPictures.Tables("BaptismPictures").Rows(i).Item("PictureName").ToString & "</font></b></td><td><img src=" & _
                                                strHtmlFolderPath & PicImageName & " width=""200"" height=""210""></td></tr>"
                        End If
                    End If
                Next
            End If

            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' strDocumentName is the local full path. For child name "Child" the file is
            ' "Child_Babtism.html" under m_Path.
            strDocumentName = m_Path & "\" & strChildName & "_Babtism.html"
            ' File number 1 is fixed. If that number is already open elsewhere, FileOpen throws
            ' and the page is not written.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            ' strName is only the bare file name, the form UploadFTPFile receives here as for the
            ' image files.
            strName = strChildName & "_Babtism.html"

            UploadFTPFile(strName)
            ' The suffix rebuilds exactly strDocumentName, so this removes the local copy just
            ' written.
            DeleteHtmlFiles("_Babtism.html")

            ' The page is opened from strHtmlFolderPath rather than m_Path, because the local file
            ' has already been deleted. The start relies on the shell to pick a handler for that
            ' path.
            Dim p As New Process()
            p.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Babtism.html"
            p.Start()

            ' These datasets are released here. A second call needs dsBaptism and
            ' dsBaptismPictures filled again, or it fails on Nothing and is caught below.
            dsBaptism.Dispose()
            dsBaptism = Nothing
            dsBaptismPictures.Dispose()
            dsBaptismPictures = Nothing

        Catch ex As Exception
            ' Failures are only written through Debug.Print, which reports nothing outside debug
            ' builds. The user sees no message, and the disposal above is skipped.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Produces the first-times page: the same contact header, a three-column table of milestone
    ''' label, date and note, and eleven milestone rows from the first FirstTime row. It then
    ''' writes, hands off, cleans up and opens the page in the same order as the baptism page. It
    ''' needs dsMyRec, dsLanguage and dsFirstTime already filled.
    ''' </summary>
    Public Sub WriteHTMLFirstTime()
        Try
            Dim FirstTimeRow As DataRow

            ' The document is restarted by assignment, as on the baptism page.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                            "<title>The First Times</title></head><body bgcolor=#C0C0C0></head><body>"

            ' This header block matches the baptism page except that it is left-aligned instead of
            ' centred.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString & " " & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString & "<br>" & _
                            dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString & _
                            "<br></font></p><hr><br>"

            ' The header row's three captions come from the FirstTimes, Label1 and Label2 Language
            ' columns and head the label, date and note columns below.
            strHTMLDocument = strHTMLDocument & _
                                "<p align=""left""><b><font size=""3"">" & strChildName & " - " & _
                                dsLanguage.Tables("Language").Rows(0).Item("Form").ToString & _
                                "</font></b></p><table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                                "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                dsLanguage.Tables("Language").Rows(0).Item("FirstTimes").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & _
                                dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString & "</font></b></td></tr>"

            ' Only the first FirstTime row is read. Column names in the block below are used
            ' exactly as spelled, and any name missing from the table makes Item throw, abandoning
            ' the page. Labels run from Frame1 to Frame11, one per milestone row.
            FirstTimeRow = dsFirstTime.Tables("FirstTime").Rows(0)
            ' A milestone not reached yet has no date and leaves its cell empty.
            strHTMLDocument = strHTMLDocument & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame1").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeSleep")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("SleepNote").ToString & "</font></b></td>" & _
                                "<tr><td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame2").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeSat")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("SatNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame3").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeCrawl")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("CrawlNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame4").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeStood")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("StoodNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame5").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeClap")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("ClapNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame6").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeVave")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("VaveNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame7").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstimeSpeak")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("SpeakNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame8").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeWalk")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("WalkNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame9").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstimeTravel")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("TravelNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame10").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstTimeHaircut")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("HaircutNote").ToString & "</font></b></td></tr>" & _
                                "<td width=""7%"" align=""right"" <b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("Frame11").ToString & "</font></b></td>" & _
                                "<td width=""7%"" align=""center"" ><b><font size=""2"">" & DateText(FirstTimeRow.Item("FirstChristmasYear")) & "</font></b></td>" & _
                                "<td width=""7%"" align=""left"" <b><font size=""2"">" & FirstTimeRow.Item("ChristmasNote").ToString & "</font></b></td></tr>"

            ' Dropping the row reference has no effect on the page. The text is already in
            ' strHTMLDocument.
            FirstTimeRow = Nothing

            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' The local name follows the same pattern as the baptism page with the
            ' "_First_Times.html" suffix.
            strDocumentName = m_Path & "\" & strChildName & "_First_Times.html"
            ' This uses the same fixed file number 1 as the baptism page, so the two writers must
            ' not overlap.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_First_Times.html"

            ' UploadFTPFile gets the bare file name while the file still exists locally, and the
            ' delete follows.
            UploadFTPFile(strName)
            ' The suffix must match the one used at strDocumentName, or the local copy would stay
            ' behind.
            DeleteHtmlFiles("_First_Times.html")

            ' This opens the page at strHtmlFolderPath, since the local copy has just been
            ' removed.
            Dim p As New Process()
            p.StartInfo.FileName = strHtmlFolderPath & strChildName & "_First_Times.html"
            p.Start()

            ' dsFirstTime must be refilled before this method can run again.
            dsFirstTime.Dispose()
            dsFirstTime = Nothing

        Catch ex As Exception
            ' As on the baptism page, an error only reaches Debug.Print and skips the disposal.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the local copy of a page by rebuilding its path from m_Path, strChildName and the
    ''' suffix passed in. It is called after each page has been handed to UploadFTPFile.
    ''' </summary>
    Private Sub DeleteHtmlFiles(ByVal strFilename As String)
        Try
            ' For example, m_Path "C:\Kids", child name "Child" and suffix "_Babtism.html" give
            ' "C:\Kids\Child_Babtism.html". FileToDelete is a form field and keeps this value
            ' after the call.
            FileToDelete = m_Path & "\" & strChildName & strFilename

            ' When no file exists at that path, nothing is done.
            If System.IO.File.Exists(FileToDelete) = True Then
                System.IO.File.Delete(FileToDelete)
            End If
        Catch ex As Exception
            ' A failed delete is only printed, and the calling method goes on to open the page.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
