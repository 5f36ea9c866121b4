' Builds the printed pages for a child's birth record, teeth record and toy list on the shared
' cPrint object. Each routine first calls PrintHeading. It then takes captions from the first row
' of the Language table and values from the first row of dsBirth or dsTeeth, or from every row of
' the toys table passed in, printing each caption at x 30 and its value further right. Stored
' pictures are decoded from byte columns through a picture box before printing. Any exception is
' written to the debug output and stops the routine.
Imports System.IO

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region " Print Functions"

    ''' <summary>
    ''' Prints row 0 of the Birth table in three sections: birth details with weight and length, the
    ''' hospital with its picture, and the notes. Each caption and section title comes from a column
    ''' of Language row 0. An empty Birth or Language table makes Rows(0) throw, so nothing past the
    ''' heading is printed and the document is not ended.
    ''' </summary>
    Private Sub PrintBirth()
        Try
            PrintHeading()
            With cPrint

                'Details for birth
                .FontBold = True
                ' The title line is 12 point bold; the body then returns to 10 point regular for
                ' the caption/value pairs.
                .FontSize = 12
                .pPrint(strChildName + " - " + dsLanguage.Tables("Language").Rows(0).Item("Form").ToString, 30, False)
                .FontBold = False
                .FontSize = 10
                ' Printing an empty string at x -1 acts as a blank spacing line; the same call
                ' separates sections throughout.
                .pPrint("", -1, False)
                ' Each field is a pair: the caption at x 30 with True as the third argument, then
                ' its value at x 250 with False.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString, 30, True)
                ' An empty date or time prints empty. The date is
                ' printed in the current culture's short date format.
                .pPrint(DateText(dsBirth.Tables("Birth").Rows(0).Item("LabourDate")), 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString, 30, True)
                .pPrint(TimeText(dsBirth.Tables("Birth").Rows(0).Item("LabourStartAt").ToString), 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString, 30, True)
                ' Free-text fields go through pPrintM with a right edge of PageWidth - 30,
                ' mirroring the 30-unit left margin.
                .pPrintM(dsBirth.Tables("Birth").Rows(0).Item("LabourWhere").ToString & "", 250, .PageWidth - 30, False, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label5").ToString, 30, True)
                .pPrintM(dsBirth.Tables("Birth").Rows(0).Item("Symptoms").ToString & "", 250, .PageWidth - 30, False, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label6").ToString, 30, True)
                .pPrint(DateText(dsBirth.Tables("Birth").Rows(0).Item("WentToHospitalDate")), 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label7").ToString, 30, True)
                .pPrint(TimeText(dsBirth.Tables("Birth").Rows(0).Item("WentToHospitalTime").ToString), 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label8").ToString, 30, True)
                .pPrintM(dsBirth.Tables("Birth").Rows(0).Item("WasMetBy").ToString & "", 250, .PageWidth - 30, False, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label9").ToString, 30, True)
                ' Amount and unit are separate columns joined by a space: a duration of 12 with
                ' unit "h" prints as "12 h".
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("LaburDuration").ToString & " " & dsBirth.Tables("Birth").Rows(0).Item("LaburDurationDim").ToString & "", 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label10").ToString, 30, True)
                ' BirthDate is handed to DateText as text, while the other dates are passed as the
                ' raw field value.
                .pPrint(DateText(dsBirth.Tables("Birth").Rows(0).Item("BirthDate").ToString), 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label11").ToString, 30, True)
                .pPrint(TimeText(dsBirth.Tables("Birth").Rows(0).Item("BirthTime").ToString), 250, False)

                'print the checkboxes for the fields: Girl and Boy
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("WhatSex").ToString, 30, True)
                ' Girl is read as text and converted with CBool. "True" selects the chkGirl
                ' caption and "False" selects chkBoy. A null value gives empty text, so CBool
                ' throws and the routine ends in the Catch.
                If CBool(dsBirth.Tables("Birth").Rows(0).Item("Girl").ToString) = True Then
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("chkGirl").ToString, 250, False)
                Else
                    .pPrint(dsLanguage.Tables("Language").Rows(0).Item("chkBoy").ToString, 250, False)
                End If

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label12").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("EyeColor").ToString & "", 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label13").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("HairColor").ToString & "", 250, False)
                'frame "Birth Weight"
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame6").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("BabyWeight").ToString & " " & dsBirth.Tables("Birth").Rows(0).Item("BabyWeightDim").ToString & "", 250, False)
                'frame "Birth Length"
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Frame7").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("BabyLength").ToString & " " & dsBirth.Tables("Birth").Rows(0).Item("BabyLengthDim").ToString & "", 250, False)

                .pPrint("", -1, False)
                .FontBold = True
                ' The TabPage2 caption heads the hospital section in bold.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("TabPage2").ToString, 30, False)

                .FontBold = False
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label14").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("HospitalName").ToString & "", 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label15").ToString, 30, True)
                .pPrint(dsBirth.Tables("Birth").Rows(0).Item("MidwifeName").ToString & "", 250, False)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label16").ToString, 30, True)
                .pPrintM(dsBirth.Tables("Birth").Rows(0).Item("NurseNames").ToString & "", 250, .PageWidth - 30, False, False)
                ' The picture caption is printed even when no picture is stored.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label17").ToString, 30, False)
                'PrintPicture
                If Not dsBirth.Tables("Birth").Rows(0).Item("HospitalPicture") Is Nothing AndAlso Not IsDBNull(dsBirth.Tables("Birth").Rows(0).Item("HospitalPicture")) Then
                    Dim MyByteArray() As Byte
                    ' The column must hold a byte array; any other type makes this assignment
                    ' throw and ends the routine in the Catch.
                    MyByteArray = dsBirth.Tables("Birth").Rows(0).Item("HospitalPicture")

                    Dim ms As New MemoryStream(MyByteArray)
                    Dim MyImage As Image = System.Drawing.Image.FromStream(ms)
                    Picture1.Image = MyImage
                    ' GDI+ needs the source stream open for as long as an image loaded from it is
                    ' used. The image is therefore copied into a new Bitmap, the stream is closed
                    ' and the picture box is switched to the copy.
                    Dim MyBitmap As Bitmap = New Bitmap(MyImage)
                    ms.Close()
                    Picture1.Image = MyBitmap
                    Picture1.Refresh()

                    StretchSourcePictureFromPicture(MyBitmap, Picture1)
                    ' The picture box image, after StretchSourcePictureFromPicture, is printed at
                    ' x 250 and the current Y in a 100 by 110 area.
                    .pPrintPicture(Picture1.Image, 250, .CurrentY, 100, 110, False, True)
                End If
                ' The 110 units are reserved whether or not a picture was printed, so the notes
                ' section starts at the same height either way.
                .CurrentY = .CurrentY + 110
                .pPrint("", -1, False)
                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("TabPage3").ToString, 30, False)

                .FontBold = False
                ' The TabPage3 caption serves both as the section title and, with a colon added,
                ' as the label for the notes.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("TabPage3").ToString & ":", 30, True)
                .pPrintM(dsBirth.Tables("Birth").Rows(0).Item("BirthNotes").ToString & "", 250, .PageWidth - 30, False, False)
                ' The footer and pEndDoc are issued only when HasMorePages is False; otherwise the
                ' document is left open.
                If Not .HasMorePages Then
                    .pFooter("")
                    .pEndDoc()
                End If
            End With

        Catch ex As Exception
            ' Any failure, including a missing row or column, is only written to the debug output.
            ' The caller gets no error, and the footer and pEndDoc are skipped.
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Prints row 0 of the Teeth table: the lower teeth, then the upper teeth, each as ten
    ''' caption/value pairs, followed by the teeth picture and the note. Captions label1_0 to
    ''' label1_9 pair with columns Teeth(1) to Teeth(10), and label1_10 to label1_19 with Teeth(11)
    ''' to Teeth(20). Each caption index is one less than its column number, e.g. label1_14 with
    ''' Teeth(15).
    ''' </summary>
    Private Sub PrintTeeth()
        Try
            PrintHeading()
            Dim dRow As DataRow
            dRow = dsTeeth.Tables("Teeth").Rows(0)
            With cPrint
                .pPrint("", -1, False)
                .FontBold = True
                .FontItalic = True
                .FontSize = 12
                ' Unlike PrintBirth, the title is also italic and is set off by one blank line
                ' above and two below.
                .pPrint(strChildName + " - " + dsLanguage.Tables("Language").Rows(0).Item("Form").ToString, 30, False)
                .FontBold = False
                .FontItalic = False
                .pPrint("", -1, False)
                .pPrint("", -1, False)

                'The lower left side of the teeth
                .FontSize = 10

                .FontBold = True
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("LowerTeeth").ToString, 30, False)
                .FontBold = False
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1_0").ToString, 30, True)
                ' Values are placed at x 200 here, closer to the captions than the 250 used for
                ' the birth record.
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(1)").ToString, 200, False)

                ' Column lookup by name in a DataColumnCollection falls back to a case-insensitive
                ' match. The lowercase label1_n keys therefore find their columns as long as no
                ' two names differ only by case.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_1").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(2)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_2").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(3)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_3").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(4)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_4").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(5)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_5").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(6)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_6").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(7)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_7").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(8)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_8").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(9)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_9").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(10)").ToString & "", 200, False)
                .pPrint("", -1, False)

                .FontBold = True
                ' The upper teeth heading starts the second block of ten pairs after a blank line.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("UpperTeeth").ToString, 30, False)

                .FontBold = False
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_10").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(11)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_11").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(12)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_12").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(13)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_13").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(14)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_14").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(15)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_15").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(16)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_16").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(17)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_17").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(18)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_18").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(19)").ToString & "", 200, False)

                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label1_19").ToString, 30, True)
                .pPrint(dsTeeth.Tables("Teeth").Rows(0).Item("Teeth(20)").ToString & "", 200, False)

                .pPrint("", -1, False)

                'PrintPicture
                If Not dsTeeth.Tables("Teeth").Rows(0).Item("TeethPic") Is Nothing AndAlso Not IsDBNull(dsTeeth.Tables("Teeth").Rows(0).Item("TeethPic")) Then
                    Dim MyByteArray() As Byte
                    MyByteArray = dsTeeth.Tables("Teeth").Rows(0).Item("TeethPic")

                    ' This uses the same decode-and-copy sequence as the hospital picture, here
                    ' with Picture2.
                    Dim ms As New MemoryStream(MyByteArray)
                    Dim MyImage As Image = System.Drawing.Image.FromStream(ms)
                    Picture2.Image = MyImage
                    Dim MyBitmap As Bitmap = New Bitmap(MyImage)
                    ms.Close()
                    Picture2.Image = MyBitmap
                    Picture2.Refresh()

                    StretchSourcePictureFromPicture(MyBitmap, Picture2)
                    ' The image is printed at x 300 in a 200 by 210 area; the next line reserves
                    ' the 210 units whether or not a picture exists.
                    .pPrintPicture(Picture2.Image, 300, .CurrentY, 200, 210, False, True)
                End If
                .CurrentY = .CurrentY + 210
                .pPrint("", -1, False)
                ' The label6 caption labels the note, which is bounded like the birth free-text
                ' fields but starts at x 200.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("label6").ToString, 30, True)
                .pPrintM(dsTeeth.Tables("Teeth").Rows(0).Item("Note").ToString & "", 200, .PageWidth - 30, False, False)

                .pPrint("", -1, False)
                ' If the page is full after the note, only the footer is printed. The routine then
                ' returns before pEndDoc, leaving the document open.
                If .pEndOfPage(0) Then
                    .pFooter("")
                    Exit Sub
                End If

                dRow = Nothing

                If Not .HasMorePages Then

                    .pFooter("")
                    .pEndDoc()
                End If
            End With
        Catch ex As Exception
            ' As in PrintBirth, a failure is only written to the debug output, and the footer and
            ' pEndDoc are skipped.
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one row per toy of tabToys, with the name at x 30, the date at x 300, the price
    ''' right-aligned to x 450 and the note from x 500.
    ''' </summary>
    Public Sub PrintToysInfant(ByVal tabToys As DataTable)
        Try
            PrintHeading()
            Dim intIndex As Integer
            With cPrint
                ' No font size is set here, so the title uses whatever size cPrint currently has.
                .pPrint(strChildName + " - " + dsLanguage.Tables("Language").Rows(0).Item("Form").ToString, 30, False)
                .pPrint("", -1, False)
                .FontBold = True
                ' The column headings Label1 to Label4 are printed bold at x 30, 300, 400 and 500.
                ' The price heading starts at 400, while the prices below are right-aligned to
                ' 450.
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString, 30, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString, 300, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString, 400, True)
                .pPrint(dsLanguage.Tables("Language").Rows(0).Item("Label4").ToString, 500, False)

                ' A rule from x 30 to PageWidth - 30 separates the headings from the rows.
                .pLine(30, .PageWidth - 30, 1, True)
                .FontBold = False
                .pPrint("", -1, False)
                ' An empty table skips the loop, so only the headings and rule are printed before
                ' the document is ended.
                For intIndex = 0 To tabToys.Rows.Count - 1
                    .pPrint(tabToys.Rows(intIndex).Item("ToyName").ToString, 30, True)
                    ' An empty purchase date or price prints empty.
                    .pPrint(DateText(tabToys.Rows(intIndex).Item("PurchaseDate")), 300, True)
                    ' PriceText formats the price, and right justification at x 450 lines up the
                    ' last character of each price.
                    .pRightJust(PriceText(tabToys.Rows(intIndex).Item("PurchasePrice")), 450, False)
                    .pPrintM(tabToys.Rows(intIndex).Item("ToyNote").ToString & "", 500, .PageWidth - 30, False, False)
                    ' The page is checked after each row. When it is full, the footer is printed
                    ' and the routine returns, so later rows and pEndDoc are not reached in this
                    ' call.
                    If .pEndOfPage(0) Then
                        .pFooter("")
                        Exit Sub
                    End If
                Next

                ' The document is ended only when the loop finished without a page break and
                ' HasMorePages is False.
                If Not .HasMorePages Then
                    .pFooter("")
                    .pEndDoc()
                End If
            End With

        Catch ex As Exception
            ' As in the other routines, a failure such as a missing toy column is only written to
            ' the debug output.
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub

#End Region 'Print Functions


End Class
