Imports System.Data.OleDb

''' <summary>
''' Edits the screen texts of the current language (m_FileExt): List1 holds every frm* language
''' table of ConKidLang, and Grid1 its caption columns with the English text beside the own
''' language text. The own-language row is saved when another table is chosen and on closing.
''' </summary>
Public Class frmScreenText
    Private strSql As String
    Private daLanguage1 As OleDbDataAdapter
    Private dsLanguage1 As DataSet

    ''' <summary>
    ''' Only the first FormSetUp row is used; with no rows the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim da As New OleDbDataAdapter(strSql, ConKids)
            Dim dsFormColors As New DataSet
            da.Fill(dsFormColors, "FormSetUp")
            If dsFormColors.Tables("FormSetUp").Rows.Count > 0 Then
                With dsFormColors.Tables("FormSetUp").Rows(0)
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ReadText()
        Try
            strSql = "SELECT * FROM frmScreenText WHERE CStr(MyLanguage) = ?"
            Dim da As New OleDbDataAdapter(strSql, ConKidLang)
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            da.Fill(ds, "Language")
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmScreenText WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                da = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                da.Fill(ds, "Language")
            End If
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                colName.HeaderText = .Item("colName").ToString
                colEnglish.HeaderText = .Item("colEnglish").ToString
                colOwn.HeaderText = .Item("colOwn").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The GetSchema restrictions are catalog, schema, table name and table type; column 2 of each
    ''' row is the table name. Only tables whose names start with "frm" hold screen texts.
    ''' </summary>
    Private Sub LoadTables()
        Try
            Dim C_Tables(3) As String
            C_Tables(3) = "TABLE"
            Dim TabSchema As DataTable = ConKidLang.GetSchema("tables", C_Tables)
            For i As Integer = 0 To TabSchema.Rows.Count - 1
                If Microsoft.VisualBasic.Left(TabSchema.Rows(i)(2).ToString, 3) = "frm" Then
                    List1.Items.Add(TabSchema.Rows(i)(2).ToString)
                End If
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' One grid row per caption column: every column but the key (column 0), MyLanguage and
    ''' MyHelp, which frmEditHelp edits. A table without a row for the language shows its English
    ''' texts only and saves nothing.
    ''' </summary>
    Private Sub ShowTable()
        Try
            Grid1.Rows.Clear()
            strSql = "SELECT * FROM " & List1.Text & " WHERE CStr(MyLanguage) = ?"
            daLanguage1 = New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage1.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage1 = New DataSet
            daLanguage1.Fill(dsLanguage1, "Language1")

            strSql = "SELECT * FROM " & List1.Text & " WHERE CStr(MyLanguage) ="
            strSql = strSql & "'" & "English" & "'"
            Dim da As New OleDbDataAdapter(strSql, ConKidLang)
            Dim dsLanguage2 As New DataSet
            da.Fill(dsLanguage2, "Language2")

            With dsLanguage2.Tables("Language2")
                For j As Integer = 1 To .Columns.Count - 1
                    Dim strColumnName As String = .Columns(j).ColumnName
                    If strColumnName <> "MyLanguage" And strColumnName <> "MyHelp" Then
                        If dsLanguage1.Tables("Language1").Rows.Count > 0 Then
                            Grid1.Rows.Add(strColumnName, .Rows(0).Item(j).ToString, dsLanguage1.Tables("Language1").Rows(0).Item(strColumnName).ToString)
                        Else
                            Grid1.Rows.Add(strColumnName, .Rows(0).Item(j).ToString, "")
                        End If
                    End If
                Next
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the own-language column of the grid into the language row; the builder derives the
    ''' UPDATE from the SELECT and finds the row by its key.
    ''' </summary>
    Private Sub UpdateText()
        Try
            If dsLanguage1 Is Nothing Then Exit Sub
            If dsLanguage1.Tables("Language1").Rows.Count = 0 Then Exit Sub
            Grid1.EndEdit()
            For Each gridRow As DataGridViewRow In Grid1.Rows
                dsLanguage1.Tables("Language1").Rows(0).Item(gridRow.Cells(0).Value.ToString) = gridRow.Cells(2).Value & ""
            Next
            Dim cbr As New OleDbCommandBuilder(daLanguage1)
            daLanguage1.Update(dsLanguage1, "Language1")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        UpdateText()
        ShowTable()
    End Sub

    Private Sub frmScreenText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateText()
    End Sub

    Private Sub frmScreenText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadText()
        ShowColors()
        LoadTables()
    End Sub
End Class
