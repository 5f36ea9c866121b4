Imports System.Data.OleDb

''' <summary>
''' The child's food habits: one FoodHabits row per child with the months of breastfeeding, of
''' the first cup, porridge and vegetables, and the best meal. Built on frmWeightLength.
''' </summary>
Public Class frmFoodHabits

    Dim boolFirst As Boolean = True
    Dim strSql As String
    Dim dsLanguage As DataSet
    Dim dsChildren As DataSet
    Dim dsMyRec As DataSet
    Dim dsFoodHabits As DataSet

    ''' <summary>
    ''' LoadKids reads the first row of dsMyRec, so this has to run before it.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim daMyRec As New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            daMyRec.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Captions from the frmFoodHabits row for m_FileExt, else the English row. Label6 is the
    ''' unit after each of the four month boxes.
    ''' </summary>
    Private Sub ShowText()
        Try
            strSql = "SELECT * FROM frmFoodHabits WHERE CStr(MyLanguage) = ?"
            Dim daLanguage As New OleDbDataAdapter(strSql, ConKidLang)
            daLanguage.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            daLanguage.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmFoodHabits WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                daLanguage = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                daLanguage.Fill(dsLanguage, "Language")
            End If

            Dim drLanguage As DataRow = dsLanguage.Tables("Language").Rows(0)
            Me.Text = drLanguage.Item("Form").ToString
            lblChild.Text = drLanguage.Item("lblChild").ToString
            lblFormName.Text = drLanguage.Item("FormName").ToString
            Label1.Text = drLanguage.Item("Label1").ToString
            Label2.Text = drLanguage.Item("Label2").ToString
            Label3.Text = drLanguage.Item("Label3").ToString
            Label4.Text = drLanguage.Item("Label4").ToString
            Label5.Text = drLanguage.Item("Label5").ToString
            lblMonths1.Text = drLanguage.Item("Label6").ToString
            lblMonths2.Text = drLanguage.Item("Label6").ToString
            lblMonths3.Text = drLanguage.Item("Label6").ToString
            lblMonths4.Text = drLanguage.Item("Label6").ToString
            drLanguage = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first FormSetUp row is used; with none, the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim daColors As New OleDbDataAdapter(strSql, ConKids)
            Dim dsColors As New DataSet
            daColors.Fill(dsColors, "FormSetUp")
            If dsColors.Tables("FormSetUp").Rows.Count > 0 Then
                Dim drColors As DataRow = dsColors.Tables("FormSetUp").Rows(0)
                Me.BackColor = SelectColors(drColors.Item("FormBackColor").ToString)
                For Each ctlLabel As Control In Me.Controls
                    If TypeOf ctlLabel Is Label Then ctlLabel.ForeColor = SelectColors(drColors.Item("FormTextForeColor").ToString)
                Next
                drColors = Nothing
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' cboChild and lstChild are filled in the same loop, so index i in one is index i in the
    ''' other. MyRecord's child is then chosen, which shows its row.
    ''' </summary>
    Private Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim daChildren As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            daChildren.Fill(dsChildren, "Children")
            For x As Integer = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(x).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(x).Item("ChildNo")))
            Next
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the FoodHabits rows of the child in txtChild; True when there is one.
    ''' </summary>
    Function SelectChild() As Boolean
        Try
            strSql = "SELECT * FROM FoodHabits WHERE CLng(ChildNo) = ?"
            Dim daFoodHabits As New OleDbDataAdapter(strSql, ConKids)
            daFoodHabits.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsFoodHabits = New DataSet
            daFoodHabits.Fill(dsFoodHabits, "FoodHabits")
            Return dsFoodHabits.Tables("FoodHabits").Rows.Count > 0
        Catch
            Return False
        End Try
    End Function

    Private Sub ClearFields()
        txtBreastfeed.Text = ""
        txtDrankOfCup.Text = ""
        txtPorridge.Text = ""
        txtVegetables.Text = ""
        txtBestMeal.Text = ""
    End Sub

    Private Sub ShowFields()
        Try
            With dsFoodHabits.Tables("FoodHabits").Rows(0)
                txtBreastfeed.Text = .Item("BreastfeedMonths").ToString
                txtDrankOfCup.Text = .Item("DrankOfCupMonths").ToString
                txtPorridge.Text = .Item("EatPorridgeMonths").ToString
                txtVegetables.Text = .Item("EatVegetablesMonths").ToString
                txtBestMeal.Text = .Item("BestMeal").ToString
            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' A month box that holds no number is written empty, so it does not stop the others.
    ''' </summary>
    Private Function Months(ByVal txtMonths As TextBox) As Object
        If IsNumeric(txtMonths.Text) Then Return CInt(txtMonths.Text)
        Return ""
    End Function

    Private Sub UpdateFields()
        Try
            ' Only a row that is shown is written back: before the first child is shown, or for a
            ' child without a row, there is nothing to save and the boxes are empty.
            If dsFoodHabits Is Nothing OrElse dsFoodHabits.Tables("FoodHabits").Rows.Count = 0 Then Exit Sub
            Dim cmd As New OleDbCommand("Select * from FoodHabits")
            cmd.Connection = ConKids
            cmd.CommandText = "UPDATE FoodHabits SET [BreastfeedMonths] = ?,[DrankOfCupMonths] = ?,[EatPorridgeMonths] = ?,[EatVegetablesMonths] = ?,[BestMeal] = ? WHERE [ChildNo] = ?"
            cmd.Parameters.AddWithValue("@BreastfeedMonths", Months(txtBreastfeed))
            cmd.Parameters.AddWithValue("@DrankOfCupMonths", Months(txtDrankOfCup))
            cmd.Parameters.AddWithValue("@EatPorridgeMonths", Months(txtPorridge))
            cmd.Parameters.AddWithValue("@EatVegetablesMonths", Months(txtVegetables))
            cmd.Parameters.AddWithValue("@BestMeal", Trim(txtBestMeal.Text))
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The setup runs on the first activation only.
    ''' </summary>
    Private Sub frmFoodHabits_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not boolFirst Then Exit Sub
            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()
            boolFirst = False
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmFoodHabits_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFields()
        UpdateMyRec("frmFoodHabits")
    End Sub

    ''' <summary>
    ''' The shown row is saved under the old txtChild before txtChild takes the new ChildNo.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateFields()
            ClearFields()
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            If SelectChild() Then ShowFields()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the child's FoodHabits row, as frmWeightLength's New does (without checking for one
    ''' already there).
    ''' </summary>
    Private Sub cmdNewFood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewFood.Click
        Try
            UpdateFields()
            ClearFields()
            Dim cmd As New OleDbCommand("Select * from FoodHabits")
            cmd.Connection = ConKids
            cmd.CommandText = "INSERT INTO FoodHabits (ChildNo) Values(?)"
            cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            cmd.ExecuteNonQuery()
            If SelectChild() Then ShowFields()
            txtBreastfeed.Focus()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdDeleteFood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteFood.Click
        Try
            Dim intMyMsg As Integer = MessageBox.Show("Do you really want to delete these Food Habits ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intMyMsg = MsgBoxResult.Yes Then
                strSql = "DELETE * from FoodHabits WHERE CLng(ChildNo) = ?"
                Dim cmd As New OleDbCommand(strSql, ConKids)
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.ExecuteNonQuery()
                ClearFields()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmFoodHabits"
            .Show()
        End With
    End Sub

End Class
