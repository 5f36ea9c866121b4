Imports System.Data.OleDb

''' <summary>
''' The About window: program name, version and maker.
''' </summary>
Public Class frmAbout
    Dim strSql As String

    Private Sub ShowText()
        Try
            ' OleDb binds ? placeholders by position, so the parameter name is ignored. Appending
            ' "" turns a Nothing m_FileExt into an empty string.
            strSql = "SELECT * FROM frmAbout WHERE CStr(MyLanguage) = ?"
            Dim adp As New OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' When the chosen language has no row, the English row is used instead.
            If ds.Tables("Language").Rows.Count <= 0 Then
                ' If the English row is missing as well, Rows(0) below throws. The Catch then
                ' leaves the designer texts in place.
                strSql = "SELECT * FROM frmAbout WHERE CStr(MyLanguage) = 'English'"
                adp = New OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            ' Only the first matching row is read, so any duplicate language rows are ignored.
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                cmdOK.Text = .Item("cmdOK").ToString
            End With
        Catch ex As Exception
            ' Errors are only written to debug output, and the form still opens.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with no rows the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim adp As New OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    ' Each label takes the same FormTextForeColor value, and the button uses
                    ' ButtonForeColor.
                    Me.BackColor = SelectColors(.Item("FormBackColor").ToString)
                    lblProduct.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label1.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    lblVersion.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    Label2.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    lblMaker.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    lblAddress.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    lblMail.ForeColor = SelectColors(.Item("FormTextForeColor").ToString)
                    cmdOK.ForeColor = SelectColors(.Item("ButtonForeColor").ToString)
                    ' The button's background image is read from the picture box of the
                    ' frmMyChildren default instance. It is not a copy.
                    cmdOK.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The version is shown as the main window's title shows it: major.minor.revision.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The texts and colours come from the databases, while the product name and version below
        ' come from the assembly information.
        ShowText()
        ShowColors()
        lblProduct.Text = My.Application.Info.ProductName
        lblVersion.Text = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Closing the form is the only action of the OK button.
        Me.Close()
    End Sub
End Class
