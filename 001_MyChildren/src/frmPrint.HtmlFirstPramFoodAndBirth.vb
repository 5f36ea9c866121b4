' Three public methods on the print form each turn one stored record into an HTML page held in the
' shared field strHTMLDocument. Each page has a contact block from row 0 of MyRecord, then a
' two-column table whose captions come from row 0 of the Language table and whose values come from
' row 0 of a topic dataset. Stored pictures are decoded from byte arrays, drawn through Picture2
' and StretchSourcePictureFromPicture, saved under m_Path, handed to UploadFTPFile and deleted
' locally, and the page links them through strHtmlFolderPath. Each finished page is written to
' m_Path with file number 1, uploaded, passed to DeleteHtmlFiles by its suffix, and opened from
' strHtmlFolderPath with Process.Start. At the end the topic dataset is disposed and set to
' Nothing, so it must be filled again before the same method runs a second time.
Imports System.Drawing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Printing
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the first-pram page from row 0 of FirstPram, with the purchase date and price
    ''' formatted by DateText and PriceText. It adds the pram picture when one is stored and an HTML
    ''' folder path is set. It needs dsMyRec, dsFirstPram and dsLanguage each holding at least one
    ''' row; an empty table throws on Rows(0), and the Catch ends the method before any file is
    ''' written.
    ''' </summary>
    Public Sub WriteHTMLFirstPram()
        ' Every step shares one Try, so a failure partway through leaves whatever was already
        ' uploaded or written in place and reports it only through Debug.Print, with nothing shown
        ' to the user.
        Try
            Dim bm As Bitmap
            Dim b() As Byte
            ' The meta tag names the system default encoding (Encoding.Default.WebName) as the
            ' page charset, so a browser decodes the page's non-ASCII names with that code page.
            strHTMLDocument = "<html><head>" _
                    & "<meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" _
                    & "<title>The First Pram</title></head>" _
                    & "<body bgcolor=#C0C0C0></head><body>"
            ' ToString turns a DBNull field into an empty string, so a missing address part leaves
            ' only a blank line instead of failing.
            strHTMLDocument = strHTMLDocument _
                & "<font size=""3""><p align=""left"">" _
                & dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString _
                & "<br></font></p><hr><br>"
            Dim dr As DataRow
            ' Only the first row of FirstPram is read; any further rows are ignored.
            dr = dsFirstPram.Tables("FirstPram").Rows(0)
            ' Caption cells take Label1 to Label4 of the Language row and value cells take the
            ' matching fields; PurchaseWhere and Description go through ToString, so a DBNull
            ' value shows as an empty cell.
            strHTMLDocument = strHTMLDocument _
                & "<p align=""left""><b><font size=""3"">" & strChildName _
                & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString _
                & "</font></b></p>" _
                & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(dr("PurchaseDate")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & PriceText(dr("PurchasePrice")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("PurchaseWhere").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("Description").ToString _
                & "</font></b></td></tr>" _
                & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2""> </font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td></tr>"
            ' The picture is exported only when MyRecord has a non-empty HtmlFolderPath, because
            ' the img tag below points at strHtmlFolderPath and not at the local m_Path copy,
            ' which is deleted right after upload.
            If dsMyRec.Tables("MyRecord").Rows(0)("HtmlFolderPath").ToString <> "" Then
                ' A DBNull PramPicture means no picture is stored, and the page gets no picture
                ' row.
                If Not IsDBNull(dr("PramPicture")) Then
                    b = dr("PramPicture")
                    ' Image.FromStream needs its stream to stay open for as long as the image
                    ' lives. The picture is therefore copied into a new Bitmap before the
                    ' MemoryStream is closed, and Picture2 then shows that copy instead of the
                    ' stream-backed image.
                    Dim ms As New MemoryStream(b)
                    Dim m_Image As Image = Image.FromStream(ms)
                    Picture2.Image = m_Image
                    bm = New Bitmap(m_Image)
                    ms.Close()
                    Picture2.Image = bm
                    Picture2.Refresh()
                    ' Whatever Picture2 holds after StretchSourcePictureFromPicture is what gets
                    ' saved, so the saved file reflects that call rather than the raw bytes.
                    Call StretchSourcePictureFromPicture(bm, Picture2)
                    ' The file is saved under a fixed name in m_Path, uploaded by that bare name,
                    ' and deleted locally, so only the uploaded copy remains for the page to
                    ' reference.
                    Picture2.Image.Save(IO.Path.Combine(m_Path, "Pram_Picture.jpg"))
                    UploadFTPFile("Pram_Picture.jpg")
                    System.IO.File.Delete(m_Path & "\Pram_Picture.jpg")
                    ' The picture row has an empty caption cell and an image drawn at 200 by 210
                    ' pixels, whatever its real size.
                    strHTMLDocument = strHTMLDocument _
                        & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2""></font></b></td>" _
                        & "<td><img src=" & strHtmlFolderPath & "Pram_Picture.jpg width=""200"" height=""210""></td></tr>"
                End If
            End If
            dr = Nothing
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' The local file name is the child name plus a fixed suffix, so a strChildName of
            ' "Baby" gives "Baby_First_Pram.html" in m_Path. OpenMode.Output replaces any earlier
            ' file with that name.
            strDocumentName = m_Path & "\" & strChildName & "_First_Pram.html"
            ' File number 1 is fixed, so no other file may hold that number while this runs;
            ' PrintLine writes the whole document followed by a line break.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_First_Pram.html"
            ' The shared field strName carries the bare file name to the upload, in the same form
            ' used for the picture.
            UploadFTPFile(strName)
            ' DeleteHtmlFiles gets only the suffix, without the child name.
            Call DeleteHtmlFiles("_First_Pram" & ".html")
            Dim ps As New Process()
            ' The page is opened from strHtmlFolderPath, the same prefix the img tags use, and not
            ' from the local strDocumentName.
            ps.StartInfo.FileName = strHtmlFolderPath & strChildName & "_First_Pram.html"
            ps.Start()
            ' Once dsFirstPram is disposed and set to Nothing, a later call fails at the Tables
            ' lookup and ends in the Catch unless the dataset is loaded again first.
            dsFirstPram.Dispose()
            dsFirstPram = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the food-habits page from row 0 of FoodHabits. It has no pictures, and unlike the
    ''' other two pages it puts no rule line under the contact block. The same preconditions hold:
    ''' each dataset read needs at least one row, or the Catch ends the method before any file is
    ''' written.
    ''' </summary>
    Public Sub WriteHTMLFoodhabits()
        Try
            strHTMLDocument = "<html><head>" _
                    & "<meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" _
                    & "<title>Food Habits</title></head>" _
                    & "<body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument _
                & "<font size=""3""><p align=""left"">" _
                & dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString _
                & "<br></font></p>"
            Dim dr As DataRow
            ' Only the first FoodHabits row is used.
            dr = dsFoodHabits.Tables("FoodHabits").Rows(0)
            ' Each of the four month counts is followed by a space and the Language Label6 text as
            ' its unit, so a BreastfeedMonths of 6 prints "6", a space, then Label6. A DBNull
            ' count leaves only the unit text. The last row pairs Label5 with BestMeal and has no
            ' unit.
            strHTMLDocument = strHTMLDocument & "<p align=""left""><b><font size=""3"">" & strChildName _
             & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString _
                & "</font></b></p>" _
                & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("BreastfeedMonths").ToString _
                & " " & dsLanguage.Tables("Language").Rows(0)("Label6").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label2").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("DrankOfCupMonths").ToString _
                & " " & dsLanguage.Tables("Language").Rows(0)("Label6").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("EatPorridgeMonths").ToString _
                & " " & dsLanguage.Tables("Language").Rows(0)("Label6").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("EatVegetablesMonths").ToString _
                & " " & dsLanguage.Tables("Language").Rows(0)("Label6").ToString _
                & "</font></b></td></tr>" _
                & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("BestMeal").ToString _
                & "</font></b></td></tr>"
            dr = Nothing
            strHTMLDocument = strHTMLDocument & "</body></html>"
            ' With a strChildName of "Baby" this writes "Baby_Food_Habits.html" to m_Path,
            ' replacing any earlier copy.
            strDocumentName = m_Path & "\" & strChildName & "_Food_Habits.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_Food_Habits.html"
            ' The upload, the suffix-only DeleteHtmlFiles call and the opened address follow the
            ' same order as the first-pram page.
            UploadFTPFile(strName)
            Call DeleteHtmlFiles("_Food_Habits" & ".html")
            Dim ps As New Process()
            ps.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Food_Habits.html"
            ps.Start()
            ' Disposing dsFoodHabits here means it must be filled again before this method can run
            ' again.
            dsFoodHabits.Dispose()
            dsFoodHabits = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the birth page from row 0 of Birth and adds one row per stored birth picture when
    ''' SelectBirthPictures returns True. An empty date or time leaves its cell empty.
    ''' </summary>
    Public Sub WriteHTMLBirth()
        ' Head, contact block and file handling match the first-pram page; the Birth table is
        ' longer, and the picture section loops over the BirthPictures rows.
        Try
            Dim i As Integer
            Dim bm As Bitmap
            Dim b() As Byte
            Dim strPictureName As String
            strHTMLDocument = "<html><head>" _
                & "<meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>" _
                & "<title>The Birth</title></head>" _
                & "<body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument = strHTMLDocument _
                & "<font size=""3""><p align=""left"">" _
                & dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString _
                & " " & dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString _
                & "<br>" & dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString _
                & "<br></font></p><hr><br>"
            Dim dr As DataRow
            dr = dsBirth.Tables("Birth").Rows(0)
            ' Dates go through DateText and times through TimeText. Duration, weight and length
            ' print the number, a space and the stored unit column, so a BabyWeight of 3500 with a
            ' BabyWeightDim of "g" prints "3500 g".
            strHTMLDocument = strHTMLDocument _
                & "<p align=""left""><b><font size=""3"">" & strChildName _
                & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString _
                & "</font></b></p>" _
                & "<table border=""1"" cellpadding=""4"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2"">" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label1").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(dr("LabourDate")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(dr("LabourStartAt").ToString) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("LabourWhere").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label5").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("Symptoms").ToString _
                & "</font></b></td></tr>" _
                & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label6").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(dr("WentToHospitalDate")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label7").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(dr("WentToHospitalTime")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label8").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("WasMetBy").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label9").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("LaburDuration").ToString _
                & " " & dr("LaburDurationDim").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label10").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & DateText(dr("BirthDate")) _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label11").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & TimeText(dr("BirthTime")) _
                & "</font></b></td></tr>"
            ' Girl is read as text and converted by CBool, so "True" selects the chkGirl caption
            ' and "False" the chkBoy caption. An empty or DBNull value cannot be converted and
            ' throws, which ends the method in the Catch before any file is written.
            If CBool(dsBirth.Tables("Birth").Rows(0)("Girl").ToString) Then
                strHTMLDocument = strHTMLDocument _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("WhatSex").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("chkGirl").ToString _
                & "</font></b></td></tr>"
            Else
                strHTMLDocument = strHTMLDocument _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("WhatSex").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("chkBoy").ToString _
                & "</font></b></td></tr>"
            End If
            ' The TabPage2 and TabPage3 rows are centred section headings with empty value cells,
            ' and Label17 also has no value. TabPage3 appears twice: once as a heading and once,
            ' with a colon, as the caption for BirthNotes.
            strHTMLDocument = strHTMLDocument _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label12").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("EyeColor").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label13").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("HairColor").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Frame6").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("BabyWeight").ToString _
                & " " & dr("BabyWeightDim").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Frame7").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("BabyLength").ToString _
                & " " & dr("BabyLengthDim").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("TabPage2").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label14").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("HospitalName").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label15").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("MidwifeName").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label16").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("NurseNames").ToString _
                & "</font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("Label17").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" _
                & "<tr><td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("TabPage3").ToString _
                & "</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td>" _
                & "<tr><td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("TabPage3").ToString _
                & ":</font></b></td>" _
                & "<td width=""7%"" align=""left"" ><b><font size=""2"">" & dr("BirthNotes").ToString _
                & "</font></b></td></tr>"
            dr = Nothing
            ' The heading row with the TabPage7 caption is written as soon as SelectBirthPictures
            ' returns True, even if no row later yields a picture.
            If SelectBirthPictures() = True Then
                strHTMLDocument = strHTMLDocument _
                    & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0)("TabPage7").ToString _
                    & "</font></b></td>" _
                    & "<td width=""7%"" align=""left"" ><b><font size=""2""> </font></b></td></tr>"
                ' The loop runs from 0 to Count - 1, so an empty BirthPictures table adds nothing
                ' after the heading.
                For i = 0 To dsBirthPictures.Tables("BirthPictures").Rows.Count - 1
                    ' HtmlFolderPath is checked again for each row; when it is empty no picture is
                    ' exported, and only the heading remains.
                    If dsMyRec.Tables("MyRecord").Rows(0)("HtmlFolderPath").ToString <> "" Then
                        If Not IsDBNull(dsBirthPictures.Tables("BirthPictures").Rows(i)("BirthPicture")) Then
                            strPictureName = dsBirthPictures.Tables("BirthPictures").Rows(i)("PictureName").ToString
                            ' The stored name becomes a file name by turning spaces into
                            ' underscores and ø, æ, å and their capitals into oe, ae, aa. For
                            ' example, "Første bad" becomes "Foerste_bad.jpg". Two names that map
                            ' to the same text share one file name.
                            strPictureName = Replace(strPictureName, " ", "_")
                            strPictureName = Replace(strPictureName, "ø", "oe")
                            strPictureName = Replace(strPictureName, "æ", "ae")
                            strPictureName = Replace(strPictureName, "å", "aa")
                            strPictureName = Replace(strPictureName, "Ø", "Oe")
                            strPictureName = Replace(strPictureName, "Æ", "Ae")
                            strPictureName = Replace(strPictureName, "Å", "Aa")
                            b = dsBirthPictures.Tables("BirthPictures").Rows(i)("BirthPicture")
                            ' This repeats the copy-before-close step used for the pram picture,
                            ' once per row, so Picture2 ends up showing the last exported picture.
                            Dim ms As New MemoryStream(b)
                            Dim m_Image As Image = Image.FromStream(ms)
                            Picture2.Image = m_Image
                            bm = New Bitmap(m_Image)
                            ms.Close()
                            Picture2.Image = bm
                            Picture2.Refresh()
                            Call StretchSourcePictureFromPicture(bm, Picture2)
                            ' Each picture is saved under its cleaned name, uploaded by that name,
                            ' then removed from m_Path.
                            Picture2.Image.Save(IO.Path.Combine(m_Path, strPictureName & ".jpg"))
                            UploadFTPFile(strPictureName & ".jpg")
                            System.IO.File.Delete(m_Path & "\" & strPictureName & ".jpg")
                            ' The caption cell shows the original PictureName, while the img src
                            ' uses the cleaned file name.
                            strHTMLDocument = strHTMLDocument _
                                & "<td width=""7%"" align=""right"" bgcolor=""#FFFF00""><b><font size=""2"">" & dsBirthPictures.Tables("BirthPictures").Rows(i)("PictureName").ToString _
                                & "</font></b></td>" _
                                & "<td><img src=" & strHtmlFolderPath & strPictureName & ".jpg width=""200"" height=""210""></td></tr>"
                        End If
                    End If
                Next
            End If
            strHTMLDocument = strHTMLDocument & "</table></body></html>"
            ' With a strChildName of "Baby" this writes "Baby_The_Birth.html" to m_Path.
            strDocumentName = m_Path & "\" & strChildName & "_The_Birth.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)
            strName = strChildName & "_The_Birth.html"
            UploadFTPFile(strName)
            Call DeleteHtmlFiles("_The_Birth" & ".html")
            Dim ps As New Process()
            ps.StartInfo.FileName = strHtmlFolderPath & strChildName & "_The_Birth.html"
            ps.Start()
            ' Both datasets this page reads are disposed and cleared, so dsBirth and
            ' dsBirthPictures must be reloaded before the next call.
            dsBirth.Dispose()
            dsBirth = Nothing
            dsBirthPictures.Dispose()
            dsBirthPictures = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
