''' <summary>
''' Lets the user view, add, edit and delete a per-language explanation for each first name. On
''' first activation it loads its captions for the language held in m_FileExt (falling back to the
''' English row) and its colours. It then fills two parallel lists: List1 with first names and
''' List1_1 with the matching RecordId at the same index. Picking a name first saves any text in
''' txtExplanation against the previously shown row. It then looks up the NamesExplanation row for
''' the new name and language, keeping its NameID in lngNamesID for later saves and deletes. The
''' text is saved once more when the form closes.
''' </summary>
Friend Class frmAllNameExplanation


#Region "Variables"
    '------------------------------------------//
    ' Variables
    '==========================================//
    Private strSql As String
    ''' <summary>
    ''' NameID of the NamesExplanation row now shown. It is set to 0 when the selected name has no
    ''' row for the language. UpdateFields and the delete button use it as the row key.
    ''' </summary>
    Private lngNamesID As Long
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the setup in the
    ''' Activated handler to the first time.
    ''' </summary>
    Private boolFirst As Boolean = True

    Private dsNames As DataSet
    ''' <summary>
    ''' Holds the result of the last lookup or insert read-back; ShowFields reads row 0 of it.
    ''' </summary>
    Private dsNamesExplanation As DataSet
    Private dsMyRec As DataSet
    Private dsLanguage As DataSet
    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
#End Region


#Region "Load List1"
    '------------------------------------------//
    ' Load List1
    '==========================================//
    Private Sub LoadList1()
        Try

            ' Both lists are cleared and refilled together so their indexes stay aligned;
            ' List1_SelectedIndexChanged copies List1's index onto List1_1.
            List1.Items.Clear()
            List1_1.Items.Clear()

            strSql = "SELECT * FROM KidNames ORDER BY FirstName"

            Dim adp As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            Dim ds As New DataSet
            adp.Fill(ds, "KidNames")

            Dim i As Integer
            ' Each row adds its name and its RecordId at the same index, e.g. the third name in
            ' FirstName order and its RecordId both land at index 2.
            For i = 0 To ds.Tables("KidNames").Rows.Count - 1
                List1.Items.Add(ds.Tables("KidNames").Rows(i).Item("FirstName").ToString)
                List1_1.Items.Add(CLng(ds.Tables("KidNames").Rows(i).Item("RecordId")))
            Next

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "FormSetUp"
    '-----------------------------------------//
    ' Features - FormSetUp
    '=========================================//
    Private Sub ShowColors()
        Try

            strSql = "SELECT * FROM FormSetUp"

            Dim adp As New OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            adp.Fill(ds, "FormSetUp")

            ' With no setup row the form keeps its designer colours.
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                Dim MyRec As DataRow
                MyRec = ds.Tables("FormSetUp").Rows(0)
                Dim vFormBackColor As String = MyRec("FormBackColor").ToString
                Dim vFormTextForeColor As String = MyRec("FormTextForeColor").ToString

                ' (BackColor)
                Me.BackColor = SelectColors(vFormBackColor)

                ' Tekst (ForeColor)
                Label1.ForeColor = SelectColors(vFormTextForeColor)
                Label2.ForeColor = SelectColors(vFormTextForeColor)

                MyRec = Nothing
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "ShowText"
    Private Sub ShowText()
        Try
            'frmAllNameExplanation

            strSql = "SELECT * FROM frmAllNameExplanation WHERE" & _
            " CStr(MyLanguage) = ?"

            Dim adp As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            ' OleDb binds ? placeholders by position, so the parameter name is only a label and
            ' the order of AddWithValue calls must match the order of the ? marks.
            adp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            dsLanguage = New DataSet
            adp.Fill(dsLanguage, "Language")

            ' When no caption row exists for the language, the English row is loaded instead so
            ' the labels still get text.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmAllNameExplanation WHERE" & _
                " CStr(MyLanguage) ="
                strSql &= "'English'"
                Dim adpE As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                adpE.Fill(dsLanguage, "Language")
            End If

            Dim MyRec As DataRow
            ' If even the English row is missing, Rows(0) throws, the catch only prints it, and
            ' the designer captions stay.
            MyRec = dsLanguage.Tables("Language").Rows(0)

            ' The title is the stored caption followed by the language value.
            Me.Text = MyRec("Form").ToString & " - " & m_FileExt 'Name

            Label1.Text = MyRec("label1").ToString
            Label2.Text = MyRec("Label2").ToString

            MyRec = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "Select Record"
    '-------------------------------------------------//
    ' Select Record
    ' ( ( </> List1 ) 'selector)
    '=================================================//
    Private Function SelectRecord() As Boolean
        Try

            strSql = "SELECT * FROM NamesExplanation WHERE" & _
            " CStr(FirstName) = ?"
            strSql &= " AND" & _
            " CStr(NameLanguage) = ?"

            Dim adp As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            ' The lookup matches on the displayed name string and the language, not on RecordId.
            adp.SelectCommand.Parameters.AddWithValue("@FirstName", CStr(List1.SelectedItem))
            adp.SelectCommand.Parameters.AddWithValue("@NameLanguage", m_FileExt)
            dsNamesExplanation = New DataSet
            adp.Fill(dsNamesExplanation, "NamesExplanation")


            ' Only the first matching row is used; its NameID becomes the key for later updates.
            If dsNamesExplanation.Tables("NamesExplanation").Rows.Count > 0 Then
                lngNamesID = CLng(dsNamesExplanation.Tables("NamesExplanation").Rows(0).Item("NameID"))
                SelectRecord = True
            Else
                lngNamesID = 0
                SelectRecord = False
            End If

        Catch
            ' Any error is treated like no match, so the caller hides the text box.
            lngNamesID = 0
            SelectRecord = False
        End Try

    End Function
