Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "HTML - brought over from frmCompleteMemoryBook"

    ''' <summary>
    ''' Page start shared by the pages below: head, grey body and the mother's address block, the
    ''' same markup as the other WriteHTML* pages.
    ''' </summary>
    Private Function HtmlStart(ByVal strTitle As String) As String
        With dsMyRec.Tables("MyRecord").Rows(0)
            Return "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """><title>" & strTitle & "</title></head><body bgcolor=#C0C0C0></head><body>" &
                "<font size=""3""><p align=""left"">" & .Item("MotherFirstName").ToString & " " & .Item("MotherLastName").ToString & "<br>" &
                .Item("Address1").ToString & "<br>" & .Item("Zip").ToString & " " & .Item("Town").ToString & "<br>" &
                .Item("Country").ToString & "<br>" & .Item("EMail").ToString & "<br></font></p><hr><br>"
        End With
    End Function

    ''' <summary>
    ''' A bold title line followed by the opening of a bordered table whose first row holds the
    ''' given column captions on yellow.
    ''' </summary>
    Private Function HtmlHead(ByVal strTitle As String, ByVal ParamArray strCaptions() As String) As String
        Dim strHead As String = "<p align=""left""><b><font size=""3"">" & strTitle & "</font></b></p>" &
            "<table border=""1"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"" id=""AutoNumber2""><tr>"
        For Each strCaption As String In strCaptions
            strHead &= "<td width=""7%"" align=""center"" bgcolor=""#FFFF00""><b><font size=""2"">" & strCaption & "</font></b></td>"
        Next
        Return strHead & "</tr>"
    End Function

    ''' <summary>
    ''' One table row; the first cell is centred (the date), the others left-aligned.
    ''' </summary>
    Private Function HtmlCell(ByVal ParamArray strValues() As String) As String
        Dim strRow As String = "<tr>"
        For intCell As Integer = 0 To strValues.Length - 1
            strRow &= "<td width=""7%"" align=""" & If(intCell = 0, "center", "left") & """ ><font size=""2"">" & strValues(intCell) & "</font></td>"
        Next
        Return strRow & "</tr>"
    End Function

    ''' <summary>
    ''' Ends a page as the other WriteHTML* pages do: written to m_Path, uploaded, the local copy
    ''' deleted, and the uploaded copy opened.
    ''' </summary>
    Private Sub HtmlFinish(ByVal strSuffix As String)
        strDocumentName = m_Path & "\" & strChildName & strSuffix
        FileOpen(1, strDocumentName, OpenMode.Output)
        PrintLine(1, strHTMLDocument)
        FileClose(1)

        strName = strChildName & strSuffix
        UploadFTPFile(strName)
        DeleteHtmlFiles(strSuffix)

        Dim ProcessView As New System.Diagnostics.Process
        ProcessView.StartInfo.FileName = strHtmlFolderPath & strChildName & strSuffix
        ProcessView.Start()
    End Sub

    ''' <summary>
    ''' The growth page (frmCompleteMemoryBook WriteHTMLWeightHeight): one row of dsWeightLength
    ''' holds the thirteen checkups; checkup n is captioned TabPage(n+1) and reads nDate, nLength
    ''' and nWeight.
    ''' </summary>
    Public Sub WriteHTMLWeightHeight()
        Try
            strHTMLDocument = HtmlStart("Health")
            With dsWeightLength.Tables("WeightLength").Rows(0)
                strHTMLDocument &= HtmlHead(strChildName & " - " & dsLanguage.Tables("Language").Rows(0).Item("Form").ToString,
                                            dsLanguage.Tables("Language").Rows(0).Item("Label1").ToString,
                                            dsLanguage.Tables("Language").Rows(0).Item("Label2").ToString & " (" & .Item("LengthDim").ToString & ")",
                                            dsLanguage.Tables("Language").Rows(0).Item("Label3").ToString & " (" & .Item("WeightDim").ToString & ")")
                For intCheck As Integer = 0 To 12
                    strHTMLDocument &= "<tr><td width=""7%"" align=""left"" colspan=""3""><b><font size=""2"">" & dsLanguage.Tables("Language").Rows(0).Item("TabPage" & intCheck + 1).ToString & "</font></b></td></tr>"
                    strHTMLDocument &= HtmlCell(DateText(.Item(intCheck & "Date")), .Item(intCheck & "Length").ToString, .Item(intCheck & "Weight").ToString)
                Next
            End With
            strHTMLDocument &= "</table></body></html>"

            HtmlFinish("_Height_Weight.html")

            dsWeightLength.Dispose()
            dsWeightLength = Nothing
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The infant health page (frmCompleteMemoryBook WriteHTMLHealthInfant).
    ''' </summary>
    Public Sub WriteHTMLHealthInfant()
        WriteHTMLHealth("Infant", "Health Infant", dsHealthControlInfant, dsVaccinationInfant, dsIllnessInfant)
        dsHealthControlInfant = Nothing
        dsVaccinationInfant = Nothing
        dsIllnessInfant = Nothing
    End Sub

    ''' <summary>
    ''' The child health page (frmCompleteMemoryBook WriteHTMLHealthChild).
    ''' </summary>
    Public Sub WriteHTMLHealthChild()
        WriteHTMLHealth("Child", "Health", dsHealthControlChild, dsVaccinationChild, dsIllnessChild)
        dsHealthControlChild = Nothing
        dsVaccinationChild = Nothing
        dsIllnessChild = Nothing
    End Sub

    ''' <summary>
    ''' The health page shared by infant and child: checkups, vaccinations and illnesses, each
    ''' only when cmdPrint_Click's Select found rows for it (boolPrint1..3). strAge ("Infant" or
    ''' "Child") completes the table names and the file name _Health_&lt;strAge&gt;.html.
    ''' </summary>
    Private Sub WriteHTMLHealth(ByVal strAge As String, ByVal strTitle As String, ByVal dsControl As DataSet, ByVal dsVaccination As DataSet, ByVal dsIllness As DataSet)
        Try
            ' With no part to show there is no page, and dsLanguage may hold another section's
            ' captions.
            If Not (boolPrint1 Or boolPrint2 Or boolPrint3) Then Exit Sub
            strHTMLDocument = HtmlStart(strTitle)
            With dsLanguage.Tables("Language").Rows(0)
                If boolPrint1 = True Then
                    strHTMLDocument &= HtmlHead(strChildName & " - " & .Item("FormName1").ToString, .Item("Label1").ToString, .Item("Label7").ToString)
                    For Each drControl As DataRow In dsControl.Tables("HealthControl" & strAge).Rows
                        strHTMLDocument &= HtmlCell(DateText(drControl.Item("ControlDate")), drControl.Item("ControlNote").ToString)
                    Next
                    strHTMLDocument &= "</table>"
                End If
                If boolPrint2 = True Then
                    strHTMLDocument &= "<br>" & HtmlHead(.Item("FormName2").ToString, .Item("Label8").ToString, .Item("Label3").ToString, .Item("Label4").ToString, .Item("Label7").ToString)
                    For Each drVaccination As DataRow In dsVaccination.Tables("Vaccination" & strAge).Rows
                        strHTMLDocument &= HtmlCell(DateText(drVaccination.Item("VaccinationDate")), drVaccination.Item("VaccinationByDoctor").ToString,
                                                    drVaccination.Item("VaccinationWhere").ToString, drVaccination.Item("VaccinationNote").ToString)
                    Next
                    strHTMLDocument &= "</table>"
                End If
                If boolPrint3 = True Then
                    strHTMLDocument &= "<br>" & HtmlHead(.Item("FormName3").ToString, .Item("Label10").ToString, .Item("Label21").ToString, .Item("Label6").ToString, .Item("Label9").ToString)
                    For Each drIllness As DataRow In dsIllness.Tables("Illness" & strAge).Rows
                        strHTMLDocument &= HtmlCell(DateText(drIllness.Item("IllnessDate")), drIllness.Item("IllnessSymptom").ToString,
                                                    drIllness.Item("IllnessDoctorName").ToString, drIllness.Item("IllnessNote").ToString)
                    Next
                    strHTMLDocument &= "</table>"
                End If
            End With
            strHTMLDocument &= "</body></html>"

            HtmlFinish("_Health_" & strAge & ".html")

            If dsControl IsNot Nothing Then dsControl.Dispose()
            If dsVaccination IsNot Nothing Then dsVaccination.Dispose()
            If dsIllness IsNot Nothing Then dsIllness.Dispose()
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region

End Class
