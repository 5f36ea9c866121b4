' Builds two static HTML pages for one child's memory book: a height and weight table, and a
' baptism page. Each page is written to a local file under m_Path and passed to UploadFTPFile.
' Each method resets the shared strHTMLDocument string and starts with the same contact block from
' row 0 of dsMyRec. It adds a section only when the matching Select function returns True, then
' ends with a link back to the child's index page before writing and uploading the file. Captions
' come from row 0 of dsLanguage2 and dsLanguage, so those datasets must be loaded before either
' method runs. The baptism page also decodes stored picture bytes through the Picture2 control,
' saves them as temporary files, uploads them and deletes them again.
Imports System
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Stream
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Object

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces &lt;child&gt;_Height_Weight.html: the contact header, then, when measurement data
    ''' exists, a caption table and a table of thirteen labelled sections, each holding a date, a
    ''' length and a weight. For example, a child named Child1 gives
    ''' m_Path\Child1_Height_Weight.html, uploaded as Child1_Height_Weight.html. The form fields
    ''' strChildName, m_Path and strHtmlFolderPath must already be set.
    ''' </summary>
    Private Sub WriteHTMLWeightHeight()
        ' Holds row 0 of the WeightLength table; all thirteen measurement sets are columns of that
        ' single row, not separate rows.
        Dim Row As DataRow

        ' Any exception jumps to the Catch: a missing table or column, row 0 of an empty table, or
        ' a failure while writing or uploading. If it happens before FileOpen, no file is written
        ' or uploaded for this page.
        Try

            ' Starts a fresh document in the shared strHTMLDocument, discarding whatever the
            ' previous page left there; the page declares windows-1252 as its character set.
            strHTMLDocument = "<html>" + _
            "<head>" + _
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" + _
            "<title>Health</title>" + _
            "</head>" + _
            "<body bgcolor=#C0C0C0></head>" + _
            "<body>"


            ' The contact block always comes from row 0 of MyRecord, so that table needs at least
            ' one row. ToString turns a DBNull field into empty text, so missing address parts
            ' leave empty lines rather than failing.
            strHTMLDocument = strHTMLDocument + "<font size=""3""><p align=""left"">" + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString + "<br></font></p><hr><br>"

            ' The measurement tables are added only when SelectWeightLength returns True;
            ' otherwise the page holds just the contact header and the home link.
            If SelectWeightLength() = True Then

                Row = dsWeightLength.Tables("WeightLength").Rows(0)

                ' Caption row: Label1 heads the date column, while Label2 and Label3 head length
                ' and weight. Those two carry the unit text stored in LengthDim and WeightDim in
                ' parentheses, so the units shown follow the stored row, not the code.
                strHTMLDocument = strHTMLDocument + "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + "</font></b></p>" + _
                                                        "<table><table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr>" + _
                                                        "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString + _
                                                        "</font></b></td>" + _
                                                        "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + " " + _
                                                        "(" + Row.Item("LengthDim").ToString + ")</font></b></td>" + _
                                                        "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + " " + _
                                                        "(" + Row.Item("WeightDim").ToString + ")</font></b></td></tr></table>"
                ' Thirteen sections follow one pattern for n from 0 to 12: the section label
                ' TabPage(n+1), then a row with DateText of column nDate and the plain text of
                ' nLength and nWeight. For example, n = 3 pairs TabPage4 with 3Date, 3Length and
                ' 3Weight. Changing the number of periods means changing the column prefixes and
                ' the TabPage indexes together.
                strHTMLDocument = strHTMLDocument + "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
                                                        "<tr>" + _
                                                        "</tr><tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage1").ToString + "</b></font></td></tr>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("0Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("0Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("0Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage2").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("1Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("1Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("1Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage3").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("2Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("2Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("2Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage4").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("3Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("3Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("3Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage5").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("4Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("4Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("4Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage6").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("5Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("5Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("5Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage7").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("6Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("6Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("6Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage8").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("7Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("7Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("7Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage9").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("8Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("8Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("8Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage10").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("9Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("9Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("9Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage11").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("10Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("10Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("10Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage12").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("11Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("11Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("11Weight").ToString + "</font></td></tr>" + _
                                                        "<tr>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage13").ToString + "</font></b></td></tr>" + _
                                                            "<tr><td width=""7%"" align=""center"" ><font size=""2"">" + DateText(Row.Item("12Date")) + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("12Length").ToString + "</font></td>" + _
                                                            "<td width=""7%"" align=""center"" ><font size=""2"">" + Row.Item("12Weight").ToString + "</font></td></tr>" + _
                                                    "</table>"

                ' Drops only the local reference; the row itself stays in dsWeightLength.
                Row = Nothing
            End If

            ' The home link is built from strHtmlFolderPath plus the child name, so it points at
            ' the uploaded index page, not at a local file. An empty strHtmlFolderPath leaves just
            ' the bare file name as the link.
            strHTMLDocument = strHTMLDocument + "<br><br><font size=""3""><a href=" + strHtmlFolderPath + strChildName + "_index.html>" + dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + "</a></font>"

            strHTMLDocument = strHTMLDocument + "</body></html>"

            ' The local file name and the uploaded name in strName share the same suffix, which
            ' lets the upload step refer to the file just written.
            strDocumentName = m_Path + "\" + strChildName + "_Height_Weight.html"

            ' Legacy VB file I/O on file number 1. Output mode creates or overwrites the file, and
            ' file number 1 must not be open elsewhere at this moment.
            FileOpen(1, strDocumentName, OpenMode.Output)
            ' Writes the whole document at once, followed by a line end.
            PrintLine(1, strHTMLDocument)
            ' The file must be closed before the upload so that its content is flushed and the
            ' file is released.
            FileClose(1)

            strName = strChildName + "_Height_Weight.html"
            ' Only the bare file name is passed; the file itself was written under m_Path.
            UploadFTPFile(strName)

        Catch ex As Exception
            ' Failures only reach the debug output, tagged with the method name. The caller gets
            ' no signal, and strHTMLDocument keeps whatever was built before the error.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLWeightheight")
        End Try
    End Sub
    ''' <summary>
    ''' Produces &lt;child&gt;_Babtism.html: the contact header, then a two-column table pairing
    ''' localized captions with details from row 0 of the Baptism table. It can add a church picture
    ''' and one row per stored baptism picture. Each picture passes through Picture2, is saved under
    ''' m_Path, uploaded and deleted, and the page refers to it by strHtmlFolderPath plus its file
    ''' name.
    ''' </summary>
    Private Sub WriteHTMLBabtism()
        Dim i As Integer
        ' An independent copy of the decoded image, so the memory stream can be closed before the
        ' picture is resized and saved.
        Dim picBitmap As Bitmap
        Dim strFileName As String
        ' The picture name after spaces and the letters ø, æ and å have been replaced, used as the
        ' base of the temporary file name.
        Dim strPictureFileName As String
        Dim picImage As System.Drawing.Image
        Dim imageByte() As Byte
        ' Reused first for the Baptism row and then for each BaptismPictures row in turn.
        Dim row As DataRow

        Try

            ' Same fresh start as the height and weight page; only the title differs, and the
            ' contact block below is centred instead of left-aligned.
            strHTMLDocument = "<html>" + _
            "<head>" + _
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" + _
            "<title>The Babtism</title>" + _
            "</head>" + _
            "<body bgcolor=#C0C0C0></head>" + _
            "<body>"


            strHTMLDocument = strHTMLDocument + "<font size=""3""><p align=""center"">" + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherFirstName").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("MotherLastName").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Address1").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Zip").ToString + " " + dsMyRec.Tables("MyRecord").Rows(0).Item("Town").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("Country").ToString + "<br>" + _
                                                            dsMyRec.Tables("MyRecord").Rows(0).Item("EMail").ToString + "<br></font></p><hr><br>"

            ' Detail rows are added only when SelectBaptism returns True; the picture section
            ' further down does not depend on this result.
            If SelectBaptism() = True Then

                row = dsBaptism.Tables("Baptism").Rows(0)

                ' Each table row pairs a localized caption (Label1 to Label4, Frame2 to Frame5,
                ' Label6 to Label8) with the matching Baptism column. The date goes through CDate
                ' and ToShortDateString, so it shows in the current culture's short format, and a
                ' DBNull or non-date value throws and abandons the whole page. The time goes
                ' through TimeText.
                strHTMLDocument = strHTMLDocument + "<p align=""left""><b><font size=""3"">" + strChildName + " - " + dsLanguage2.Tables("Language2").Rows(0).Item("Form").ToString + "</font></b></p>" + _
                                                            "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label1").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + CDate(row.Item("BaptismDate")).ToShortDateString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label2").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + TimeText(row.Item("BaptismTime")) + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label3").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("BaptismWhere").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label4").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("BaptismMinisterName").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame2").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("GodFatherGodMother").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame3").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("BaptismAttendees").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame4").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("BaptismGifts").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Frame5").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("BaptismNotes").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label6").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("IWasCalled").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label7").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("NameChosenBy").ToString + "</font></b></td>" + _
                                                            "<tr>" + _
                                                            "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label8").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2"">" + row.Item("GotTheNameBecause").ToString + "</font></b></td></tr>"

                ' The church picture is added only when strHtmlFolderPath is set, because the img
                ' source is built from that folder. It also needs a non-DBNull column:
                ' DBNull.ToString gives empty text, while a byte array gives its type name, which
                ' is never empty.
                If strHtmlFolderPath <> "" Then
                    If row.Item("ChurchPicture").ToString <> "" Then
                        row = dsBaptism.Tables("Baptism").Rows(0)
                        ' The column must hold a byte array; any other type makes CType throw and
                        ' sends the page to the Catch.
                        imageByte = CType(row.Item("ChurchPicture"), Byte())
                        Dim MemStream As New System.IO.MemoryStream(imageByte)
                        ' Image.FromStream needs its stream to stay open for the image's lifetime.
                        ' A Bitmap copy is therefore made before the stream is closed, and the
                        ' control is then switched to that copy.
                        picImage = System.Drawing.Image.FromStream(MemStream)
                        Picture2.Image = picImage
                        picBitmap = New Bitmap(picImage)
                        MemStream.Close()
                        Picture2.Image = picBitmap
                        Picture2.Refresh()
                        ' Runs on the copy and Picture2 before saving, so whatever it leaves in
                        ' Picture2.Image is what gets saved and uploaded.
                        StretchSourcePictureFromPicture(picBitmap, Picture2)
                        ' Saved under a fixed name, so every child's church picture is uploaded as
                        ' ChurchPicture.bmp. The local file is deleted right after the upload, and
                        ' the control is cleared so the picture does not stay on screen.
                        Picture2.Image.Save(System.IO.Path.Combine(m_Path, "ChurchPicture.bmp"))
                        UploadFTPFile("ChurchPicture.bmp")
                        File.Delete(m_Path + "\ChurchPicture.bmp")
                        Picture2.Image = Nothing

                        ' The picture row uses Label5 as its caption and a fixed 200 by 210 pixel
                        ' display size, whatever the image's own size.
                        strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("Label5").ToString + "</font></b></td>" + _
                                                            "<td><img src=" + strHtmlFolderPath + "ChurchPicture.bmp width=""200"" height=""210""></td></tr>"
                    End If
                End If
                row = Nothing
            End If

            ' This section runs whether or not SelectBaptism returned True. It opens with a
            ' caption row labelled TabPage7 and an empty value cell.
            If SelectBabtismPictures() = True Then
                strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + dsLanguage2.Tables("Language2").Rows(0).Item("TabPage7").ToString + "</font></b></td>" + _
                                                            "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td></tr>"
                ' Every row of BaptismPictures is visited. A row with an empty picture column adds
                ' nothing and creates no file, and all rows are skipped when strHtmlFolderPath is
                ' empty.
                For i = 0 To dsBaptismPictures.Tables("BaptismPictures").Rows.Count - 1
                    row = dsBaptismPictures.Tables("BaptismPictures").Rows(i)
                    If strHtmlFolderPath <> "" Then
                        If row.Item("BabtismPicture").ToString <> "" Then
                            strPictureFileName = row.Item("PictureName").ToString
                            ' Spaces become underscores, and ø, æ, å and their capitals become
                            ' two-letter ASCII pairs. For example, "Big Å" becomes "Big_Aa" and is
                            ' saved as Big_Aa.jpg. Other characters pass through unchanged, so two
                            ' pictures whose names map to the same text share one file name.
                            strPictureFileName = Replace(strPictureFileName, " ", "_")
                            strPictureFileName = Replace(strPictureFileName, "ø", "oe")
                            strPictureFileName = Replace(strPictureFileName, "æ", "ae")
                            strPictureFileName = Replace(strPictureFileName, "å", "aa")
                            strPictureFileName = Replace(strPictureFileName, "Ø", "Oe")
                            strPictureFileName = Replace(strPictureFileName, "Æ", "Ae")
                            strPictureFileName = Replace(strPictureFileName, "Å", "Aa")
                            row = dsBaptismPictures.Tables("BaptismPictures").Rows(i)
                            imageByte = CType(row.Item("BabtismPicture"), Byte())
                            ' Same decoding sequence as for the church picture: bytes to stream,
                            ' stream to image, then an independent Bitmap copy made before the
                            ' stream is closed.
                            Dim MemStream As New System.IO.MemoryStream(imageByte)
                            picImage = System.Drawing.Image.FromStream(MemStream)
                            Picture2.Image = picImage
                            picBitmap = New Bitmap(picImage)
                            MemStream.Close()
                            Picture2.Image = picBitmap
                            Picture2.Refresh()
                            StretchSourcePictureFromPicture(picBitmap, Picture2)
                            strFileName = strPictureFileName + ".jpg"
                            ' The file is written under m_Path and uploaded by its bare name. It
                            ' is deleted right afterwards, so only the uploaded copy remains.
                            Picture2.Image.Save(System.IO.Path.Combine(m_Path, strFileName))
                            UploadFTPFile(strFileName)
                            File.Delete(m_Path + "\" + strFileName)
                            Picture2.Image = Nothing

                            ' The caption shows the original PictureName, while the img source
                            ' uses the transformed file name.
                            strHTMLDocument = strHTMLDocument + "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" + row.Item("PictureName").ToString + "</font></b></td>" + _
                                                                "<td><img src=" + strHtmlFolderPath + strFileName + " width=""200"" height=""210""></td></tr>"
                        End If
                    End If
                    ' Drops only the local reference before the next row; the dataset is
                    ' unchanged.
                    row = Nothing
                Next
            End If

            ' Closes the table opened in the baptism block and adds the same home link as the
            ' height and weight page.
            strHTMLDocument = strHTMLDocument + "</table><br><br><font size=""3""><a href=" + strHtmlFolderPath + strChildName + "_index.html>" + dsLanguage.Tables("Language").Rows(0).Item("Home").ToString + "</a></font>"

            strHTMLDocument = strHTMLDocument + "</body></html>"


            ' Same write-and-upload sequence as the other page; the _Babtism.html suffix is used
            ' both for the local file and for the uploaded name.
            strDocumentName = m_Path + "\" + strChildName + "_Babtism.html"

            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName + "_Babtism.html"
            UploadFTPFile(strName)

        Catch ex As Exception
            ' As on the other page, errors only reach the debug output. If an upload throws, the
            ' temporary picture file written just before it is not deleted.
            Debug.Print(ex.Message + vbCrLf + ex.StackTrace + " - frmCompleteMemoryBook: WriteHTMLBaptism")
        End Try
    End Sub


End Class
