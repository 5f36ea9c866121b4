' Reads health-control and illness records, the saved MyRecord row and the list of children from
' the ConKids OLE DB connection into form-level datasets, and copies their rows into list boxes
' that work in pairs. Each Select function builds its query in the shared strSql field, replaces
' its dataset and returns True when at least one row came back, or False on zero rows or any
' exception. The LoadList methods turn the current dataset into two lists with matching indexes:
' one shows dates and the other holds LineCounter values, which the SelectThis functions read back
' to fetch one row. LoadKids needs LoadMyRec to have run first so it can preselect the saved
' child.
Imports System.Data.OleDb

Partial Class frmHealth
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dsMyRec with every MyRecord row. Any failure is only printed to the debug output, and
    ''' dsMyRec may then lack the MyRecord table, which LoadKids meets inside its own Try.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"

            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            ' A new DataSet on each call drops rows from an earlier load instead of merging into
            ' them.
            dsMyRec = New DataSet
            Sda.Fill(dsMyRec, "MyRecord")

        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Fetches HealthControlChild rows by the LineCounter selected in List4_1. With nothing
    ''' selected, CLng(Nothing) gives 0, so the query asks for LineCounter 0. A non-numeric item
    ''' throws before the dataset is replaced, and the Catch returns False.
    ''' </summary>
    Private Function SelectThisHealthChild() As Boolean
        Try

            strSql = "SELECT * FROM HealthControlChild WHERE CLng(LineCounter) ="
            ' Example: a selected item of 57 makes the condition read CLng(LineCounter) ="57",
            ' with the number written between double quotes.
            strSql = strSql & """" & CLng(List4_1.SelectedItem) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlChild = New DataSet
            Sda.Fill(dsHealthControlChild, "HealthControlChild")

            ' A True result guarantees that row 0 exists in the table.
            If dsHealthControlChild.Tables("HealthControlChild").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    Private Function SelectHealthChild() As Boolean
        Try

            strSql = "SELECT * FROM HealthControlChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlChild = New DataSet
            Sda.Fill(dsHealthControlChild, "HealthControlChild")

            If dsHealthControlChild.Tables("HealthControlChild").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Same pattern for one HealthControlInfant row, keyed by the LineCounter that LoadList1 stored
    ''' in List1_1 at the index of the chosen date.
    ''' </summary>
    Private Function SelectThisHealthInfant() As Boolean
        Try

            strSql = "SELECT * FROM HealthControlInfant WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlInfant = New DataSet
            Sda.Fill(dsHealthControlInfant, "HealthControlInfant")

            If dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads all infant health-control rows for the child in txtChild. LoadList1 then shows them.
    ''' </summary>
    Private Function SelectHealthInfant() As Boolean
        Try

            strSql = "SELECT * FROM HealthControlInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlInfant = New DataSet
            Sda.Fill(dsHealthControlInfant, "HealthControlInfant")

            If dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Looks up one IllnessChild row by the LineCounter selected in List6_1. It fails and returns
    ''' False the same way as the other SelectThis functions.
    ''' </summary>
    Private Function SelectThisIllnessChild() As Boolean
        Try

            strSql = "SELECT * FROM IllnessChild WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List6_1.SelectedItem) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsIllnessChild = New DataSet
            Sda.Fill(dsIllnessChild, "IllnessChild")

            If dsIllnessChild.Tables("IllnessChild").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Loads every IllnessChild row for the child number in txtChild.
    ''' </summary>
    Private Function SelectIllnessChild() As Boolean
        Try

            strSql = "SELECT * FROM IllnessChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsIllnessChild = New DataSet
            Sda.Fill(dsIllnessChild, "IllnessChild")

            If dsIllnessChild.Tables("IllnessChild").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Looks up one IllnessInfant row through List3_1, which LoadList3 fills in step with the
    ''' displayed illness dates.
    ''' </summary>
    Private Function SelectThisIllnessInfant() As Boolean
        Try

            strSql = "SELECT * FROM IllnessInfant WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List3_1.SelectedItem) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsIllnessInfant = New DataSet
            Sda.Fill(dsIllnessInfant, "IllnessInfant")

            If dsIllnessInfant.Tables("IllnessInfant").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Loads every IllnessInfant row for the child number in txtChild. LoadList3 then shows them.
    ''' </summary>
    Private Function SelectIllnessInfant() As Boolean
        Try

            strSql = "SELECT * FROM IllnessInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim Sda = New OleDbDataAdapter(strSql, ConKids)
            dsIllnessInfant = New DataSet
            Sda.Fill(dsIllnessInfant, "IllnessInfant")

            If dsIllnessInfant.Tables("IllnessInfant").Rows.Count > 0 Then

                Return True
            Else

                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Refills List1InfantCont with each control date in short-date form and List1_1 with that
    ''' row's LineCounter, so index i in both lists refers to row i. A null date makes CDate throw,
    ''' the loop stops there, and both lists keep only the earlier rows.
    ''' </summary>
    Sub LoadList1()
        Try
            List1InfantCont.Items.Clear()
            List1_1.Items.Clear()


            Dim i As Integer

            For i = 0 To dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count - 1
                List1InfantCont.Items.Add(CDate(dsHealthControlInfant.Tables("HealthControlInfant").Rows(i).Item("ControlDate")).ToShortDateString)
                List1_1.Items.Add(CLng(dsHealthControlInfant.Tables("HealthControlInfant").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Same pairing for infant vaccinations, read from whatever dsVaccinationInfant currently
    ''' holds.
    ''' </summary>
    Sub LoadList2()
        Try
            List2InfantVac.Items.Clear()
            List2_1.Items.Clear()


            Dim i As Integer

            For i = 0 To dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count - 1
                List2InfantVac.Items.Add(CDate(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i).Item("VaccinationDate")).ToShortDateString)
                List2_1.Items.Add(CLng(dsVaccinationInfant.Tables("VaccinationInfant").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Pairs illness dates in List3InfantIll with LineCounter values in List3_1, from the current
    ''' dsIllnessInfant.
    ''' </summary>
    Sub LoadList3()
        Try
            List3InfantIll.Items.Clear()

            List3_1.Items.Clear()


            Dim i As Integer

            For i = 0 To dsIllnessInfant.Tables("IllnessInfant").Rows.Count - 1

                List3InfantIll.Items.Add(CDate(dsIllnessInfant.Tables("IllnessInfant").Rows(i).Item("IllnessDate")).ToShortDateString)
                List3_1.Items.Add(CLng(dsIllnessInfant.Tables("IllnessInfant").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Same pairing for child vaccinations, read from the current dsVaccinationChild.
    ''' </summary>
    Sub LoadList5()
        Try
            List5ChildVac.Items.Clear()
            List5_1.Items.Clear()


            Dim i As Integer

            For i = 0 To dsVaccinationChild.Tables("VaccinationChild").Rows.Count - 1
                List5ChildVac.Items.Add(CDate(dsVaccinationChild.Tables("VaccinationChild").Rows(i).Item("VaccinationDate")).ToShortDateString)
                List5_1.Items.Add(CLng(dsVaccinationChild.Tables("VaccinationChild").Rows(i).Item("LineCounter")))
            Next
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills cboChild with names sorted by ChildCallingName, and lstChild with each ChildNo at the
    ''' same index. The items are added without clearing either list first.
    ''' </summary>
    Private Sub LoadKids()
        Dim i As Integer
        strSql = "SELECT * FROM Children ORDER BY ChildCallingName"

        Dim Sda = New OleDbDataAdapter(strSql, ConKids)
        dsChildren = New DataSet
        ' This Fill sits outside the Try, so a query or connection error reaches the caller
        ' instead of being printed.
        Sda.Fill(dsChildren, "Children")

        Try


            For i = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(i).Item("ChildNo")))
            Next

            ' Reads row 0 of dsMyRec. If LoadMyRec has not filled it or the table is empty, the
            ' exception is caught and printed, the child lists stay filled and no child is
            ' preselected.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                ' The stored ChildID goes into txtChild, which the Select functions keyed by
                ' ChildNo parse with CLng.
                txtChild.Text = CStr(CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID")))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString

            End If
        Catch ex As Exception
            Debug.Print(ex.Message + vbNewLine + ex.StackTrace)
        End Try
    End Sub

End Class
