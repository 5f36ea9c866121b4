Public Class frmFertilityCalc


    Private Sub ShowColors()
        ' Any failure is only printed to debug output, so colours set before the failing line stay
        ' and the rest keep their designer values.
        Try
            Dim sqlFSet As String = "SELECT * FROM FormSetUp"
            Dim daFSet As New OleDb.OleDbDataAdapter(sqlFSet, ConKids)
            Dim FSet As New DataSet
            daFSet.Fill(FSet, "FormSetUp")
            Dim rowFSet As DataRow
            Dim strFormBackColor, strTextColorFore As String
            ' Only the first FormSetUp row is used; with no rows the designer colours remain.
            If FSet.Tables("FormSetUp").Rows.Count > 0 Then
                rowFSet = FSet.Tables("FormSetUp").Rows(0)
                strFormBackColor = rowFSet.Item("FormBackColor").ToString
                strTextColorFore = rowFSet.Item("FormTextForeColor").ToString
                Me.BackColor = SelectColors(strFormBackColor)
                Me.Label1.ForeColor = SelectColors(strTextColorFore)
                Me.Label2.ForeColor = SelectColors(strTextColorFore)
                Me.Label3.ForeColor = SelectColors(strTextColorFore)
                Me.Label4.ForeColor = SelectColors(strTextColorFore)
                Me.Label5.ForeColor = SelectColors(strTextColorFore)
                Me.Label6.ForeColor = SelectColors(strTextColorFore)
                Me.Label7.ForeColor = SelectColors(strTextColorFore)
                Me.Label8.ForeColor = SelectColors(strTextColorFore)

                Me.lblFertility.ForeColor = SelectColors(strTextColorFore)
                Me.lblOvulation.ForeColor = SelectColors(strTextColorFore)
                Me.lblTerm.ForeColor = SelectColors(strTextColorFore)
                Me.Frame1.ForeColor = SelectColors(rowFSet.Item("FrameForegroundColor").ToString)
                Me.Frame1.BackColor = SelectColors(rowFSet.Item("FrameBackgroundColor").ToString)
                Frame2.ForeColor = SelectColors(rowFSet.Item("FrameForegroundColor").ToString)
                Frame2.BackColor = SelectColors(rowFSet.Item("FrameBackgroundColor").ToString)
                cmdCalc.ForeColor = SelectColors(rowFSet.Item("ButtonForeColor").ToString + "")
                ' The button gets the same Image object as the main form's picture box, not a
                ' copy.
                cmdCalc.BackgroundImage = frmMyChildren.picButtonBackPicture.Image

                rowFSet = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Works from the first day of the last period and the cycle length: ovulation comes 14 days
    ''' before the next period, the fertile days are the five days before ovulation and its day,
    ''' and the term is 280 days after the period for a 28-day cycle, a day later for each longer
    ''' day. A day that is not in the month makes New Date throw, and the labels stay as they were.
    ''' </summary>
    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Try
            Dim datPeriod As New Date(CInt(numYear.Value), CInt(numMonth.Value), CInt(numDay.Value))
            Dim datOvulation As Date = datPeriod.AddDays(numCyklus.Value - 14)
            lblFertility.Text = datOvulation.AddDays(-5).ToShortDateString & " - " & datOvulation.ToShortDateString
            lblOvulation.Text = datOvulation.ToShortDateString
            lblTerm.Text = datPeriod.AddDays(280 + numCyklus.Value - 28).ToShortDateString
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every activation, so saved colour changes appear when the user returns here, and the
    ''' database is queried each time.
    ''' </summary>
    Private Sub frmFertilityCalc_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ShowColors()
    End Sub

End Class
