' Builds three picture pages, one each for birth, infant and child pictures, as HTML tables, puts
' their images and the finished page on the web folder, and opens the page from there. The three
' methods share one pattern and differ only in the data set, table, blob column and file suffix
' they use. Each method reads the sender block from the first row of dsMyRec and its headings from
' the first row of dsLanguage. It then writes one table row per picture into the form-level
' strHTMLDocument, reusing strName for image and page names. Each turns one temporary JPG at a
' time into an upload through Picture1.
Option Strict On
Option Explicit On 
Option Infer Off
Imports System.IO
Imports System.Net
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends every row of dsBirthPictures.Tables("BirthPictures") to the web folder as a table row,
    ''' then writes, uploads and opens the page named after strChildName with the suffix
    ''' _Pictures_Birth.html. dsMyRec, dsLanguage, m_Path and strHtmlFolderPath must all be set
    ''' before the call.
    ''' </summary>
    Public Sub WriteHTMLPicturesBirth()
        ' Every failure is caught below and shown. A bad row stops the loop, so later rows
        ' are skipped and no page is written or opened.
        Try
            ' The page declares the encoding FileOpen writes with (Encoding.Default), so
            ' non-ASCII letters show correctly.
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Pictures</title></head><body bgcolor=#C0C0C0></head><body>"
            ' Reads the first row of MyRecord, so an empty table throws and goes to the Catch, and
            ' no page is written. Each field is HTML-encoded, so a value such as "A & B" shows as
            ' typed.
            strHTMLDocument &= "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString) & "<br></font></p>" & "<hr>" & "<br>"
            ' The four heading cells come from the Language row in the order Label12, Label4,
            ' Label3, ThePicture. The data cells below must follow that order: name, date,
            ' caption, picture.
            strHTMLDocument &= "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & WebUtility.HtmlEncode(strChildName) & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "3" & Chr(34) & " cellspacing=" & Chr(34) & "3" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & "<tr>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label12").ToString & "</font></b></td>"
            strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("ThePicture").ToString & "</font></b></td>" & "</tr>"

            ' With no rows the range is 0 To -1, so the loop is skipped and the page has only the
            ' sender block and the table headings.
            For i As Integer = 0 To dsBirthPictures.Tables("BirthPictures").Rows.Count - 1
                Dim dRow As DataRow = dsBirthPictures.Tables("BirthPictures").Rows(i)
                ' strName is a form field shared with the page name below, so it is cleared for
                ' each row before that row's name is built.
                strName = ""
                ' The visible name cell is encoded from the raw PictureName. The underscored and
                ' transliterated form built below is used only for the file name.
                strHTMLDocument &= "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureName").ToString) & "</font></td>"
                ' An empty or non-date value leaves the cell empty. The date
                ' is formatted in the current culture's short pattern.
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(dRow("PictureDate")) & "</font></td>"
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureCaption").ToString) & "</font></td>"

                ' The file name comes from PictureName. Spaces become underscores and the six
                ' Danish/Norwegian letters become two-letter forms, so "Lille Søster" becomes
                ' "Lille_Soester". All other characters pass unchanged. Two rows with the same
                ' name give the same file name, so both img tags point to one file.
                strName = dRow("PictureName").ToString
                strName = Replace(strName, " ", "_")
                strName = Replace(strName, "ø", "oe")
                strName = Replace(strName, "æ", "ae")
                strName = Replace(strName, "å", "aa")
                strName = Replace(strName, "Ø", "Oe")
                strName = Replace(strName, "Æ", "Ae")
                strName = Replace(strName, "Å", "Aa")

                ' A stored blob takes priority over a file path. PicturePath is only looked at
                ' when BirthPicture is DBNull.
                If Not IsDBNull(dRow("BirthPicture")) Then
                    Dim bytes() As Byte = DirectCast(dRow("BirthPicture"), Byte())
                    Dim str As New MemoryStream(bytes)
                    ' Image.FromStream needs its stream open while the image is used. Copying it
                    ' into a new Bitmap first is what lets the stream be closed two lines down.
                    Dim img As Image = Image.FromStream(str)
                    Picture2.Image = img
                    Dim bm As New Bitmap(img)
                    str.Close()
                    Picture1.Image = bm
                    Picture1.Refresh()
                    ' Picture1 must already hold bm when this call is made, because the save below
                    ' reads Picture1.Image, not bm.
                    StretchSourcePictureFromPicture(bm, Picture1)
                    ' The .jpg extension does not pick the encoder. Save with only a path writes
                    ' in the image's own format.
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    ' Only the file name is passed to the upload, so the name saved here, the
                    ' uploaded name and the img src below must all be built from the same strName.
                    UploadFTPFile(strName & ".jpg")
                    ' The local copy is removed right after the upload, so each picture takes room
                    ' in m_Path only while its own row is handled.
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    ' The src is the web folder path plus the file name, so the page points at the
                    ' uploaded copy, shown at 200×210 whatever the stored size.
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                ElseIf dRow("PicturePath").ToString <> "" Then
                    ' DirectCast needs Image.FromFile to give a raster Bitmap. A missing file or a
                    ' non-bitmap image throws, and the loop stops in the Catch.
                    Dim bm As Bitmap = DirectCast(Image.FromFile(dRow("PicturePath").ToString), Bitmap)
                    ' The thumbnail is always 480×640, so a 3000×2000 photo is squeezed to
                    ' portrait proportions. DrawImage then redraws the whole source rectangle into
                    ' the whole thumb with bicubic interpolation.
                    Dim thumb As New Bitmap(bm, 480, 640)
                    Dim g As Graphics = Graphics.FromImage(thumb)
                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(bm, New Rectangle(0, 0, thumb.Width, thumb.Height), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
                    g.Dispose()
                    Picture1.Image = thumb
                    ' The save must happen before thumb.Dispose on the next line, because
                    ' Picture1.Image refers to that same bitmap.
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    thumb.Dispose()
                    UploadFTPFile(strName & ".jpg")
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                Else
                    ' Rows with neither a blob nor a path still get a fourth, blank cell, so every
                    ' row has four cells.
                    strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & "> </font></td></tr>"
                End If
            Next

            ' Ends the document after the last row. The same closing string is used by the Child
            ' and Infant pages.
            strHTMLDocument &= "</body></html>"

            ' The page is written locally under m_Path with a name fixed by strChildName and the
            ' suffix, so a new run writes over the previous page of the same kind.
            strDocumentName = m_Path & "\" & strChildName & "_Pictures_Birth.html"
            ' File number 1 is used directly, so no other file may be open under number 1 at this
            ' point. Output mode truncates an existing file.
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            ' strName is reused here to hold the page file name for the upload, in the same way as
            ' it held each image name in the loop.
            strName = strChildName & "_Pictures_Birth.html"
            UploadFTPFile(strName)

            ' Only the suffix is passed, which keeps the Birth, Child and Infant pages apart by
            ' name.
            DeleteHtmlFiles("_Pictures_Birth.html")

            'Displaying the document :)
            Dim myProcess As New Process
            ' The page is opened from strHtmlFolderPath, the same prefix as the image sources, so
            ' the browser shows the uploaded page with its uploaded pictures.
            myProcess.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Pictures_Birth.html"
            myProcess.Start()

            ' The data set is released here. A second call without reloading dsBirthPictures fails
            ' at the loop and is caught and shown.
            dsBirthPictures.Dispose()
            ' Setting the field to Nothing after Dispose makes a later use fail with a null
            ' reference instead of reading a disposed set.
            dsBirthPictures = Nothing
        Catch ex As Exception
            ' Debug.Print writes only in builds where DEBUG is defined. The message box is what
            ' the user always sees.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the birth page, but it reads dsChildPictures.Tables("ChildPictures") and the
    ''' ChildPicture blob column, and writes and opens a page with the suffix _Pictures_Child.html.
    ''' </summary>
    Public Sub WriteHTMLPicturesChild()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Pictures</title></head><body bgcolor=#C0C0C0></head><body>"
            ' As in the birth page, the sender block needs at least one MyRecord row, or the
            ' method stops in the Catch before the table is started.
            strHTMLDocument &= "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString) & "<br></font></p>" & "<hr>" & "<br>"
            strHTMLDocument &= "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & WebUtility.HtmlEncode(strChildName) & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "3" & Chr(34) & " cellspacing=" & Chr(34) & "3" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & "<tr>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label12").ToString & "</font></b></td>"
            strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("ThePicture").ToString & "</font></b></td>" & "</tr>"

            ' One table row per ChildPictures row. An empty table gives a page with headings only.
            For i As Integer = 0 To dsChildPictures.Tables("ChildPictures").Rows.Count - 1
                Dim dRow As DataRow = dsChildPictures.Tables("ChildPictures").Rows(i)
                strName = ""
                strHTMLDocument &= "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureName").ToString) & "</font></td>"
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(dRow("PictureDate")) & "</font></td>"
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureCaption").ToString) & "</font></td>"

                ' Same file-name rule as the birth page. A caption-only difference between two
                ' rows does not change the name, so equal PictureName values share one file.
                strName = dRow("PictureName").ToString
                strName = Replace(strName, " ", "_")
                strName = Replace(strName, "ø", "oe")
                strName = Replace(strName, "æ", "ae")
                strName = Replace(strName, "å", "aa")
                strName = Replace(strName, "Ø", "Oe")
                strName = Replace(strName, "Æ", "Ae")
                strName = Replace(strName, "Å", "Aa")

                ' The ChildPicture blob wins over PicturePath. The blob is decoded, stretched
                ' through Picture1, saved, uploaded and removed locally, in that order.
                If Not IsDBNull(dRow("ChildPicture")) Then
                    Dim bytes() As Byte = DirectCast(dRow("ChildPicture"), Byte())
                    Dim str As New MemoryStream(bytes)
                    Dim img As Image = Image.FromStream(str)
                    Picture2.Image = img
                    Dim bm As New Bitmap(img)
                    str.Close()
                    Picture1.Image = bm
                    Picture1.Refresh()
                    StretchSourcePictureFromPicture(bm, Picture1)
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    UploadFTPFile(strName & ".jpg")
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                ElseIf dRow("PicturePath").ToString <> "" Then
                    ' The file-path branch always scales to 480×640, the same as the birth page.
                    Dim bm As Bitmap = DirectCast(Image.FromFile(dRow("PicturePath").ToString), Bitmap)
                    Dim thumb As New Bitmap(bm, 480, 640)
                    Dim g As Graphics = Graphics.FromImage(thumb)
                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(bm, New Rectangle(0, 0, thumb.Width, thumb.Height), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
                    g.Dispose()
                    Picture1.Image = thumb
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    thumb.Dispose()
                    UploadFTPFile(strName & ".jpg")
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                Else
                    ' A blank picture cell keeps the row at four cells when neither a blob nor a
                    ' path is present.
                    strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & "> </font></td></tr>"
                End If
            Next

            strHTMLDocument &= "</body></html>"

            ' The page name uses the _Pictures_Child.html suffix, so it never collides with the
            ' Birth or Infant page of the same child.
            strDocumentName = m_Path & "\" & strChildName & "_Pictures_Child.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Pictures_Child.html"
            UploadFTPFile(strName)

            ' Handles only names that end in the child-page suffix.
            DeleteHtmlFiles("_Pictures_Child.html")

            'Displaying the document :)
            Dim myProcess As New Process
            myProcess.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Pictures_Child.html"
            myProcess.Start()

            ' dsChildPictures must be filled again before the next call, as with the birth set.
            dsChildPictures.Dispose()
            dsChildPictures = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the other two pages, but it reads dsInfancyPictures.Tables("InfancyPictures")
    ''' and the InfancyPicture blob column, with the page suffix _Pictures_Infant.html.
    ''' </summary>
    Public Sub WriteHTMLPicturesInfant()
        Try
            strHTMLDocument = "<html><head><meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=" & System.Text.Encoding.Default.WebName & Chr(34) & "><title>Pictures</title></head><body bgcolor=#C0C0C0></head><body>"
            strHTMLDocument &= "<font size=" & Chr(34) & "3" & Chr(34) & "><p align=" & Chr(34) & "left" & Chr(34) & ">" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherFirstName").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("MotherLastName").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Address1").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Zip").ToString) & " " & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Town").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("Country").ToString) & "<br>" & WebUtility.HtmlEncode(dsMyRec.Tables("MyRecord").Rows(0)("EMail").ToString) & "<br></font></p>" & "<hr>" & "<br>"
            strHTMLDocument &= "<p align=" & Chr(34) & "left" & Chr(34) & "><b><font size=" & Chr(34) & "3" & Chr(34) & ">" & WebUtility.HtmlEncode(strChildName) & " - " & dsLanguage.Tables("Language").Rows(0)("Form").ToString & "</font></b></p>" & "<table border=" & Chr(34) & "1" & Chr(34) & " cellpadding=" & Chr(34) & "3" & Chr(34) & " cellspacing=" & Chr(34) & "3" & Chr(34) & " style=" & Chr(34) & "border-collapse: collapse" & Chr(34) & " bordercolor=" & Chr(34) & "#111111" & Chr(34) & " width=" & Chr(34) & "100%" & Chr(34) & " id=" & Chr(34) & "AutoNumber2" & Chr(34) & ">" & "<tr>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label12").ToString & "</font></b></td>"
            strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label4").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("Label3").ToString & "</font></b></td>" & "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " bgcolor=" & Chr(34) & "#FFFF00" & Chr(34) & "><b><font size=" & Chr(34) & "2" & Chr(34) & ">" & dsLanguage.Tables("Language").Rows(0)("ThePicture").ToString & "</font></b></td>" & "</tr>"

            ' Each InfancyPictures row becomes one table row with name, date, caption and picture
            ' cells. Any failing row ends the whole run in the Catch.
            For i As Integer = 0 To dsInfancyPictures.Tables("InfancyPictures").Rows.Count - 1
                Dim dRow As DataRow = dsInfancyPictures.Tables("InfancyPictures").Rows(i)
                strName = ""
                strHTMLDocument &= "<tr><td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureName").ToString) & "</font></td>"
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & DateText(dRow("PictureDate")) & "</font></td>"
                strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & ">" & WebUtility.HtmlEncode(dRow("PictureCaption").ToString) & "</font></td>"

                ' File names follow the same transliteration rule, so "Første bad" is saved and
                ' linked as "Foerste_bad.jpg".
                strName = dRow("PictureName").ToString
                strName = Replace(strName, " ", "_")
                strName = Replace(strName, "ø", "oe")
                strName = Replace(strName, "æ", "ae")
                strName = Replace(strName, "å", "aa")
                strName = Replace(strName, "Ø", "Oe")
                strName = Replace(strName, "Æ", "Ae")
                strName = Replace(strName, "Å", "Aa")

                ' A non-null InfancyPicture blob is used, and PicturePath is ignored for that row.
                If Not IsDBNull(dRow("InfancyPicture")) Then
                    Dim bytes() As Byte = DirectCast(dRow("InfancyPicture"), Byte())
                    Dim str As New MemoryStream(bytes)
                    Dim img As Image = Image.FromStream(str)
                    Picture2.Image = img
                    Dim bm As New Bitmap(img)
                    str.Close()
                    Picture1.Image = bm
                    Picture1.Refresh()
                    StretchSourcePictureFromPicture(bm, Picture1)
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    UploadFTPFile(strName & ".jpg")
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                ElseIf dRow("PicturePath").ToString <> "" Then
                    ' A path value that points to no readable file throws here. The rows already
                    ' uploaded stay uploaded, but no page is written.
                    Dim bm As Bitmap = DirectCast(Image.FromFile(dRow("PicturePath").ToString), Bitmap)
                    Dim thumb As New Bitmap(bm, 480, 640)
                    Dim g As Graphics = Graphics.FromImage(thumb)
                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(bm, New Rectangle(0, 0, thumb.Width, thumb.Height), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
                    g.Dispose()
                    Picture1.Image = thumb
                    Picture1.Image.Save(IO.Path.Combine(m_Path, strName & ".jpg"))
                    thumb.Dispose()
                    UploadFTPFile(strName & ".jpg")
                    File.Delete(m_Path & "\" & strName & ".jpg")
                    Picture1.Image = Nothing
                    strHTMLDocument &= "<td><img src=" & Chr(34) & WebUtility.HtmlEncode(strHtmlFolderPath & strName & ".jpg") & Chr(34) & " width=" & Chr(34) & "200" & Chr(34) & " height=" & Chr(34) & "210" & Chr(34) & "></td></tr>"
                Else
                    strHTMLDocument &= "<td width=" & Chr(34) & "7%" & Chr(34) & " align=" & Chr(34) & "left" & Chr(34) & " ><font size=" & Chr(34) & "2" & Chr(34) & "> </font></td></tr>"
                End If
            Next

            strHTMLDocument &= "</body></html>"

            ' Written into m_Path like the other pages, and overwritten by the next infant page
            ' for the same child name.
            strDocumentName = m_Path & "\" & strChildName & "_Pictures_Infant.html"
            FileOpen(1, strDocumentName, OpenMode.Output)
            PrintLine(1, strHTMLDocument)
            FileClose(1)

            strName = strChildName & "_Pictures_Infant.html"
            UploadFTPFile(strName)

            DeleteHtmlFiles("_Pictures_Infant.html")

            'Displaying the document :)
            Dim myProcess As New Process
            ' Opened from the web folder path, like the other two pages.
            myProcess.StartInfo.FileName = strHtmlFolderPath & strChildName & "_Pictures_Infant.html"
            myProcess.Start()

            ' The infancy set is released after a successful run only. When an exception is
            ' caught, the data set stays loaded.
            dsInfancyPictures.Dispose()
            dsInfancyPictures = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
