Imports System.Data.OleDb

''' <summary>
''' Shows an alarm that is due. MasterKid.CheckAlarm fills txtDate, txtTime and txtNote and shows
''' this window as a dialog for each due row of the Alarm table.
''' </summary>
Public Class frmNotice
    Dim strSql As String

    Private Sub ShowColors()
        'SET BACK & FORE COLORS
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim sqlAdapt As New OleDbDataAdapter(strSql, ConKids)
            Dim DS As New DataSet
            sqlAdapt.Fill(DS, "FormSetUp")
            ' Only the first FormSetUp row is read. An empty table keeps the designer colours.
            If DS.Tables("FormSetUp").Rows.Count > 0 Then
                With DS.Tables("FormSetUp").Rows(0)
                    Dim strFormForeColor As String = .Item("FormTextForeColor").ToString()
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString())
                    Me.Label1.ForeColor = SelectColors(strFormForeColor)
                    Me.Label2.ForeColor = SelectColors(strFormForeColor)

                    Me.cmdOK.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    Me.cmdOK.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmNotice WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            ' m_FileExt selects the language row. When nothing matches, the English row is loaded
            ' instead.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmNotice WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' If neither the user's language nor English has a row, Rows(0) throws and the
            ' designer captions stay.
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Me.Label1.Text = .Item("Label1").ToString()
                Me.Label2.Text = .Item("Label2").ToString()
                Me.cmdOK.Text = .Item("cmdOK").ToString()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A dialog that is closed is only hidden, so the texts and colours are read once, on the first
    ''' showing.
    ''' </summary>
    Private Sub frmNotice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowText()
        ShowColors()
    End Sub
End Class
