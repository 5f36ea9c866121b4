Imports System.Data.OleDb 'Imports OLE DB .NET Data Provider

Partial Friend Class frmHealth
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the picker loses focus it hands its date back to the text box, and only a new record is
    ''' inserted here.
    ''' </summary>
    Private Sub dpInfantControlDate_LostFocus(sender As Object, e As System.EventArgs) Handles dpInfantControlDate.LostFocus
        Try

            Me.txtInfantControlDate.Text = Me.dpInfantControlDate.Value.ToShortDateString
            Me.dpInfantControlDate.Visible = False
            Me.txtInfantControlDate.Visible = True

            If m_NewRecord = True Then
                If Not IsDate(txtInfantControlDate.Text) Then
                    Beep()
                    Me.txtInfantControlDate.Focus()
                    Exit Sub
                End If
                Dim myOleDbCommand As New OleDbCommand("Select * from HealthControlInfant") 'OleDbCommand
                myOleDbCommand.Connection = ConKids

                ' OLE DB binds the ? markers by position, so parameters must be added in column
                ' order; their names are not used.
                myOleDbCommand.CommandText = "INSERT INTO HealthControlInfant ([ChildNo],[ChildName],[ControlDate]) VALUES (?,?,?)"

                ' A non-numeric child number throws here, so nothing is inserted and m_NewRecord
                ' stays True.
                myOleDbCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                myOleDbCommand.Parameters.AddWithValue("@ChildName", cboChild.Text)
                myOleDbCommand.Parameters.AddWithValue("@ControlDate", CDate(txtInfantControlDate.Text).ToShortDateString())

                myOleDbCommand.ExecuteNonQuery()

                'Repopulate dataset so it is up to date with any changes
                strSql = "SELECT * FROM HealthControlInfant ORDER BY LineCounter"
                Dim da As New OleDbDataAdapter(strSql, ConKids)
                dsHealthControlInfant = New DataSet
                da.Fill(dsHealthControlInfant, "HealthControlInfant")

                'Refresh the records
                If SelectHealthInfant() Then
                    Call LoadList1()
                End If
                ' Selects the last list entry, expected to be the row just inserted.
                List1InfantCont.SelectedIndex = List1InfantCont.Items.Count - 1
                ' Cleared so that later focus losses do not insert the same date again.
                m_NewRecord = False
            End If
        Catch ex As System.Exception
            ' Errors are printed to debug output and shown to the user.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox("The record could not be saved." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


End Class
