' Builds four HTML pages for the current child: infant toys, child toys, pregnancy check-ups and
' midwife contacts. Each method assembles its page in the shared field strHTMLDocument. It starts
' with the mother's contact block from the first MyRecord row of dsMyRec, takes captions from the
' first Language row of dsLanguage, then adds one table row or block per record of its own
' DataSet. The page is written under m_Path as strChildName plus a fixed suffix, passed by name to
' UploadFTPFile, followed by DeleteHtmlFiles with the suffix, and opened through
' strHtmlFolderPath. dsLanguage must already hold the captions for the page being written, and
' each topic DataSet is disposed at the end, so it has to be filled again before the next call.
Imports System.io
Imports System.Data.OleDb

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column captions Label1 to Label5 are read by name from the Language row, so that row must
    ''' carry those columns; a missing column throws, and the catch below ends the run with a
    ''' message box.
    ''' </summary>
    Sub WriteHTMLToysInfant()
        Try
            ' The charset is the name of the system ANSI code page, e.g. windows-1252, which is
            ' the encoding the Visual Basic FileOpen and PrintLine functions use further down, so
            ' letters such as æ, ø and å display as written.
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                              "<title>Toys - Infant</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Rows(0) requires at least one loaded MyRecord row; with an empty table the index
            ' throws before anything is written. Null fields become empty text through ToString,
            ' so the block keeps its line breaks even when, say, Address1 is blank.
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"
            strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & _
                "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString & "</font></b></td>" & _
                    "</tr>"

            ' With zero toy rows the loop body never runs and the page holds only the caption row.
            ' Each row is read by column name, so ToyName, PurchaseDate, PurchasePrice, ToyNote
            ' and ToyPicture must all exist in the table.
            For I = 0 To dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count - 1
                Dim drToysToRememberInfant As DataRow = dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(I)

                ' Name and note go through ToString, so DBNull gives an empty cell; date and price
                ' are passed unconverted to DateText and PriceText, which therefore receive
                ' DBNull.Value when the field is empty.
                strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""left"" ><font size=""2"">" & drToysToRememberInfant("ToyName").ToString & "</font></td>" & _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & DateText(drToysToRememberInfant("PurchaseDate")) & "</font></td>" & _
                "<td width=""7%"" align=""right"" ><font size=""2"">" & PriceText(drToysToRememberInfant("PurchasePrice")) & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drToysToRememberInfant("ToyNote").ToString & "</font></td>"

                ' A DataRow returns DBNull.Value for a null column, so the IsDBNull test is what
                ' separates toys without a picture; only toys with a picture get the image cell.
                If drToysToRememberInfant("ToyPicture") IsNot Nothing AndAlso Not IsDBNull(drToysToRememberInfant("ToyPicture")) Then
                    ' The picture file name comes from the toy name: spaces become underscores, æ,
                    ' ø and å (either case) become two ASCII letters, and any character not
                    ' allowed in a file name becomes an underscore. Example: "Blå bil" turns into
                    ' "Blå_bil", then "Blaa_bil", giving Blaa_bil.jpg. Toys with the same name get
                    ' the same file name.
                    Dim strPictureName As String = drToysToRememberInfant("ToyName").ToString()
                    strPictureName = Replace(strPictureName, " ", "_")
                    strPictureName = Replace(strPictureName, "ø", "oe")
                    strPictureName = Replace(strPictureName, "æ", "ae")
                    strPictureName = Replace(strPictureName, "å", "aa")
                    strPictureName = Replace(strPictureName, "Ø", "Oe")
                    strPictureName = Replace(strPictureName, "Æ", "Ae")
                    strPictureName = Replace(strPictureName, "Å", "Aa")
                    ' Replacing every character from GetInvalidFileNameChars, such as \ / : * ?
                    ' and the double quote, keeps the later Save from failing on the name.
                    For Each c As Char In Path.GetInvalidFileNameChars()
                        strPictureName = strPictureName.Replace(c, "_"c)
                    Next

                    Dim data As Byte()
                    ' DirectCast needs the field to hold a Byte array, or it throws
                    ' InvalidCastException. Bytes that are not a readable image make
                    ' Image.FromStream throw. Either way the catch below takes over and the page
                    ' is not written.
                    data = DirectCast(drToysToRememberInfant("ToyPicture"), Byte())
                    Dim mstream As New System.IO.MemoryStream(data)
                    Dim img As System.Drawing.Image = System.Drawing.Image.FromStream(mstream)
                    Picture2.Image = img

                    ' An image from Image.FromStream stays tied to its stream, so a new Bitmap
                    ' copies the pixels first; only that copy is put into Picture1 after the
                    ' stream is closed.
                    Dim bitmap As New Bitmap(img)
                    mstream.Close()

                    ' Refresh repaints Picture1 with the bitmap at once, before
                    ' StretchSourcePictureFromPicture is given both the bitmap and the box.
                    Me.Picture1.Image = bitmap
                    Me.Picture1.Refresh()

                    StretchSourcePictureFromPicture(bitmap, Me.Picture1)

                    ' The file is saved from Picture1.Image, not from bitmap, so whatever Picture1
                    ' holds after StretchSourcePictureFromPicture ends up in the file. The file
                    ' exists in m_Path only long enough to be handed to UploadFTPFile and is then
                    ' deleted.
                    Me.Picture1.Image.Save(IO.Path.Combine(m_Path, strPictureName & ".jpg"))
                    UploadFTPFile(strPictureName & ".jpg")
                    File.Delete(m_Path & "\" & strPictureName & ".jpg")

                    ' Clearing Picture1 leaves it empty for the next toy. The img tag points at
                    ' strHtmlFolderPath plus the same file name, which is the base the page itself
                    ' is opened from, and shows the picture at a fixed 200 by 210.
                    Me.Picture1.Image = Nothing
                    strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strPictureName & ".jpg width=""200"" height=""210""></td></tr>"
                End If
            Next

            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' The local name is the child's name plus a fixed suffix, e.g. a child named Anna
            ' gives m_Path\Anna_Toys_Infant.html. strChildName is used unchanged, so it must
            ' already be valid in a file name.
            strDocumentName = m_Path & "\" & strChildName & "_Toys_Infant.html"
            ' File number 1 is fixed, so no other file may be open under that number here, or
            ' FileOpen throws. OpenMode.Output creates the file or replaces an existing one.
            ' PrintLine writes the whole page as one line followed by a line break.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' UploadFTPFile gets the bare file name, as with the pictures, and runs only after
            ' FileClose has released the file. DeleteHtmlFiles then receives just the suffix.
            strName = strChildName & "_Toys_Infant.html"
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Toys_Infant.html")

            ' Open the HTML page
            Dim Proc1 As New Process
            ' The page is opened through strHtmlFolderPath rather than the local m_Path copy, the
            ' same base the img tags use.
            Proc1.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Toys_Infant.html"
            Proc1.Start()

            ' Because the field is disposed and set to Nothing, the infant toys must be loaded
            ' into a new DataSet before this method runs again; otherwise the first access in the
            ' loop throws on Nothing, and the catch reports it.
            dsToysToRememberInfant.Dispose()
            dsToysToRememberInfant = Nothing
        Catch ex As Exception
            ' A failure is shown. The steps after the failing one, such as upload or opening the
            ' browser, are skipped.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same page as WriteHTMLToysInfant from the ToysToRememberChild table of
    ''' dsToysToRememberChild and writes it as strChildName_Toys_Child.html. The five captions come
    ''' from whatever dsLanguage holds at call time, so that must be loaded for this form first.
    ''' </summary>
    Sub WriteHTMLToysChild()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                              "<title>Toys - Child</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"
            strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & _
                "<table border=""1"" cellpadding=""3"" cellspacing=""3"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString & "</font></b></td>" & _
                    "</tr>"

            ' Toy rows need the same five columns as the infant table; rows with DBNull in
            ' ToyPicture get the four text cells only.
            For I = 0 To dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count - 1
                Dim drToysToRememberChild As DataRow = dsToysToRememberChild.Tables("ToysToRememberChild").Rows(I)

                strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""left"" ><font size=""2"">" & drToysToRememberChild("ToyName").ToString & "</font></td>" & _
                "<td width=""7%"" align=""center"" ><font size=""2"">" & DateText(drToysToRememberChild("PurchaseDate")) & "</font></td>" & _
                "<td width=""7%"" align=""right"" ><font size=""2"">" & PriceText(drToysToRememberChild("PurchasePrice")) & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drToysToRememberChild("ToyNote").ToString & "</font></td>"

                ' Picture names are built as for infant toys, so an infant toy and a child toy
                ' with the same name produce the same .jpg name.
                If drToysToRememberChild("ToyPicture") IsNot Nothing AndAlso Not IsDBNull(drToysToRememberChild("ToyPicture")) Then
                    Dim strPictureName As String = drToysToRememberChild("ToyName").ToString()
                    strPictureName = Replace(strPictureName, " ", "_")
                    strPictureName = Replace(strPictureName, "ø", "oe")
                    strPictureName = Replace(strPictureName, "æ", "ae")
                    strPictureName = Replace(strPictureName, "å", "aa")
                    strPictureName = Replace(strPictureName, "Ø", "Oe")
                    strPictureName = Replace(strPictureName, "Æ", "Ae")
                    strPictureName = Replace(strPictureName, "Å", "Aa")
                    For Each c As Char In Path.GetInvalidFileNameChars()
                        strPictureName = strPictureName.Replace(c, "_"c)
                    Next

                    Dim data As Byte()
                    data = DirectCast(drToysToRememberChild("ToyPicture"), Byte())
                    Dim mstream As New System.IO.MemoryStream(data)
                    Dim img As System.Drawing.Image = System.Drawing.Image.FromStream(mstream)
                    Picture2.Image = img

                    Dim bitmap As New Bitmap(img)
                    mstream.Close()

                    Me.Picture1.Image = bitmap
                    Me.Picture1.Refresh()

                    StretchSourcePictureFromPicture(bitmap, Me.Picture1)

                    ' Each picture is saved, uploaded and deleted inside the loop, so at most one
                    ' toy picture file sits in m_Path at a time.
                    Me.Picture1.Image.Save(IO.Path.Combine(m_Path, strPictureName & ".jpg"))
                    UploadFTPFile(strPictureName & ".jpg")
                    File.Delete(m_Path & "\" & strPictureName & ".jpg")

                    Me.Picture1.Image = Nothing
                    strHTMLDocument = strHTMLDocument & "<td><img src=" & strHtmlFolderPath & strPictureName & ".jpg width=""200"" height=""210""></td></tr>"
                End If
            Next

            strHTMLDocument = strHTMLDocument & "</body></html>"

            strDocumentName = m_Path & "\" & strChildName & "_Toys_Child.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Toys_Child.html"
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Toys_Child.html")

            ' Open the HTML page
            Dim Proc1 As New Process
            Proc1.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Toys_Child.html"
            Proc1.Start()

            ' Unlike the infant page, the field is only disposed, not set to Nothing, so the
            ' reference remains after this call.
            dsToysToRememberChild.Dispose()
        Catch ex As Exception
            ' The error is handled the same way as on the infant page: debug output with the stack
            ' trace, plus a message box.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Eight captions, Label1 to Label8, head eight columns. This table uses no cell padding or
    ''' spacing, unlike the toy tables.
    ''' </summary>
    Public Sub WriteHTMLPregnancyControl()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                              "<title>Pregnancy Control</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""left"">" & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"
            strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & _
                "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" & _
                "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label6").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label7").ToString & "</font></b></td>" & _
                    "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label8").ToString & "</font></b></td>" & _
                    "</tr>"

            ' One table row per check-up, in the order the rows sit in the DataTable; nothing is
            ' sorted here.
            For I = 0 To dsPregnancyControl.Tables("PregnancyControl").Rows.Count - 1
                Dim drPregnancyControl As DataRow = dsPregnancyControl.Tables("PregnancyControl").Rows(I)

                ' CDate needs ControlDate to hold a date. A DBNull there throws, and the catch
                ' drops the whole page. ToShortDateString formats with the current culture.
                ' MyWeight and MyTommy are each joined to their Dim unit column by a space, e.g.
                ' 68 and kg give "68 kg"; if both fields are null, the cell holds just the space.
                strHTMLDocument = strHTMLDocument & "<tr><td width=""7%"" align=""center"" ><font size=""2"">" & CDate(drPregnancyControl("ControlDate")).ToShortDateString() & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drPregnancyControl("MidwifeName").ToString & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drPregnancyControl("Results").ToString & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drPregnancyControl("MidwifeComments").ToString & "</font></td>" & _
                "<td width=""7%"" align=""right"" ><font size=""2"">" & drPregnancyControl("MyWeight").ToString & " " & drPregnancyControl("MyWeightDim").ToString & "</font></td>" & _
                "<td width=""7%"" align=""right"" ><font size=""2"">" & drPregnancyControl("MyTommy").ToString & " " & drPregnancyControl("MyTommyDim").ToString & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drPregnancyControl("Questions").ToString & "</font></td>" & _
                "<td width=""7%"" align=""left"" ><font size=""2"">" & drPregnancyControl("OwnNotes").ToString & "</font></td></tr>"
            Next

            strHTMLDocument = strHTMLDocument & "</body></html>"

            strDocumentName = m_Path & "\" & strChildName & "_Pregnancy_Control.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Pregnancy_Control.html"
            ' This follows the same upload, cleanup and open sequence as the toy pages, with the
            ' _Pregnancy_Control.html suffix.
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Pregnancy_Control.html")

            ' Open the HTML page
            Dim Proc1 As New Process
            Proc1.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Pregnancy_Control.html"
            Proc1.Start()

            dsPregnancyControl.Dispose()
        Catch ex As Exception
            ' Unlike the toy pages, there is no message box: a failure only reaches debug output,
            ' and the user gets neither a page nor a notice.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Lists each midwife as a captioned block of lines instead of a table row. The contact block
    ''' at the top is centred here, while the other pages align it left.
    ''' </summary>
    Sub WriteHTMLMidwife()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" & _
                              "<title>Midwifes</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument & "<font size=""3""><p align=""center"">" & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString & " " & _
                dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString & "<br>" & _
                dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString & "<br></font></p><hr><br>"

            ' Each midwife row adds its own block headed by the Form caption, so that caption
            ' repeats once per midwife; with no rows, only the contact block is written.
            For I = 0 To dsMidwife.Tables("Midwife").Rows.Count - 1
                Dim drMidwife As DataRow = dsMidwife.Tables("Midwife").Rows(I)
                ' Captions are looked up in lower case as label1, label2 and so on; a DataRow
                ' column lookup by name ignores case when there is no exact match, so columns
                ' named Label1 and so on are still found. label2 precedes FirstName and label1
                ' precedes LastName. label5 and label6 share one caption before the zip code and
                ' town, with no space before the zip.
                strHTMLDocument = strHTMLDocument & "<br><b><p align=""left"">" & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</b><br><br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label2").ToString & "</b> " & drMidwife("FirstName").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label1").ToString & "</b> " & drMidwife("LastName").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label3").ToString & "</b> " & drMidwife("Proffesion").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label4").ToString & "</b> " & drMidwife("Address1").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label5").ToString & " " & dsLanguage.Tables("Language").Rows(0)("label6").ToString & "</b>" & drMidwife("ZipCode").ToString & " " & drMidwife("Town").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label8").ToString & "</b> " & drMidwife("Country").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label9").ToString & "</b> " & drMidwife("TelephoneNo").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label10").ToString & "</b> " & drMidwife("FaxNo").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label11").ToString & "</b> " & drMidwife("MidwifeEmail").ToString & "<br>" & _
                                                    "<b>" & dsLanguage.Tables("Language").Rows(0)("label12").ToString & "</b> " & drMidwife("MidwifeNote").ToString & "<br><br></p>"
            Next

            strHTMLDocument = strHTMLDocument & "</body></html>"

            ' The name follows the same pattern, e.g. Anna gives Anna_Midwifes.html, and that name
            ' is used for the file, the upload and the opened address.
            strDocumentName = m_Path & "\" & strChildName & "_Midwifes.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Midwifes.html"
            UploadFTPFile(strName)
            DeleteHtmlFiles("_Midwifes.html")

            ' Open the HTML page
            Dim Proc1 As New Process
            Proc1.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Midwifes.html"
            Proc1.Start()

            ' dsMidwife is disposed here, so it must be filled again before the next call; the
            ' field keeps its reference.
            dsMidwife.Dispose()
        Catch ex As Exception
            ' As on the pregnancy page, errors here are only printed to debug output.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
End Class
