' Shows an alarm dialog whose captions and colors come from database tables, and lets the user
' delete the alarm record. On load, captions are read through the language connection for the
' current language, falling back to English. Colors then come from the first FormSetUp row on the
' main connection. OK only closes the form. Cancel asks for confirmation, deletes the ToRemember
' row whose LineCounter matches txtAlarmID, and then closes. Errors go to the debug output instead
' of being raised, so the form still opens with its designer text.
Imports System.Data.OleDb
Imports System.Windows.Forms.MessageBox
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxDefaultButton
Imports System.Windows.Forms.DialogResult
Public Class frmAlarm
    ''' <summary>
    ''' Shared SQL text, rebuilt before each use by ShowText and cmdCancel_Click.
    ''' </summary>
    Dim strSql As String
    Private Sub ShowColors()
        'SET BACK & FORE COLORS
        Try
            Dim sqlAdapt As OleDbDataAdapter
            Dim DS As DataSet
            Dim strSetupSql As String
            strSetupSql = "SELECT * FROM FormSetUp"
            sqlAdapt = New OleDbDataAdapter(strSetupSql, ConKids)
            DS = New DataSet
            sqlAdapt.Fill(DS, "FormSetUp")
            ' Only the first FormSetUp row is used; with no rows the form keeps its designer
            ' colors.
            If DS.Tables("FormSetUp").Rows.Count > 0 Then
                With DS.Tables("FormSetUp").Rows(0)
                    Dim strFormBackColor As String = .Item("FormBackColor").ToString()
                    Dim strFormForeColor As String = .Item("FormTextForeColor").ToString()
                    Me.BackColor = SelectColors(strFormBackColor)
                    Me.Label1.ForeColor = SelectColors(strFormForeColor)
                    Me.Label2.ForeColor = SelectColors(strFormForeColor)

                    Me.cmdCancel.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ' Both buttons reuse the image shown in the main form's picture box.
                    Me.cmdCancel.BackgroundImage = My.Forms.frmMyChildren.picButtonBackPicture.Image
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
            strSql = "SELECT * FROM frmAlarm WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            Dim adp As New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
            Dim ds As New DataSet
            adp.Fill(ds, "Language")
            ' With no row for the current language, the English row is loaded instead; if that is
            ' missing too, Rows(0) throws and the catch leaves the designer text in place.
            If ds.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmAlarm WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                adp = New System.Data.OleDb.OleDbDataAdapter(strSql, ConKidLang)
                ds = New DataSet
                adp.Fill(ds, "Language")
            End If
            With ds.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString()
                Me.Label1.Text = .Item("label1").ToString()
                Me.Label2.Text = .Item("label2").ToString()
                Me.cmdCancel.Text = .Item("cmdCancel").ToString()
                Me.cmdOK.Text = .Item("cmdOK").ToString()
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub Me_Activate()
        ' Captions are set before colors; each helper catches its own errors, so a failure in one
        ' does not stop the other.
        Try
            Call ShowText()
            Call ShowColors()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Any answer closes the form, but only Yes deletes; No or Cancel close it without
            ' touching ToRemember.
            Dim intResponse As Integer = MessageBox.Show("Do you really want to delete this Alarm ?", Me.Text, YesNoCancel, MessageBoxIcon.Question)
            If intResponse = vbYes Then
                strSql = "DELETE * from ToRemember WHERE CLng(LineCounter) = ?"
                Dim CmdDelAlarm As New OleDbCommand(strSql, ConKids)
                ' CLng throws on empty or non-numeric alarm ID text, which lands in the catch,
                ' shows the error message and closes the form.
                CmdDelAlarm.Parameters.AddWithValue("?", CStr(CLng(txtAlarmID.Text)))
                CmdDelAlarm.ExecuteNonQuery()
            End If
            Me.Close()
        Catch ex As Exception
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
            MessageBox.Show("The alarm could not be deleted." & vbNewLine & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Closes without changing the stored alarm.
        Me.Close()
    End Sub

    Private Sub frmAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Me_Activate()
    End Sub
End Class
