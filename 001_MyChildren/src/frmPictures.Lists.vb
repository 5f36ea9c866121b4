Imports System.Data.OleDb

Partial Friend Class frmPictures

    ''' <summary>
    ''' Fills dsBirthPictures with the child's rows of BirthPictures; True when there are rows.
    ''' </summary>
    Public Function SelectPicBirth() As Boolean

        Dim adBirthPictures As OleDbDataAdapter

        Try
            ' OleDb matches the ? markers by position, not by name, so the single parameter added
            ' below fills it; both sides are compared as Long.
            strSql = "SELECT * FROM BirthPictures WHERE CLng(ChildNo) = ?"
            ' Ordering by PictureDate lets LoadList1 list the pictures oldest first without
            ' sorting again.
            strSql = strSql & " ORDER BY PictureDate"

            adBirthPictures = New OleDbDataAdapter(strSql, ConKidPic)
            ' A txtChild value that CLng cannot read throws here, and the Catch makes the function
            ' return False.
            adBirthPictures.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            ' A fresh DataSet on each call keeps an earlier child's rows out of the table.
            dsBirthPictures = New DataSet
            adBirthPictures.Fill(dsBirthPictures, "BirthPictures")
            SelectPicBirth = dsBirthPictures.Tables("BirthPictures").Rows.Count > 0

        Catch ex As Exception
            ' Errors only reach the debug output, so callers see the same False as for a child
            ' without pictures.
            SelectPicBirth = False
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Function

    ''' <summary>
    ''' Call this after SelectPicBirth has filled dsBirthPictures. List1 gets the names and List1_1
    ''' the RecordID of the same row at the same index, so neither list may be sorted.
    ''' </summary>
    Public Sub LoadList1()
        Dim I As Integer

        Try
            ' Clearing both lists first keeps their indexes paired when the list is reloaded.
            List1.Items.Clear()
            List1_1.Items.Clear()

            ' With no rows the loop runs zero times and both lists stay empty.
            For I = 0 To dsBirthPictures.Tables("BirthPictures").Rows.Count - 1
                List1.Items.Add(dsBirthPictures.Tables("BirthPictures").Rows(I)("PictureName").ToString)
                List1_1.Items.Add(CLng(dsBirthPictures.Tables("BirthPictures").Rows(I)("RecordID")))
            Next I

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills dsInfancyPictures with the child's rows of InfancyPictures; True when there are rows.
    ''' </summary>
    Public Function SelectPicInfant() As Boolean

        Dim adInfancyPictures As OleDbDataAdapter

        Try
            ' Same query as SelectPicBirth, but on InfancyPictures, which LoadList2 reads.
            strSql = "SELECT * FROM InfancyPictures WHERE CLng(ChildNo) = ?"
            strSql = strSql & " ORDER BY PictureDate"

            adInfancyPictures = New OleDbDataAdapter(strSql, ConKidPic)
            adInfancyPictures.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsInfancyPictures = New DataSet
            adInfancyPictures.Fill(dsInfancyPictures, "InfancyPictures")
            SelectPicInfant = dsInfancyPictures.Tables("InfancyPictures").Rows.Count > 0

        Catch ex As Exception
            SelectPicInfant = False
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Function

    ''' <summary>
    ''' Needs SelectPicInfant first; List2 and List2_1 pair a name with its RecordID at the same
    ''' index.
    ''' </summary>
    Public Sub LoadList2()
        Dim I As Integer

        Try
            List2.Items.Clear()
            List2_1.Items.Clear()

            For I = 0 To dsInfancyPictures.Tables("InfancyPictures").Rows.Count - 1
                List2.Items.Add(dsInfancyPictures.Tables("InfancyPictures").Rows(I)("PictureName").ToString)
                List2_1.Items.Add(CLng(dsInfancyPictures.Tables("InfancyPictures").Rows(I)("RecordID")))
            Next I

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Fills dsChildPictures with the child's rows of ChildPictures; True when there are rows.
    ''' </summary>
    Public Function SelectPicChild() As Boolean

        Dim adChildPictures As OleDbDataAdapter

        Try
            ' Same query as SelectPicBirth, but on ChildPictures, which LoadList3 reads.
            strSql = "SELECT * FROM ChildPictures WHERE CLng(ChildNo) = ?"
            strSql = strSql & " ORDER BY PictureDate"

            adChildPictures = New OleDbDataAdapter(strSql, ConKidPic)
            adChildPictures.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
            dsChildPictures = New DataSet
            adChildPictures.Fill(dsChildPictures, "ChildPictures")
            SelectPicChild = dsChildPictures.Tables("ChildPictures").Rows.Count > 0

        Catch ex As Exception
            SelectPicChild = False
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Function

    ''' <summary>
    ''' Needs SelectPicChild first; List3 and List3_1 pair a name with its RecordID at the same
    ''' index.
    ''' </summary>
    Public Sub LoadList3()
        Dim I As Integer

        Try
            List3.Items.Clear()
            List3_1.Items.Clear()

            For I = 0 To dsChildPictures.Tables("ChildPictures").Rows.Count - 1
                List3.Items.Add(dsChildPictures.Tables("ChildPictures").Rows(I)("PictureName").ToString)
                List3_1.Items.Add(CLng(dsChildPictures.Tables("ChildPictures").Rows(I)("RecordID")))
            Next I

        Catch ex As Exception
            ' A missing table or an unfilled DataSet ends up here, and the lists are left cleared.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
End Class