#End Region


#Region "Form Load"
    '-------------------------------------------------//
    ' Form Load
    '=================================================//
    Private Sub frmAllNameExplanation_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Try
            If boolFirst = False Then Exit Sub


            'controls
            ShowText()
            ShowColors()
            LoadList1()

            ' Each loader catches its own errors, so the flag is cleared even when one of them
            ' failed, and setup is not retried.
            boolFirst = False
            '==================================================//

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

#End Region


#Region "ShowFields, ClearFields, UpdateFields"
    Private Sub frmAllNameExplanation_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Saves whatever is still in the box for the last selected name before the user-dependent
        ' record is written.
        UpdateFields() ' update fields
        'user dependent record
        UpdateMyRec("frmAllNameExplanation")


    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        Try

            ' The save must come before ClearFields, or the text typed in the box is lost. It also
            ' comes before List1_1 follows List1, so it still saves under the name shown before.
            UpdateFields() ' update fields
            ClearFields() ' clear fields
            ' List1_1 must follow so that the next save or insert reads the RecordId belonging to
            ' the newly chosen name.
            List1_1.SelectedIndex = List1.SelectedIndex

            ' With no stored explanation the box is hidden; the user must press cmdNewExplanation
            ' to create a row first.
            If SelectRecord() = True Then 'selects record based on name
                txtExplanation.Visible = True

                ShowFields() 'shows fields depending on user
            Else
                txtExplanation.Visible = False
            End If


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    Private Sub ClearFields()
        txtExplanation.Text = ""
    End Sub


    Private Sub ShowFields()
        Try

            ' Reads row 0 of the last lookup; if the set has no row the error is printed and the
            ' box keeps its cleared text.
            txtExplanation.Text = dsNamesExplanation.Tables("NamesExplanation").Rows(0).Item("NameExplanation").ToString & ""

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    Private Sub UpdateFields()
        Try

            ' An empty box is never written, so erasing all text does not blank a stored
            ' explanation.
            If Len(txtExplanation.Text) = 0 Then Exit Sub

            Dim cmd As New OleDb.OleDbCommand("Select * from NamesExplanation")
            cmd.Connection = ConKidLang
            ' The row is found by lngNamesID, the key of the row last selected or inserted, and
            ' its RecordId is rewritten from List1_1's current item.
            cmd.CommandText = "UPDATE NamesExplanation SET NameExplanation = ?, RecordId = ? WHERE NameID = ?"
            cmd.Parameters.AddWithValue("@NameExplanation", txtExplanation.Text)
            cmd.Parameters.AddWithValue("@RecordId", CLng(List1_1.SelectedItem))
            cmd.Parameters.AddWithValue("@NameID", lngNamesID)
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region


#Region "Command Buttons"
    Private Sub cmdDeleteExplanation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteExplanation.Click
        'delete name explanation
        Dim intAns As Integer = MessageBox.Show("Do you really want to delete this Name Explanation ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If intAns = vbYes Then

                strSql = "DELETE * from NamesExplanation WHERE CLng(NameID) = ?"
                Dim MyCommand As New OleDb.OleDbCommand(strSql, ConKidLang)
                MyCommand.Parameters.AddWithValue("@NameID", lngNamesID)
                ' lngNamesID keeps the deleted key, so a later UpdateFields before another
                ' selection targets that key.
                MyCommand.ExecuteNonQuery()
            End If

            'clear
            ClearFields()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Inserts a row with only language, name and RecordId; the explanation text is written later
    ''' by UpdateFields on the next selection change or on close.
    ''' </summary>
    Private Sub cmdNewExplanation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewExplanation.Click
        Try
            ' add the new record
            ' add record to table

            Dim cmd As New OleDb.OleDbCommand("Select * from NamesExplanation")
            cmd.Connection = ConKidLang
            cmd.CommandText = _
            "INSERT INTO NamesExplanation " & _
            "([NameLanguage],[FirstName],[RecordId]) " & _
            "VALUES (?,?,?)"
            cmd.Parameters.AddWithValue("@NameLanguage", m_FileExt)
            cmd.Parameters.AddWithValue("@FirstName", CStr(List1.SelectedItem))
            cmd.Parameters.AddWithValue("@RecordId", CLng(List1_1.SelectedItem))
            cmd.ExecuteNonQuery()


            '==============================================//
            strSql = "SELECT * FROM NamesExplanation WHERE" & _
            " CStr(FirstName) = ?"
            strSql &= " AND" & _
            " CStr(NameLanguage) = ?"


            ' The row just inserted is read back so that ShowFields has a row to show and
            ' UpdateFields its NameID.
            dsNamesExplanation = New DataSet()
            Dim adp As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            adp.SelectCommand.Parameters.AddWithValue("@FirstName", CStr(List1.SelectedItem))
            adp.SelectCommand.Parameters.AddWithValue("@NameLanguage", m_FileExt)
            adp.Fill(dsNamesExplanation, "NamesExplanation")
            ' Row 0 of the match is taken as the key for the new row; with no selection, an
            ' earlier step throws and the catch prints the tagged message.
            lngNamesID = CLng(dsNamesExplanation.Tables("NamesExplanation").Rows(0).Item("NameID"))

            txtExplanation.Visible = True

            ShowFields()
            ' Focus goes to the box so the user can type at once; nothing is saved until the
            ' selection changes or the form closes.
            txtExplanation.Focus()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmAllNameExplanation: cmdNewExplanation")
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            ' The label tells frmHelp which form opened it.
            .Label1.Text = "frmAllNameExplanation" '(From)
            .Show()
        End With
    End Sub

#End Region

End Class
