' Runs a two-tab form that keeps toys for each child, one list in ToysToRememberInfant and one in
' ToysToRememberChild, each toy with a name, purchase date, price, note and stored picture. On
' first activation it loads the saved record, captions, the list of children and the colours.
' Choosing a child in cboChild fills both toy lists, and choosing a toy fetches that single row
' and shows it. Each visible list (List1, List2) has a twin (List1_1, List2_1) holding the
' LineCounter at the same index, and every update, delete and picture command finds its row
' through the twin's selected item. Edits are written back by UpdateBaby and UpdateChild when the
' selection moves, a new toy is started, the child changes or the form closes, so those calls must
' run before the fields are cleared or the twin's selection moves.
Imports System.IO
Imports System.Net.Mail
Imports System.Data.OleDb ' consumes System.Data.dll
Imports System.Runtime.InteropServices
Imports System.DirectoryServices.AccountManagement
Imports System.Drawing.Printing

Public Class frmToys

    ''' <summary>
    ''' Scratch text shared by every query the form builds; each method assigns it afresh before
    ''' use, so nothing carries over between methods.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Lets the Activated handler load data only once; later activations, such as returning from
    ''' another window, leave the form and its lists as they are.
    ''' </summary>
    Private boolFirst As Boolean = True
    ''' <summary>
    ''' True from the infant New button until txtBabyName_LostFocus inserts the row or another toy
    ''' is picked in List1.
    ''' </summary>
    Private boolNewBaby As Boolean = False
    ''' <summary>
    ''' True from the child New button until txtChildName_LostFocus inserts the row or another toy
    ''' is picked in List2.
    ''' </summary>
    Private boolNewChild As Boolean = False
    ''' <summary>
    ''' Holds either every child toy of the current child (after SelectToysChild or an insert) or
    ''' only the selected toy (after SelectThisToyChild); LoadList2 needs the first state, ShowChild
    ''' reads Rows(0) of the second.
    ''' </summary>
    Private dsToysToRememberChild As DataSet
    ''' <summary>
    ''' Holds either every infant toy of the current child (after SelectToysInfant or an insert) or
    ''' only the selected toy (after SelectThisToyInfant); LoadList1 needs the first state, ShowBaby
    ''' reads Rows(0) of the second.
    ''' </summary>
    Private dsToysToRememberInfant As DataSet
    ''' <summary>
    ''' Children ordered by calling name; its row order matches the items added to cboChild and
    ''' lstChild, which is what lets the two be paired by index.
    ''' </summary>
    Private dsChildren As DataSet
    Private dsLanguage As DataSet
    ''' <summary>
    ''' Filled by LoadMyRec and read by LoadKids to preselect a child, so it must be loaded first.
    ''' </summary>
    Private dsMyRec As DataSet

    ''' <summary>
    ''' Rebuilds List2 and List2_1 side by side, so index i of List2 names the toy whose LineCounter
    ''' sits at index i of List2_1. Call it only while dsToysToRememberChild holds the whole list;
    ''' after SelectThisToyChild it would show just the selected toy.
    ''' </summary>
    Public Sub LoadList2()
        Try

            List2.Items.Clear()
            List2_1.Items.Clear()

            For iMax = 0 To dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count - 1
                List2.Items.Add(dsToysToRememberChild.Tables("ToysToRememberChild").Rows(iMax)("ToyName").ToString)
                List2_1.Items.Add(CLng(dsToysToRememberChild.Tables("ToysToRememberChild").Rows(iMax)("LineCounter")))
            Next iMax

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds List1 and List1_1 side by side from dsToysToRememberInfant, pairing each toy name
    ''' with its LineCounter at the same index; the dataset must hold the whole list, not a single
    ''' selected row.
    ''' </summary>
    Public Sub LoadList1()
        Try

            List1.Items.Clear()
            List1_1.Items.Clear()

            For iMax = 0 To dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count - 1
                List1.Items.Add(dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(iMax)("ToyName").ToString)
                List1_1.Items.Add(CLng(dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(iMax)("LineCounter")))
            Next iMax

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces dsToysToRememberChild with the row whose LineCounter is selected in List2_1 and
    ''' reports whether it was found. The number is wrapped in double quotes in the SQL text, so for
    ''' LineCounter 42 the condition reads CLng(LineCounter) = "42". With no selection CLng gives 0,
    ''' so a row is found only if one has LineCounter 0; any exception also returns False and the
    ''' caller shows nothing.
    ''' </summary>
    Public Function SelectThisToyChild() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberChild WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"
            Dim mySelect As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberChild = New DataSet
            mySelect.Fill(dsToysToRememberChild, "ToysToRememberChild")

            If dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads every child toy whose ChildNo equals the number in txtChild, replacing the dataset
    ''' first. An empty or non-numeric txtChild makes CLng throw, so the function returns False.
    ''' </summary>
    Public Function SelectToysChild() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim mySelect As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberChild = New DataSet
            mySelect.Fill(dsToysToRememberChild, "ToysToRememberChild")

            If dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads every infant toy whose ChildNo equals the number in txtChild; LoadList1 then reads the
    ''' result. Like SelectToysChild, a non-numeric txtChild ends in False.
    ''' </summary>
    Public Function SelectToysInfant() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim mySelect As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberInfant = New DataSet
            mySelect.Fill(dsToysToRememberInfant, "ToysToRememberInfant")

            If dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Replaces dsToysToRememberInfant with the single row whose LineCounter is selected in
    ''' List1_1, so ShowBaby can read it as Rows(0); False means nothing was found or the query
    ''' failed.
    ''' </summary>
    Public Function SelectThisToyInfant() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberInfant WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CInt(List1_1.SelectedItem) & """"
            Dim mySelect As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberInfant = New DataSet
            mySelect.Fill(dsToysToRememberInfant, "ToysToRememberInfant")

            If dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Applies colours from the first FormSetUp row through SelectColors: the form and tab pages
    ''' take the back colour, the labels the text colour, and both group boxes the frame colours.
    ''' With no row, the designer colours stay.
    ''' </summary>
    Private Sub ShowColors()
        Try

            strSql = "SELECT * FROM FormSetUp"
            Dim myColorAdp As New OleDbDataAdapter(strSql, ConKids)
            Dim myDs As New DataSet
            myColorAdp.Fill(myDs, "FormSetUp")

            If myDs.Tables("FormSetUp").Rows.Count > 0 Then
                Dim myRow As DataRow = myDs.Tables("FormSetUp").Rows(0)
                Dim strBackColor As String = myRow("FormBackColor").ToString
                Dim strForeColor As String = myRow("FormTextForeColor").ToString
                Me.BackColor = SelectColors(strBackColor)
                Label1.ForeColor = SelectColors(strForeColor)
                Label2.ForeColor = SelectColors(strForeColor)
                Label3.ForeColor = SelectColors(strForeColor)
                Label4.ForeColor = SelectColors(strForeColor)
                Label5.ForeColor = SelectColors(strForeColor)
                Label6.ForeColor = SelectColors(strForeColor)
                Label7.ForeColor = SelectColors(strForeColor)
                Label8.ForeColor = SelectColors(strForeColor)
                Label9.ForeColor = SelectColors(strForeColor)
                Label10.ForeColor = SelectColors(strForeColor)
                Label11.ForeColor = SelectColors(strForeColor)

                TabPage1.BackColor = SelectColors(strBackColor)
                TabPage2.BackColor = SelectColors(strBackColor)

                GroupBox1.ForeColor = SelectColors(myRow("FrameForegroundColor").ToString)
                GroupBox1.BackColor = SelectColors(myRow("FrameBackgroundColor").ToString)
                GroupBox2.ForeColor = SelectColors(myRow("FrameForegroundColor").ToString)
                GroupBox2.BackColor = SelectColors(myRow("FrameBackgroundColor").ToString)

                myRow = Nothing
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Sets the window title, labels and tab captions from the frmToys table of the language
    ''' database, picking the row whose MyLanguage matches m_FileExt and falling back to the English
    ''' row. If neither exists, Rows(0) throws before any text is set, so all captions keep their
    ''' designer values.
    ''' </summary>
    Private Sub ShowText()
        Try

            strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) = ?"
            Dim myAdp As OleDbDataAdapter = New OleDbDataAdapter(strSql, ConKidLang)
            myAdp.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            dsLanguage = New DataSet
            myAdp.Fill(dsLanguage, "Language")

            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"
                myAdp = New OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                myAdp.Fill(dsLanguage, "Language")
            End If

            Dim mRow As DataRow = dsLanguage.Tables("Language").Rows(0)

            Me.Text = mRow("Form").ToString
            Label1.Text = mRow("Label1").ToString
            Label2.Text = mRow("Label2").ToString
            Label3.Text = mRow("Label3").ToString
            Label4.Text = mRow("Label4").ToString
            Label5.Text = mRow("Label5").ToString
            ' Labels 6 to 10 reuse the columns of labels 5 down to 1, so the language table needs
            ' no columns of its own for them.
            Label6.Text = mRow("Label5").ToString
            Label7.Text = mRow("Label4").ToString
            Label8.Text = mRow("Label3").ToString
            Label9.Text = mRow("Label2").ToString
            Label10.Text = mRow("Label1").ToString
            Label11.Text = mRow("Label11").ToString

            TabPage1.Text = mRow("TabPage1").ToString
            TabPage2.Text = mRow("TabPage2").ToString

            mRow = Nothing

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Fills cboChild with calling names and lstChild with the matching ChildNo values at the same
    ''' indexes, then preselects the child stored in MyRecord. Items are appended without clearing,
    ''' which relies on the single call from the first activation. Returns False on any failure,
    ''' including an empty MyRecord table, though the children added before the failure stay in the
    ''' lists.
    ''' </summary>
    Private Function LoadKids() As Boolean
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim myCmd As New OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet
            myCmd.Fill(dsChildren, "Children")

            For infantix = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(infantix)("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(infantix)("ChildNo")))
            Next
            ' An empty stored ChildName means no child was saved, so nothing is preselected and
            ' txtChild stays as it is.
            If dsMyRec.Tables("MyRecord").Rows(0)("ChildName").ToString = "" Then
            Else
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0)("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0)("ChildName").ToString
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the MyRecord table into dsMyRec; on failure dsMyRec may lack the table, and LoadKids
    ''' then returns False.
    ''' </summary>
    Private Sub LoadMyRec()
        Try
            strSql = "SELECT * from MyRecord"
            Dim myDataAdpter As OleDbDataAdapter = New OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            myDataAdpter.Fill(dsMyRec, "MyRecord")

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only on the first activation. LoadMyRec comes before LoadKids because LoadKids reads
    ''' dsMyRec to preselect the child.
    ''' </summary>
    Private Sub frmToys_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not boolFirst Then Exit Sub

        LoadMyRec()
        ShowText()
        LoadKids()
        ShowColors()
        boolFirst = False
    End Sub
    ''' <summary>
    ''' Saves the shown infant toy and child toy before UpdateMyRec runs, so edits made since the
    ''' last selection change are not lost on closing.
    ''' </summary>
    Private Sub frmToys_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateBaby()
        UpdateChild()
        UpdateMyRec("frmToys")
    End Sub

    ''' <summary>
    ''' Reads a chosen file and stores its bytes and extension in the ToyPicture and PictureType of
    ''' the infant toy selected in List1_1. Picture1 is not changed here; the stored image shows the
    ''' next time ShowBaby runs for that row.
    ''' </summary>
    Private Sub cmdBabyPicLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBabyPicLoad.Click

        Dim PicType As String
        Dim strLeft As String

        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()

                PicType = ""
                ' Keeps the extension without its dot: "toy.jpg" gives ".jpg", which starts with a
                ' dot, so the last three characters "jpg" are used; "toy.jpeg" gives "jpeg"
                ' directly.
                PicType = Microsoft.VisualBasic.Right(.FileName, 4)
                strLeft = Microsoft.VisualBasic.Left(PicType, 1)
                If strLeft = "." Then
                    PicType = Microsoft.VisualBasic.Right(.FileName, 3)
                End If
                ' If the dialog is cancelled, FileName is empty and opening the stream throws, so
                ' the catch skips the database write.
                Dim rs As New FileStream(.FileName,
                FileMode.Open, FileAccess.Read,
                FileShare.Read)
                ' VB array bounds give the upper index, so Length - 1 yields an array of exactly
                ' the file's size.
                Dim picData As Byte() = New Byte(rs.Length - 1) {}

                ' read the image as byte
                rs.Read(picData, 0, picData.Length)

                ' save it to database
                Dim cmd As New OleDbCommand("Select * from ToysToRememberInfant")
                cmd.Connection = ConKids
                ' Only this UPDATE text runs; the text given when the command was constructed is
                ' replaced. OleDb parameters bind by position, so the AddWithValue order must
                ' follow the question marks.
                cmd.CommandText = _
                     "UPDATE ToysToRememberInfant SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                cmd.Parameters.AddWithValue("@ToyPicture", picData)
                cmd.Parameters.AddWithValue("@PictureType", PicType)
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                cmd.ExecuteNonQuery()
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Only a Yes answer deletes; No and Cancel leave the row and picture untouched.
    ''' </summary>
    Private Sub cmdBabyPicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBabyPicDelete.Click
        Dim typ As Integer
        typ = MessageBox.Show("Do you really want to delete this Toy Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If typ = vbYes Then
                Dim cmd As New OleDbCommand("Select * ToysToRememberInfant")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE ToysToRememberInfant SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                ' Both picture columns are overwritten with empty strings for the selected infant
                ' toy.
                cmd.Parameters.AddWithValue("@ToyPicture", "")
                cmd.Parameters.AddWithValue("@PictureType", "")
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                cmd.ExecuteNonQuery()

                ' Disposing the image before dropping it frees its GDI+ resources at once; with no
                ' image shown, this throws after the database write and the catch reports it.
                Picture1.Image.Dispose()
                Picture1.Image = Nothing

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub
    ''' <summary>
    ''' The clipboard is cleared first, so with no picture shown it ends up empty.
    ''' </summary>
    Private Sub cmdbabyPicCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbabyPicCopy.Click
        My.Computer.Clipboard.Clear()
        If Me.Picture1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Me.Picture1.Image)
        End If

    End Sub
    ''' <summary>
    ''' Stores the clipboard image for the selected infant toy by first writing it to
    ''' TempPicture.jpeg in m_Path and reading the file back, so the stored bytes are a JPEG
    ''' encoding; PictureType is written empty.
    ''' </summary>
    Private Sub cmdBabyPicPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBabyPicPaste.Click
        Try

            'REFERENCE: http://www.dbforums.com/microsoft-access/1280593-save-picture-clipboard-database.html

            If My.Computer.Clipboard.ContainsImage = True Then
                ' copy the image from clipboard to picturebox
                Me.Picture1.Image = My.Computer.Clipboard.GetImage

                ' save the image to file
                Me.Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                ' Opens the temporary JPEG just written, with the stream length giving the buffer
                ' size.
                Dim rs As New FileStream(m_Path & "\TempPicture.jpeg",
                          FileMode.Open, FileAccess.Read,
                          FileShare.Read)
                Dim sr As StreamReader = New StreamReader(rs)
                ' open the image as filestream to be able to read and save it to database
                Dim picData As Byte() = New Byte(rs.Length - 1) {}
                ' read the image as byte
                rs.Read(picData, 0, picData.Length)

                ' save it to database
                Dim cmd As New OleDbCommand("Select * from ToysToRememberInfant")
                cmd.Connection = ConKids
                cmd.CommandText = _
                     "UPDATE ToysToRememberInfant SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                cmd.Parameters.AddWithValue("@ToyPicture", picData)
                cmd.Parameters.AddWithValue("@PictureType", "")
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                cmd.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
            'clear the Clipboard to release resources
            My.Computer.Clipboard.Clear()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the shown picture to TempPicture.jpg in m_Path and starts that file as a process, so
    ''' the viewer the system links to the file type opens it; with no picture it beeps and shows a
    ''' message.
    ''' </summary>
    Private Sub cmdBabyPicShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBabyPicShow.Click
        Try
            Dim strFile As String
            If Not (Picture1.Image Is Nothing) Then
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpg"))
                strFile = m_Path & "\TempPicture.jpg"
                Dim p As New Process()
                p.StartInfo.FileName = strFile
                p.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Saves the toy on screen before clearing the fields, then sets boolNewBaby so that leaving
    ''' the name box inserts a new row.
    ''' </summary>
    Private Sub cmdbabyNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbabyNew.Click
        UpdateBaby()
        ClearBaby()
        boolNewBaby = True
        txtBabyName.Focus()
    End Sub
    ''' <summary>
    ''' boolNewBaby is set only by the infant New button. Leaving the name box empty in that state beeps
    ''' and returns focus, so no nameless row is inserted.
    ''' </summary>
    Private Sub txtBabyName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBabyName.LostFocus

        Try
            If boolNewBaby Then
                If Len(txtBabyName.Text) = 0 Then
                    Beep()
                    txtBabyName.Focus()
                    Exit Sub
                End If
                ' Inserts only ChildNo and the trimmed name; the other fields are written later by
                ' UpdateBaby once the new row is selected.
                Dim cmd As New OleDbCommand("Select * from ToysToRememberInfant")
                cmd.Connection = ConKids
                cmd.CommandText = _
                     "INSERT INTO ToysToRememberInfant ([ChildNo],[ToyName]) VALUES (?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ToyName", Trim(txtBabyName.Text))
                cmd.ExecuteNonQuery()

                ' The whole list is fetched again because LoadList1 reads dsToysToRememberInfant,
                ' which may hold only the previously selected toy.
                strSql = "SELECT * FROM ToysToRememberInfant WHERE CLng(ChildNo) = ? ORDER BY LineCounter"
                Dim myreader As OleDbDataAdapter = New OleDbDataAdapter(strSql, ConKids)
                myreader.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                dsToysToRememberInfant = New DataSet
                myreader.Fill(dsToysToRememberInfant, "ToysToRememberInfant")

                LoadList1()
                ' The new toy is the child's last; selecting it shows it, and its details are
                ' then saved under its own LineCounter.
                List1.SelectedIndex = List1.Items.Count - 1
                boolNewBaby = False
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the infant toy selected in List1_1 after a Yes answer, then clears the fields and
    ''' reloads the list whatever the answer was.
    ''' </summary>
    Private Sub cmdbabyDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbabyDelete.Click
        Dim cmd As OleDbCommand
        Dim typ As Integer

        typ = MessageBox.Show("Do you really want to delete this Baby Toy information ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If typ = vbYes Then
                ' The LineCounter is placed in single quotes in the SQL text, so for 42 the
                ' condition reads CLng(LineCounter) = '42'.
                strSql = "DELETE * from ToysToRememberInfant WHERE CLng(LineCounter) = '" & CLng(List1_1.SelectedItem) & "'"
                cmd = New OleDbCommand(strSql, ConKids)
                cmd.ExecuteNonQuery()
            End If
            ' Clearing the name here also stops a later UpdateBaby from writing to the deleted
            ' row, since UpdateBaby does nothing when the name is empty.
            ClearBaby()

            ' If the child has no infant toys left, the refetched dataset is empty and LoadList1
            ' leaves both lists empty.
            SelectToysInfant()
            LoadList1()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the help form's Label1 to this form's name before showing it.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmToys"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Empties the infant fields and picture; the price resets to "0", which UpdateBaby stores as
    ''' the number 0 rather than empty.
    ''' </summary>
    Private Sub ClearBaby()
        txtBabyName.Text = ""
        txtBabyDate.Text = ""
        txtbabyPurchase.Text = "0"
        txtBabyNote.Text = ""
        Picture1.Image = Nothing

    End Sub
    ''' <summary>
    ''' Empties the child fields and picture; the price resets to "0", which UpdateChild stores as
    ''' 0.
    ''' </summary>
    Private Sub ClearChild()
        txtChildName.Text = ""
        txtChildDate.Text = ""
        txtChildPurchase.Text = "0"
        txtChildNote.Text = ""
        Picture2.Image = Nothing
    End Sub
    ''' <summary>
    ''' Shows Rows(0) of dsToysToRememberInfant, which after SelectThisToyInfant is the selected
    ''' toy. A date that is not valid leaves the field as ClearBaby left it.
    ''' </summary>
    Private Sub ShowBaby()
        Try
            Dim myrow As DataRow = dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows(0)

            txtBabyName.Text = myrow("ToyName").ToString & ""
            If IsDate(myrow("PurchaseDate")) Then txtBabyDate.Text = CDate(myrow("PurchaseDate")).ToShortDateString
            ' The price is shown with m_strNumberFormat, and UpdateBaby reads it back with CDbl.
            ' A toy without a price keeps the "0" of ClearBaby.
            If Not IsDBNull(myrow("PurchasePrice")) Then txtbabyPurchase.Text = Format(myrow("PurchasePrice"), m_strNumberFormat)
            txtBabyNote.Text = myrow("ToyNote").ToString & ""
            If Not myrow("ToyPicture") Is Nothing Then

                Dim PicData() As Byte
                Dim PicImage As Image
                Dim Mystream As MemoryStream

                ' The picture bytes become an image through a MemoryStream; an image made by
                ' Image.FromStream needs its stream kept open, so a separate Bitmap copy is made
                ' and shown, which lets the stream be closed.
                PicData = CType(myrow("ToyPicture"), Byte())
                Mystream = New System.IO.MemoryStream(PicData)
                PicImage = Image.FromStream(Mystream)
                Picture1.Image = PicImage
                Dim PicBitmap As Drawing.Bitmap
                PicBitmap = New Bitmap(PicImage)
                Mystream.Close()

                ' assign image to pictureBox
                Picture1.Image = PicBitmap
                Picture1.Refresh()
                StretchSourcePictureFromPicture(PicBitmap, Picture1)

            Else
                Picture1.Image = Nothing
            End If
            myrow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Shows Rows(0) of dsToysToRememberChild, the toy just fetched by SelectThisToyChild, in the
    ''' child fields and Picture2.
    ''' </summary>
    Private Sub ShowChild()
        Try
            Dim myrow As DataRow = dsToysToRememberChild.Tables("ToysToRememberChild").Rows(0)

            txtChildName.Text = myrow("ToyName").ToString & ""
            If IsDate(myrow("PurchaseDate")) Then txtChildDate.Text = CDate(myrow("PurchaseDate")).ToShortDateString
            If Not IsDBNull(myrow("PurchasePrice")) Then txtChildPurchase.Text = Format(myrow("PurchasePrice"), m_strNumberFormat)
            txtChildNote.Text = myrow("ToyNote").ToString & ""
            If Not myrow("ToyPicture") Is Nothing Then

                Dim PicData() As Byte
                Dim PicImage As Image
                Dim Mystream As MemoryStream

                ' As in ShowBaby, the image is copied into a new Bitmap so the MemoryStream can be
                ' closed while the picture stays shown.
                PicData = CType(myrow("ToyPicture"), Byte())
                Mystream = New System.IO.MemoryStream(PicData)
                PicImage = Image.FromStream(Mystream)
                Picture2.Image = PicImage
                Dim PicBitmap As Drawing.Bitmap
                PicBitmap = New Bitmap(PicImage)
                Mystream.Close()

                ' assign image to pictureBox
                Picture2.Image = PicBitmap
                Picture2.Refresh()
                StretchSourcePictureFromPicture(PicBitmap, Picture2)

            Else
                Picture2.Image = Nothing
            End If
            myrow = Nothing
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the baby fields back to the row whose LineCounter is selected in List1_1. A form with
    ''' no name writes nothing. An empty or unreadable date or price is written empty.
    ''' </summary>
    Private Sub UpdateBaby()
        Try
            ' An empty name is the signal that nothing is shown, as after ClearBaby or a delete,
            ' so nothing is written.
            If Len(txtBabyName.Text) = 0 Then Exit Sub
            Dim cmd As New OleDbCommand("Select * from ToysToRememberInfant")
            cmd.Connection = ConKids
            cmd.CommandText = _
                 "UPDATE ToysToRememberInfant SET [ToyName] = ?," & _
                 "[PurchaseDate] = ?,[PurchasePrice] = ?,[ToyNote] = ? WHERE " & _
                 "[LineCounter] = ?"
            cmd.Parameters.AddWithValue("@ToyName", txtBabyName.Text)
            cmd.Parameters.AddWithValue("@PurchaseDate", DateText(txtBabyDate.Text))
            ' A price of "12.50" is stored as 12.5; text that is not numeric, such as "abc", is
            ' stored as an empty value.
            cmd.Parameters.AddWithValue("@PurchasePrice", If(IsNumeric(txtbabyPurchase.Text), CDbl(txtbabyPurchase.Text), ""))
            cmd.Parameters.AddWithValue("@ToyNote", Trim(txtBabyNote.Text))
            ' The row is whatever List1_1 has selected right now, which is why every caller runs
            ' UpdateBaby before that selection moves.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub
    ''' <summary>
    ''' Writes the child fields back to the toy selected in List2_1, in the same way as UpdateBaby:
    ''' no name means no write, and a non-numeric price is stored empty.
    ''' </summary>
    Private Sub UpdateChild()
        Try
            If Len(txtChildName.Text) = 0 Then Exit Sub
            Dim cmd As New OleDbCommand("Select * from ToysToRememberChild")
            cmd.Connection = ConKids
            cmd.CommandText = _
                 "UPDATE ToysToRememberChild SET [ToyName] = ?," & _
                 "[PurchaseDate] = ?,[PurchasePrice] = ?,[ToyNote] = ? WHERE " & _
                 "[LineCounter] = ?"
            cmd.Parameters.AddWithValue("@ToyName", txtChildName.Text)
            cmd.Parameters.AddWithValue("@PurchaseDate", DateText(txtChildDate.Text))
            cmd.Parameters.AddWithValue("@PurchasePrice", If(IsNumeric(txtChildPurchase.Text), CDbl(txtChildPurchase.Text), ""))
            cmd.Parameters.AddWithValue("@ToyNote", Trim(txtChildNote.Text))
            ' Uses List2_1's current selection, so callers must run this before List2_1 moves to
            ' another toy.
            cmd.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' When this runs, List1 has already moved but List1_1 still marks the toy being left, so
    ''' UpdateBaby saves the fields to the right row; only then is the twin moved to the new index
    ''' and its toy fetched and shown.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        UpdateBaby()
        ClearBaby()
        boolNewBaby = False
        Try
            List1_1.SelectedIndex = List1.SelectedIndex
            If SelectThisToyInfant() Then
                ShowBaby()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the child toy on screen, clears the fields and sets boolNewChild so that leaving the
    ''' name box inserts a new child toy.
    ''' </summary>
    Private Sub cmdChildNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildNew.Click
        UpdateChild()
        ClearChild()
        boolNewChild = True
        txtChildName.Focus()

    End Sub
    ''' <summary>
    ''' boolNewChild is set only by the child New button. Leaving the name box empty in that state beeps
    ''' and returns focus, so no nameless row is inserted.
    ''' </summary>
    Private Sub txtChildName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChildName.LostFocus
        Try
            If boolNewChild Then
                If Len(txtChildName.Text) = 0 Then
                    Beep()
                    txtChildName.Focus()
                    Exit Sub
                End If
                ' Inserts only ChildNo and the trimmed name; purchase data, note and picture
                ' follow through UpdateChild and the picture buttons once the new row is selected.
                Dim cmd As New OleDbCommand("Select * from ToysToRememberChild")
                cmd.Connection = ConKids
                cmd.CommandText = _
                     "INSERT INTO ToysToRememberChild ([ChildNo],[ToyName]) VALUES (?,?)"
                cmd.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                cmd.Parameters.AddWithValue("@ToyName", Trim(txtChildName.Text))
                cmd.ExecuteNonQuery()

                ' The full list is fetched again because LoadList2 reads the dataset, which may
                ' hold only the previously selected toy.
                strSql = "SELECT * FROM ToysToRememberChild WHERE CLng(ChildNo) = ? ORDER BY LineCounter"
                Dim myreader As OleDbDataAdapter = New OleDbDataAdapter(strSql, ConKids)
                myreader.SelectCommand.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                dsToysToRememberChild = New DataSet
                myreader.Fill(dsToysToRememberChild, "ToysToRememberChild")

                LoadList2()
                ' The new toy is the child's last; selecting it shows it, and its details are
                ' then saved under its own LineCounter.
                List2.SelectedIndex = List2.Items.Count - 1
                boolNewChild = False
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the child toy selected in List2_1 after a Yes answer, then clears the fields and
    ''' reloads the list whatever the answer; the number is placed in single quotes in the SQL text.
    ''' </summary>
    Private Sub cmdChildDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildDelete.Click
        Dim cmd As OleDbCommand
        Dim typ As Integer

        typ = MessageBox.Show("Do you really want to delete this Child Toy information ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If typ = vbYes Then
                strSql = "DELETE * from ToysToRememberChild WHERE CLng(LineCounter) = '" & CLng(List2_1.SelectedItem) & "'"
                cmd = New OleDbCommand(strSql, ConKids)
                cmd.ExecuteNonQuery()
            End If
            ClearChild()

            ' An empty result leaves List2 and List2_1 empty after LoadList2.
            SelectToysChild()
            LoadList2()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Stores a chosen file's bytes and extension for the child toy selected in List2_1; "toy.png"
    ''' gives "png" and "toy.jpeg" gives "jpeg". A cancelled dialog leaves an empty file name, the
    ''' stream throws and nothing is written.
    ''' </summary>
    Private Sub cmdChildLoadPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildLoadPic.Click
        Dim PicType As String
        Dim strLeft As String

        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"

                .ShowDialog()

                PicType = ""
                PicType = Microsoft.VisualBasic.Right(.FileName, 4)
                strLeft = Microsoft.VisualBasic.Left(PicType, 1)
                If strLeft = "." Then
                    PicType = Microsoft.VisualBasic.Right(.FileName, 3)
                End If


                Dim rs As New FileStream(.FileName,
                FileMode.Open, FileAccess.Read,
                FileShare.Read)
                ' The buffer is exactly the file's length, since VB gives the upper bound, not the
                ' count.
                Dim picData As Byte() = New Byte(rs.Length - 1) {}

                ' read the image as byte
                rs.Read(picData, 0, picData.Length)

                ' save it to database
                Dim cmd As New OleDbCommand("Select * from ToysToRememberChild")
                cmd.Connection = ConKids
                cmd.CommandText = _
                     "UPDATE ToysToRememberChild SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                cmd.Parameters.AddWithValue("@ToyPicture", picData)
                cmd.Parameters.AddWithValue("@PictureType", PicType)
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                cmd.ExecuteNonQuery()
            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' After a Yes answer, writes empty strings to both picture columns of the selected child toy,
    ''' then disposes the shown image to free its resources.
    ''' </summary>
    Private Sub cmdChildDeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildDeletePic.Click
        Dim typ As Integer
        typ = MessageBox.Show("Do you really want to delete this Toy Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If typ = vbYes Then
                Dim cmd As New OleDbCommand("Select * ToysToRememberChild")
                cmd.Connection = ConKids
                cmd.CommandText = "UPDATE ToysToRememberChild SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                cmd.Parameters.AddWithValue("@ToyPicture", "")
                cmd.Parameters.AddWithValue("@PictureType", "")
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                cmd.ExecuteNonQuery()

                Picture2.Image.Dispose()
                Picture2.Image = Nothing

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Copies Picture2's image to the clipboard, which is cleared first so it ends empty when no
    ''' picture is shown.
    ''' </summary>
    Private Sub cmdChildCopyPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildCopyPic.Click
        My.Computer.Clipboard.Clear()
        If Picture2.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Picture2.Image)
        End If

    End Sub
    ''' <summary>
    ''' Stores the clipboard image for the selected child toy by saving it as TempPicture.jpeg in
    ''' m_Path and reading the bytes back, so a JPEG is stored with an empty PictureType.
    ''' </summary>
    Private Sub cmdChildPastePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildPastePic.Click

        Try

            'REFERENCE: http://www.dbforums.com/microsoft-access/1280593-save-picture-clipboard-database.html

            If My.Computer.Clipboard.ContainsImage = True Then
                ' copy the image from clipboard to picturebox
                Picture2.Image = My.Computer.Clipboard.GetImage

                ' save the image to file
                Picture2.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim rs As New FileStream(m_Path & "\TempPicture.jpeg",
                          FileMode.Open, FileAccess.Read,
                          FileShare.Read)
                Dim sr As StreamReader = New StreamReader(rs)
                ' open the image as filestream to be able to read and save it to database
                Dim picData As Byte() = New Byte(rs.Length - 1) {}
                ' read the image as byte
                rs.Read(picData, 0, picData.Length)

                ' save it to database
                Dim cmd As New OleDbCommand("Select * from ToysToRememberChild")
                cmd.Connection = ConKids
                cmd.CommandText = _
                     "UPDATE ToysToRememberChild SET ToyPicture = ?, PictureType = ? WHERE LineCounter = ?"
                cmd.Parameters.AddWithValue("@ToyPicture", picData)
                cmd.Parameters.AddWithValue("@PictureType", "")
                cmd.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                cmd.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")

                ' With no image on the clipboard, Picture2 is emptied too; the stored row is not
                ' changed.
                Picture2.Image = Nothing

            End If
            'clear the Clipboard to release resources
            My.Computer.Clipboard.Clear()

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Saves the shown child picture to TempPicture.jpg and starts that file, so the system's
    ''' viewer for the type opens it; without a picture it beeps and shows a message.
    ''' </summary>
    Private Sub cmdChildShowPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChildShowPic.Click
        Try
            Dim strFile As String
            If Not (Picture2.Image Is Nothing) Then
                Picture2.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpg"))
                strFile = m_Path & "\TempPicture.jpg"
                Dim p As New Process()
                p.StartInfo.FileName = strFile
                p.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' List2 has already moved, but List2_1 still marks the toy being left, so UpdateChild saves to
    ''' that row before the twin is moved and the new toy fetched and shown.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged
        UpdateChild()
        ClearChild()
        boolNewChild = False
        Try
            List2_1.SelectedIndex = List2.SelectedIndex
            If SelectThisToyChild() Then
                ShowChild()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Swaps the date text box for the picker, preset to the shown date when it is valid; otherwise
    ''' the picker keeps whatever value it last had.
    ''' </summary>
    Private Sub txtBabyDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBabyDate.MouseDown
        txtBabyDate.Visible = False
        dpBabyDate.Visible = True
        If IsDate(txtBabyDate.Text) Then dpBabyDate.Value = CDate(txtBabyDate.Text)
    End Sub
    ''' <summary>
    ''' Leaving the picker always writes a date back, so clicking an empty date box and moving on
    ''' fills it with the picker's value.
    ''' </summary>
    Private Sub dpBabyDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBabyDate.LostFocus
        txtBabyDate.Text = dpBabyDate.Value.ToShortDateString
        txtBabyDate.Visible = True
        dpBabyDate.Visible = False
    End Sub
    ''' <summary>
    ''' Child date: hides the text box and shows the picker, preset to the shown date when it
    ''' parses.
    ''' </summary>
    Private Sub txtChildDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildDate.MouseDown
        txtChildDate.Visible = False
        dpChildDate.Visible = True
        If IsDate(txtChildDate.Text) Then dpChildDate.Value = CDate(txtChildDate.Text)
    End Sub
    ''' <summary>
    ''' Copies the picker's short date into the child date box and swaps the controls back.
    ''' </summary>
    Private Sub dpChildDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpChildDate.LostFocus
        txtChildDate.Text = dpChildDate.Value.ToShortDateString
        txtChildDate.Visible = True
        dpChildDate.Visible = False
    End Sub

    ''' <summary>
    ''' Saves both shown toys of the previous child while List1_1 and List2_1 still point at them,
    ''' then clears the fields and all four lists before loading the new child's toys.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        Try
            UpdateBaby()
            ClearBaby()
            UpdateChild()
            ClearChild()
            List1.Items.Clear()
            List1_1.Items.Clear()
            List2.Items.Clear()
            List2_1.Items.Clear()

            ' cboChild and lstChild were filled in the same order, so the same index gives the
            ' ChildNo of the chosen name, which the two select functions read from txtChild.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            If SelectToysInfant() Then
                LoadList1()
                ' Selecting the first toy runs List1_SelectedIndexChanged, which fetches and shows
                ' it; its UpdateBaby writes nothing because the fields were just cleared.
                List1.SelectedIndex = 0
            End If
            If SelectToysChild() Then
                LoadList2()
                ' Selecting the first child toy runs List2_SelectedIndexChanged in the same way,
                ' so the first toy of each list is shown after a change of child.
                List2.SelectedIndex = 0
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

End Class
