Imports System.Data.OleDb

''' <summary>
''' The first-run window. Confirming it writes today's date into MyRecord.DateInstalled, which
''' starts the 21-day trial that frmMyChildren.Me_Activate counts.
''' </summary>
Public Class frmFirstScreen
    ''' <summary>
    ''' Holds only the last SQL text that ShowText built.
    ''' </summary>
    Dim strSql As String

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmFirstScreen WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' Appending "" turns a Nothing m_FileExt into an empty string, so the parameter always
            ' has a value.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmFirstScreen WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' If neither language query finds a row, Rows(0) throws and the designer texts stay.
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Me.Label1.Text = .Item("Label1").ToString()
                Me.cmdOK.Text = .Item("cmdOK").ToString()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmFirstScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Only the MyRecord row with LineCounter 1 is changed. If that row is missing, nothing
            ' is written.
            Dim cmdUpdate As New OleDbCommand("UPDATE MyRecord SET DateInstalled = ? WHERE LineCounter = 1", ConKids)
            ' Today gives the date with its time part set to midnight.
            cmdUpdate.Parameters.AddWithValue("@DateInstalled", Today)
            cmdUpdate.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
        ' The window closes even when the update fails, because the Catch only prints the error.
        Me.Close()
    End Sub
End Class
