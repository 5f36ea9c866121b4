Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmWeightLength
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the Birth rows for the child number in txtChild into dsBirth and returns True only
    ''' when at least one row came back. Any failure, including a child number that is not a whole
    ''' number, also returns False, so False does not prove the child has no birth record.
    ''' </summary>
    Function SelectBirth() As Boolean
        Try
            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            ' CLng rounds a decimal entry to the nearest whole number with halves going to even,
            ' so 12.5 selects child 12 and 13.5 selects child 14. Text that is not numeric throws
            ' here, before dsBirth is replaced, so dsBirth keeps the previous child's rows.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim daBirth As New OleDbDataAdapter(strSql, ConKids)
            ' A fresh DataSet on each call stops rows from an earlier child being merged with this
            ' child's rows.
            dsBirth = New DataSet
            daBirth.Fill(dsBirth, "Birth")
            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function    'End of function SelectBirth
    ''' <summary>
    ''' Same contract as SelectBirth, for the WeightLength rows held in dsWeightLength, including
    ''' the rounding of the child number and keeping the old rows when the number is not numeric.
    ''' </summary>
    Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM WeightLength WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim daWeight As New OleDbDataAdapter(strSql, ConKids)
            dsWeightLength = New DataSet
            daWeight.Fill(dsWeightLength, "WeightLength")
            If dsWeightLength.Tables("WeightLength").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function    'End of function SelectChild()
    ''' <summary>
    ''' Applies the saved colour scheme. Only the first FormSetUp row is read; any further rows are
    ''' ignored.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daColors As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColors As New DataSet
            daColors.Fill(dsColors, "FormSetUp")
            Dim strFormBackColor As String
            Dim strFormTextForeColor As String
            ' With no saved row nothing is changed and the form keeps its designer colours.
            If dsColors.Tables("FormSetUp").Rows.Count > 0 Then
                Dim drColors As DataRow = dsColors.Tables("FormSetUp").Rows(0)
                strFormBackColor = drColors.Item("FormBackColor").ToString
                strFormTextForeColor = drColors.Item("FormTextForeColor").ToString
                ' Labels 1 to 39 and lblChild share the text colour. A label added to the form
                ' keeps its designer colour unless it is listed here.
                Me.BackColor = SelectColors(strFormBackColor)
                Label1.ForeColor = SelectColors(strFormTextForeColor)
                Label2.ForeColor = SelectColors(strFormTextForeColor)
                Label3.ForeColor = SelectColors(strFormTextForeColor)
                Label4.ForeColor = SelectColors(strFormTextForeColor)
                Label5.ForeColor = SelectColors(strFormTextForeColor)
                Label6.ForeColor = SelectColors(strFormTextForeColor)
                Label7.ForeColor = SelectColors(strFormTextForeColor)
                Label8.ForeColor = SelectColors(strFormTextForeColor)
                Label9.ForeColor = SelectColors(strFormTextForeColor)
                Label10.ForeColor = SelectColors(strFormTextForeColor)
                Label11.ForeColor = SelectColors(strFormTextForeColor)
                Label12.ForeColor = SelectColors(strFormTextForeColor)
                Label13.ForeColor = SelectColors(strFormTextForeColor)
                Label14.ForeColor = SelectColors(strFormTextForeColor)
                Label15.ForeColor = SelectColors(strFormTextForeColor)
                Label16.ForeColor = SelectColors(strFormTextForeColor)
                Label17.ForeColor = SelectColors(strFormTextForeColor)
                Label18.ForeColor = SelectColors(strFormTextForeColor)
                Label19.ForeColor = SelectColors(strFormTextForeColor)
                Label20.ForeColor = SelectColors(strFormTextForeColor)
                Label21.ForeColor = SelectColors(strFormTextForeColor)
                Label22.ForeColor = SelectColors(strFormTextForeColor)
                Label23.ForeColor = SelectColors(strFormTextForeColor)
                Label24.ForeColor = SelectColors(strFormTextForeColor)
                Label25.ForeColor = SelectColors(strFormTextForeColor)
                Label26.ForeColor = SelectColors(strFormTextForeColor)
                Label27.ForeColor = SelectColors(strFormTextForeColor)
                Label28.ForeColor = SelectColors(strFormTextForeColor)
                Label29.ForeColor = SelectColors(strFormTextForeColor)
                Label30.ForeColor = SelectColors(strFormTextForeColor)
                Label31.ForeColor = SelectColors(strFormTextForeColor)
                Label32.ForeColor = SelectColors(strFormTextForeColor)
                Label33.ForeColor = SelectColors(strFormTextForeColor)
                Label34.ForeColor = SelectColors(strFormTextForeColor)
                Label35.ForeColor = SelectColors(strFormTextForeColor)
                Label36.ForeColor = SelectColors(strFormTextForeColor)
                Label37.ForeColor = SelectColors(strFormTextForeColor)
                Label38.ForeColor = SelectColors(strFormTextForeColor)
                Label39.ForeColor = SelectColors(strFormTextForeColor)

                lblChild.ForeColor = SelectColors(strFormTextForeColor)     'Child No
                ' Frames take their own foreground and background colours rather than the form's.
                Frame1.ForeColor = SelectColors(drColors.Item("FrameForegroundColor").ToString)
                Frame1.BackColor = SelectColors(drColors.Item("FrameBackgroundColor").ToString)
                Frame2.ForeColor = SelectColors(drColors.Item("FrameForegroundColor").ToString)
                Frame2.BackColor = SelectColors(drColors.Item("FrameBackgroundColor").ToString)
                ' Each tab page has its own BackColor that covers the form behind it, so it is
                ' given the form colour to match.
                TabPage1.BackColor = SelectColors(strFormBackColor)
                TabPage2.BackColor = SelectColors(strFormBackColor)
                TabPage3.BackColor = SelectColors(strFormBackColor)
                TabPage4.BackColor = SelectColors(strFormBackColor)
                TabPage5.BackColor = SelectColors(strFormBackColor)
                TabPage6.BackColor = SelectColors(strFormBackColor)
                TabPage7.BackColor = SelectColors(strFormBackColor)
                TabPage8.BackColor = SelectColors(strFormBackColor)
                TabPage9.BackColor = SelectColors(strFormBackColor)
                TabPage10.BackColor = SelectColors(strFormBackColor)
                TabPage11.BackColor = SelectColors(strFormBackColor)
                TabPage12.BackColor = SelectColors(strFormBackColor)
                TabPage13.BackColor = SelectColors(strFormBackColor)
                drColors = Nothing
            End If
        Catch ex As Exception
            ' Errors are only written to debug output. Colours set before the failing line stay
            ' applied, and the rest keep their designer values.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

End Class
