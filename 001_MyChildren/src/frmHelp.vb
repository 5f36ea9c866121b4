Imports System.Data.OleDb

Public Class frmHelp
    Private strSql As String
    Dim dsLanguage As DataSet
    Dim dsLanguage2 As DataSet

    ''' <summary>
    ''' Only the first FormSetUp row is used; with no rows the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        strSql = "SELECT * FROM FormSetUp"
        Dim da As New OleDbDataAdapter(strSql, ConKids)
        Dim dsFormColors As New DataSet
        da.Fill(dsFormColors, "FormSetUp")

        Dim row As DataRow
        If dsFormColors.Tables("FormSetUp").Rows.Count > 0 Then
            row = dsFormColors.Tables("FormSetUp").Rows(0)
            Me.BackColor = SelectColors(row.Item("FormBackColor").ToString)
            Me.Label1.ForeColor = SelectColors(row.Item("FormTextForeColor").ToString)
            row = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the text box is reloaded from the table each time the form
    ''' regains focus.
    ''' </summary>
    Private Sub frmHelp_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        strSql = "SELECT * FROM "
        ' The table is named by Label1's text, so Label1 must be set before the form is activated.
        strSql &= Label1.Text
        strSql &= " WHERE CStr(MyLanguage) ="
        strSql &= "?"
        Dim da As New OleDbDataAdapter(strSql, ConKidLang)
        da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
        dsLanguage2 = New DataSet
        da.Fill(dsLanguage2, "Language2")

        If dsLanguage2.Tables("Language2").Rows.Count <= 0 Then
            strSql = "SELECT * FROM "
            strSql &= Label1.Text
            strSql &= " WHERE CStr(MyLanguage) ="
            strSql &= "'" & "English" & "'"
            da = New OleDbDataAdapter(strSql, ConKidLang)
            dsLanguage2 = New DataSet
            da.Fill(dsLanguage2, "Language2")
        End If

        ' Needs a row for the language or English. MyHelp must hold RTF, because RichTextBox
        ' throws on invalid RTF.
        Me.Text1.Rtf = dsLanguage2.Tables("Language2").Rows(0).Item("MyHelp").ToString
    End Sub

    Private Sub ReadText()
        strSql = "SELECT * FROM frmHelp WHERE CStr(MyLanguage) ="
        strSql &= "?"
        Dim da As New OleDbDataAdapter(strSql, ConKidLang)
        da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
        dsLanguage = New DataSet
        da.Fill(dsLanguage, "Language")

        If dsLanguage.Tables("Language").Rows.Count <= 0 Then
            strSql = "SELECT * FROM frmHelp WHERE CStr(MyLanguage) ="
            strSql &= "'" & "English" & "'"
            da = New OleDbDataAdapter(strSql, ConKidLang)
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")
        End If

        Dim row As DataRow = dsLanguage.Tables("Language").Rows(0)
        Me.Text = row.Item("Form").ToString
        row = Nothing

    End Sub

    Private Sub frmHelp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A nonzero length counts as True, so an empty box is never saved.
        If Len(Me.Text1.Text) Then

            strSql = "SELECT * FROM "
            strSql &= Label1.Text
            strSql &= " WHERE CStr(MyLanguage) ="
            strSql &= "?"
            Dim da As New OleDbDataAdapter(strSql, ConKidLang)
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            dsLanguage2 = New DataSet
            da.Fill(dsLanguage2, "Language2")

            ' Only an existing row for the current language is updated, so nothing is saved when
            ' the text came from the English row.
            If dsLanguage2.Tables("Language2").Rows.Count > 0 Then
                Dim row As DataRow = dsLanguage2.Tables("Language2").Rows(0)
                'update
                row.Item("MyHelp") = Me.Text1.Rtf
                ' The builder derives the UPDATE from the SELECT and needs a primary key in the
                ' table.
                Dim cbr As New OleDbCommandBuilder(da)
                da.Update(dsLanguage2, "Language2")
                row = Nothing
            End If
        End If

    End Sub

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ReadText()
        Call ShowColors()
        ' StartPosition is Manual, so this places the window near the bottom right, e.g. a
        ' 1920x1040 working area gives (1504, 424).
        Me.SetDesktopLocation(My.Computer.Screen.WorkingArea.Width - 416, My.Computer.Screen.WorkingArea.Height - 616)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        With frmEditHelp
            .lblHelp.Text = Label1.Text
            .Text = Label1.Text
            .Show()
        End With
        Me.Close()
    End Sub
End Class
