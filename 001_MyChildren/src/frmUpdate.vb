Imports System.Data.OleDb

''' <summary>
''' Downloads the program update and hands it to UpdateExe. Text1 tells what the update is (the
''' startup check in frmMyChildren adds the own and the online version to it). btnDownload
''' fetches MyChildren_update.zip from the UpdateAddress setting into the program folder, with
''' the progress shown in frmMyChildren's status bar, then starts UpdateExe.exe, which unpacks the
''' archive and starts MyChildren again, and closes MyChildren. chkFromfrmMyChildren is checked
''' when the startup check opened the window: the user has already said yes there, so the
''' download starts by itself.
''' </summary>
Public Class frmUpdate
    Dim strSql As String
    Dim dsLanguage As DataSet

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmUpdate WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            adp.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmUpdate WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adp.Fill(dsLanguage, "Language")
            End If
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Me.btnDownload.Text = .Item("btnDownload").ToString()
                ' The startup check may already have put the version data into Text1.
                Me.Text1.Text = .Item("Text1").ToString() & Me.Text1.Text
            End With
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim da As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables("FormSetUp").Rows(0)
                Me.BackColor = SelectColors(dr("FormBackColor").ToString)
                Me.btnDownload.ForeColor = SelectColors(dr("ButtonForeColor").ToString & "")
                Me.btnDownload.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                dr = Nothing
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
    End Sub

    Private Sub frmUpdate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Opened by the startup check, where the user has already said yes: the download starts as
        ' soon as the main window has finished loading (it closes the main window at the end).
        If chkFromfrmMyChildren.Checked Then BeginInvoke(New EventHandler(AddressOf btnDownload_Click), btnDownload, EventArgs.Empty)
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Try
            ' A failed download has already been shown by frmMyChildren; the window stays open.
            If frmMyChildren.DownloadUpdate(My.Settings.UpdateAddress & "MyChildren_update.zip", m_Path & "\MyChildren_update.zip") Then
                ' Path.Combine, not "\": Mono reads UpdateExe.exe.config only through a real path.
                Process.Start(IO.Path.Combine(m_Path, "UpdateExe.exe"))
                frmMyChildren.Close()
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
End Class
