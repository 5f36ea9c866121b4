' Keeps a record of books for each child on two parallel tabs, infant books and child books,
' stored in the BooksToRememberInfant and BooksToRememberChild tables reached through ConKids. On
' load, Me_Activate reads MyRecord, the language captions, the colours and the children list;
' picking a child in cboChild fetches that child's books into each tab's pair of list boxes, and
' selecting a title reloads that one row into the text boxes and picture box. Each list pair holds
' titles in List1 or List2 and LineCounter keys in List1_1 or List2_1 at the same index, and every
' update, delete and picture-storing command finds its row through the hidden list's selected
' item. Edits are written back when the selection moves, when the child changes, when a new book
' is started and when the form closes, so the save has to run before the hidden list's index
' changes. The two book dataset fields are shared and hold either all of a child's books or just
' the selected one, depending on which query ran last.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmBooks
    Inherits System.Windows.Forms.Form

    Private boolFirst As Boolean = True
    ''' <summary>
    ''' Scratch SQL text shared by the query methods; each one assigns it before use, so it carries
    ''' nothing from one call to the next.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' Filled by LoadMyRec; LoadKids reads row 0 of its MyRecord table to pick the child shown
    ''' first.
    ''' </summary>
    Private dsMyRec As DataSet
    ''' <summary>
    ''' Holds either every child-tab book of the current child (after SelectBooksChild or the reload
    ''' in dpChildDate_LostFocus) or only the selected book (after SelectThisBookChild); LoadList2
    ''' needs the first state and ShowFieldsChild reads row 0 of the second.
    ''' </summary>
    Private dsBooksToRememberChild As DataSet
    ''' <summary>
    ''' Same two states as dsBooksToRememberChild, for the infant tab, read by LoadList1 and
    ''' ShowFieldsInfant.
    ''' </summary>
    Private dsBooksToRememberInfant As DataSet
    ''' <summary>
    ''' Children sorted by ChildCallingName, filled in LoadKids to feed cboChild and lstChild.
    ''' </summary>
    Private dsChildren As DataSet
    ''' <summary>
    ''' Captions for the current language; ShowText reads only its first row.
    ''' </summary>
    Private dsLanguage As DataSet
    ''' <summary>
    ''' True from cmdNewBookInfant_Click until the INSERT in dpInfantDate_LostFocus succeeds;
    ''' List1_SelectedIndexChanged also sets it back to False.
    ''' </summary>
    Private boolNewInfant As Boolean = False
    ''' <summary>
    ''' Child-tab pending-insert flag, set by cmdNewBookChild_Click and cleared by
    ''' dpChildDate_LostFocus or List2_SelectedIndexChanged.
    ''' </summary>
    Private boolNewChild As Boolean = False


    ''' <summary>
    ''' Rebuilds the infant list pair from dsBooksToRememberInfant, adding each row's BookName to
    ''' List1 and its LineCounter to List1_1 so both lists share indexes. It must follow
    ''' SelectBooksInfant or another query that loads all of the child's rows; after
    ''' SelectThisBookInfant it would list one book only. A LineCounter that CLng cannot convert
    ''' ends the loop in the catch, leaving the lists partly filled.
    ''' </summary>
    Public Sub LoadList1()

        Try
            List1.Items.Clear()
            List1_1.Items.Clear()
            Dim i As Integer = 0
            For i = 0 To dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count - 1
                With dsBooksToRememberInfant.Tables("BooksToRememberInfant")
                    List1.Items.Add(.Rows(i).Item("BookName").ToString)
                    List1_1.Items.Add(CLng(.Rows(i).Item("LineCounter")))
                End With
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Same as LoadList1 for the child tab, filling List2 with titles and List2_1 with LineCounter
    ''' keys at matching indexes from dsBooksToRememberChild.
    ''' </summary>
    Public Sub LoadList2()

        Try
            List2.Items.Clear()
            List2_1.Items.Clear()
            Dim i As Integer = 0
            For i = 0 To dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count - 1
                With dsBooksToRememberChild.Tables("BooksToRememberChild")
                    List2.Items.Add(.Rows(i).Item("BookName").ToString)
                    List2_1.Items.Add(CLng(.Rows(i).Item("LineCounter")))
                End With
            Next
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces dsBooksToRememberChild with the rows whose LineCounter equals the key selected in
    ''' List2_1 and returns True when at least one came back. With nothing selected, CLng(Nothing)
    ''' gives 0, so the query asks for LineCounter 0. Any exception returns False instead of
    ''' propagating, so callers see only "no book".
    ''' </summary>
    Public Function SelectThisBookChild() As Boolean


        Try
            strSql = "SELECT * FROM BooksToRememberChild WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberChild = New DataSet()
            da.Fill(dsBooksToRememberChild, "BooksToRememberChild")
            If dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Loads every child-tab book whose ChildNo matches txtChild into dsBooksToRememberChild,
    ''' unordered, and returns True if any exist. When txtChild is empty or not numeric, CLng throws
    ''' before the dataset is replaced, so the catch returns False and the field keeps its previous
    ''' contents.
    ''' </summary>
    Public Function SelectBooksChild() As Boolean

        Try
            strSql = "SELECT * FROM BooksToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberChild = New DataSet()
            da.Fill(dsBooksToRememberChild, "BooksToRememberChild")
            If dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Infant-tab counterpart of SelectThisBookChild: keyed by List1_1's selected LineCounter, it
    ''' replaces dsBooksToRememberInfant with that row and returns whether it was found.
    ''' </summary>
    Public Function SelectThisBookInfant() As Boolean


        Try
            strSql = "SELECT * FROM BooksToRememberInfant WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberInfant = New DataSet()
            da.Fill(dsBooksToRememberInfant, "BooksToRememberInfant")
            If dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Infant-tab counterpart of SelectBooksChild, loading all of the current child's infant books
    ''' into dsBooksToRememberInfant for LoadList1.
    ''' </summary>
    Public Function SelectBooksInfant() As Boolean

        Try
            strSql = "SELECT * FROM BooksToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberInfant = New DataSet()
            da.Fill(dsBooksToRememberInfant, "BooksToRememberInfant")
            If dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Applies the colour settings from the first FormSetUp row: FormBackColor goes to the form and
    ''' the six tab pages, FormTextForeColor to Label1 through Label17, each string passed through
    ''' SelectColors. An empty table leaves the designer colours; an error partway keeps whatever
    ''' was already set.
    ''' </summary>
    Private Sub ShowColors()
        Try

            strSql = "SELECT * FROM FormSetUp"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            da.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    Dim FormBackc As String = .Item("FormBackColor").ToString
                    Dim FormTextForec As String = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(FormBackc)
                    Label1.ForeColor = SelectColors(FormTextForec)
                    Label2.ForeColor = SelectColors(FormTextForec)
                    Label3.ForeColor = SelectColors(FormTextForec)
                    Label4.ForeColor = SelectColors(FormTextForec)
                    Label5.ForeColor = SelectColors(FormTextForec)
                    Label6.ForeColor = SelectColors(FormTextForec)
                    Label7.ForeColor = SelectColors(FormTextForec)
                    Label8.ForeColor = SelectColors(FormTextForec)
                    Label9.ForeColor = SelectColors(FormTextForec)
                    Label10.ForeColor = SelectColors(FormTextForec)
                    Label11.ForeColor = SelectColors(FormTextForec)
                    Label12.ForeColor = SelectColors(FormTextForec)
                    Label13.ForeColor = SelectColors(FormTextForec)
                    Label14.ForeColor = SelectColors(FormTextForec)
                    Label15.ForeColor = SelectColors(FormTextForec)
                    Label16.ForeColor = SelectColors(FormTextForec)
                    Label17.ForeColor = SelectColors(FormTextForec)
                    TabPage1.BackColor = SelectColors(FormBackc)
                    TabPage2.BackColor = SelectColors(FormBackc)
                    TabPage3.BackColor = SelectColors(FormBackc)
                    TabPage4.BackColor = SelectColors(FormBackc)
                    TabPage5.BackColor = SelectColors(FormBackc)
                    TabPage6.BackColor = SelectColors(FormBackc)
                End With
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Loads captions for the language in m_FileExt from the frmBooks table of ConKidLang, falling
    ''' back to the English row when none matches. Each column feeds the control of the same name,
    ''' with the Form column giving the window title, so a new caption needs a column of matching
    ''' name. If the English row is missing too, Rows(0) throws and the catch leaves the designer
    ''' captions.
    ''' </summary>
    Private Sub ShowText()
        Try

            strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) = ?"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            ' The OleDb provider binds ? placeholders by position, so the parameter name here is
            ' only a label.
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
            dsLanguage = New DataSet()
            da.Fill(dsLanguage, "Language")
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then 'Get English

                strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) ="
                strSql = strSql & "'" & "English" & "'"
                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet()
                da.Fill(dsLanguage, "Language")

            End If
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("Label1").ToString
                Label2.Text = .Item("Label2").ToString
                Label3.Text = .Item("Label3").ToString
                Label4.Text = .Item("Label4").ToString
                Label5.Text = .Item("Label5").ToString
                Label6.Text = .Item("Label6").ToString
                Label7.Text = .Item("Label7").ToString
                Label8.Text = .Item("Label8").ToString
                Label9.Text = .Item("Label9").ToString
                Label10.Text = .Item("Label10").ToString
                Label11.Text = .Item("Label11").ToString
                Label12.Text = .Item("Label12").ToString
                Label13.Text = .Item("Label13").ToString
                Label14.Text = .Item("Label14").ToString
                Label15.Text = .Item("Label15").ToString
                Label16.Text = .Item("Label16").ToString
                Label17.Text = .Item("Label17").ToString
                TabPage1.Text = .Item("TabPage1").ToString
                TabPage2.Text = .Item("TabPage2").ToString
                TabPage3.Text = .Item("TabPage3").ToString
                TabPage4.Text = .Item("TabPage4").ToString
                TabPage5.Text = .Item("TabPage5").ToString
                TabPage6.Text = .Item("TabPage6").ToString

            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the whole MyRecord table into dsMyRec. LoadKids uses its first row, so this has to run
    ''' before LoadKids; if the fill fails, LoadKids' read of the record throws into its own catch
    ''' after the children are listed.
    ''' </summary>
    Private Sub LoadMyRec()

        Try
            strSql = "SELECT * from MyRecord"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet()
            da.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub
    ''' <summary>
    ''' Fills cboChild with calling names and lstChild with the matching ChildNo at the same index,
    ''' then restores the remembered child from MyRecord by writing its ChildID into txtChild and
    ''' its name into cboChild.Text. Items are appended, not replaced; the form calls this once,
    ''' from Load.
    ''' </summary>
    Private Sub LoadKids()

        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsChildren = New DataSet()
            da.Fill(dsChildren, "Children")
            Dim i As Integer = 0
            For i = 0 To dsChildren.Tables("Children").Rows.Count - 1
                cboChild.Items.Add(dsChildren.Tables("Children").Rows(i).Item("ChildCallingName").ToString)
                lstChild.Items.Add(CLng(dsChildren.Tables("Children").Rows(i).Item("ChildNo")))
            Next
            ' With an empty ChildName, txtChild and cboChild keep their initial values; an empty
            ' MyRecord table makes Rows(0) throw into the catch with the same result.
            If dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString <> "" Then
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0).Item("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0).Item("ChildName").ToString
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Runs setup in the order the data needs: MyRecord first because LoadKids reads it, then
    ''' captions, colours and the children list. Each of the four steps catches its own errors, so a
    ''' failure in one does not stop the next.
    ''' </summary>
    Private Sub Me_Activate()

        Try

            LoadMyRec()
            ShowText()
            ShowColors()
            LoadKids()
            boolFirst = False

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the book shown on each tab, then calls UpdateMyRec with this form's name. Both saves
    ''' catch their own errors, and the handler leaves eventArgs.Cancel untouched.
    ''' </summary>
    Private Sub frmBooks_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateFieldsInfant()
        UpdateFieldsChild()
        UpdateMyRec("frmBooks")
    End Sub

    ''' <summary>
    ''' Order matters: UpdateFieldsInfant runs while List1_1 still points at the previously shown
    ''' book, so pending edits go to that row before the boxes are cleared and List1_1 moves to the
    ''' new index. Then the single new row is queried and shown. Setting List1.SelectedIndex from
    ''' code, after loading, after an insert or to -1 for a new book, runs this handler too.
    ''' </summary>
    Public Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged

        Try

            UpdateFieldsInfant()
            ClearFieldsInfant()
            ' Choosing a book cancels a pending new-book entry on this tab.
            boolNewInfant = False
            List1_1.SelectedIndex = List1.SelectedIndex
            If SelectThisBookInfant() = True Then
                ShowFieldsInfant()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Child-tab counterpart of List1_SelectedIndexChanged, with the same save-then-move order
    ''' against List2_1.
    ''' </summary>
    Public Sub List2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2.SelectedIndexChanged

        Try

            UpdateFieldsChild()
            ClearFieldsChild()
            boolNewChild = False
            List2_1.SelectedIndex = List2.SelectedIndex
            If SelectThisBookChild() = True Then
                ShowFieldsChild()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Switching child first saves both tabs' current books while List1_1 and List2_1 still hold
    ''' their keys, then clears fields, lists and pictures, stores the new ChildNo in txtChild and
    ''' reloads each tab. Selecting index 0 after a load runs that list's SelectedIndexChanged,
    ''' which shows the first book; a tab with no books stays empty.
    ''' </summary>
    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged

        Try
            UpdateFieldsInfant()
            ClearFieldsInfant()
            UpdateFieldsChild()
            ClearFieldsChild()
            ' lstChild mirrors cboChild by index, so the item at the same position is the ChildNo
            ' that SelectBooksInfant and SelectBooksChild filter on.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CLng(lstChild.SelectedItem)
            List1.Items.Clear()
            List1_1.Items.Clear()
            List2.Items.Clear()
            List2_1.Items.Clear()
            Picture1.Image = Nothing
            Picture2.Image = Nothing
            If SelectBooksInfant() = True Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
            If SelectBooksChild() = True Then
                LoadList2()
                List2.SelectedIndex = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Empties the infant text boxes and sets the price to "0" so the price box starts numeric; the
    ''' picture is left as it is and cleared by the callers that need that.
    ''' </summary>
    Private Sub ClearFieldsInfant()
        txtInfantBookName.Text = ""
        txtInfantAuthor.Text = ""
        txtInfantSynop.Text = ""
        txtInfantISBN.Text = ""
        txtInfantDate.Text = ""
        txtInfantPrice.Text = "0"
        txtInfantWhere.Text = ""
    End Sub
    ''' <summary>
    ''' Child-tab counterpart of ClearFieldsInfant.
    ''' </summary>
    Private Sub ClearFieldsChild()
        txtChildBookName.Text = ""
        txtChildAuthor.Text = ""
        txtChildSynop.Text = ""
        txtChildISBN.Text = ""
        txtChildDate.Text = ""
        txtChildPrice.Text = "0"
        txtChildWhere.Text = ""
    End Sub
    ''' <summary>
    ''' Fills the infant boxes from row 0 of dsBooksToRememberInfant, so it must follow a successful
    ''' SelectThisBookInfant. A date that IsDate rejects leaves the box empty from
    ''' ClearFieldsInfant, and an error clears Picture1 but keeps the text already written.
    ''' </summary>
    Private Sub ShowFieldsInfant()

        Dim bytes() As Byte
        Dim memstreambmp As IO.MemoryStream
        Dim bmp As Bitmap
        Dim img As Image


        Try

            With dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows(0)
                txtInfantBookName.Text = .Item("BookName").ToString & ""
                txtInfantAuthor.Text = .Item("BookAuthor").ToString & ""
                txtInfantSynop.Text = .Item("BookSynopsis").ToString & ""
                txtInfantISBN.Text = .Item("BookIsbn").ToString & ""
                If IsDate(.Item("PurchaseDate")) = True Then
                    txtInfantDate.Text = CDate(.Item("PurchaseDate")).ToShortDateString
                End If
                ' Shows two decimals, so 12.5 becomes "12.50". UpdateFieldsInfant reads it back
                ' with CDbl. A book without a price keeps the "0" of ClearFieldsInfant.
                If Not IsDBNull(.Item("PurchasePrice")) Then txtInfantPrice.Text = Format(.Item("PurchasePrice"), "0.00")
                txtInfantWhere.Text = .Item("WherePurchased").ToString & ""
                ' A null picture column arrives as DBNull.Value, not Nothing, so it enters this
                ' branch; its conversion to a byte array then throws and the catch clears
                ' Picture1.
                If (.Item("BookPicture") Is Nothing) = False Then
                    bytes = .Item("BookPicture")
                    memstreambmp = New IO.MemoryStream(bytes)
                    img = System.Drawing.Image.FromStream(memstreambmp)
                    Picture1.Image = img
                    ' GDI+ needs the source stream open for as long as an image made by FromStream
                    ' is used; copying into a new Bitmap detaches it, which is why the stream can
                    ' be closed and the copy shown in its place.
                    bmp = New Bitmap(img)
                    memstreambmp.Close()
                    Picture1.Image = bmp
                    Picture1.Refresh()
                    StretchSourcePictureFromPicture(bmp, Picture1)
                Else
                    Picture1.Image = Nothing
                End If

            End With


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Picture1.Image = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of ShowFieldsInfant, reading row 0 of dsBooksToRememberChild into the
    ''' child boxes and Picture2.
    ''' </summary>
    Private Sub ShowFieldsChild()

        Dim bytes() As Byte
        Dim memstreambmp As IO.MemoryStream
        Dim bmp As Bitmap
        Dim img As Image


        Try

            With dsBooksToRememberChild.Tables("BooksToRememberChild").Rows(0)
                txtChildBookName.Text = .Item("BookName").ToString & ""
                txtChildAuthor.Text = .Item("BookAuthor").ToString & ""
                txtChildSynop.Text = .Item("BookSynopsis").ToString & ""
                txtChildISBN.Text = .Item("BookIsbn").ToString & ""
                If IsDate(.Item("PurchaseDate")) = True Then
                    txtChildDate.Text = CDate(.Item("PurchaseDate")).ToShortDateString
                End If
                If Not IsDBNull(.Item("PurchasePrice")) Then txtChildPrice.Text = Format(.Item("PurchasePrice"), "0.00")
                txtChildWhere.Text = .Item("WherePurchased").ToString & ""
                If (.Item("BookPicture") Is Nothing) = False Then
                    bytes = .Item("BookPicture")
                    memstreambmp = New IO.MemoryStream(bytes)
                    img = System.Drawing.Image.FromStream(memstreambmp)
                    Picture2.Image = img
                    bmp = New Bitmap(img)
                    memstreambmp.Close()
                    Picture2.Image = bmp
                    Picture2.Refresh()
                    StretchSourcePictureFromPicture(bmp, Picture2)
                Else
                    Picture2.Image = Nothing
                End If

            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Picture2.Image = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Writes the seven infant text boxes back to the row whose LineCounter is selected in List1_1.
    ''' An empty title makes it write nothing, and since ClearFieldsInfant empties the title,
    ''' callers can run it before clearing or switching without touching a row. Errors are only
    ''' printed, so a failed save is silent.
    ''' </summary>
    Private Sub UpdateFieldsInfant()

        Try
            If Len(txtInfantBookName.Text) = 0 Then Exit Sub

            Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberInfant")
            comm.Connection = ConKids
            ' OleDb binds the ? markers by position, so the AddWithValue calls below must stay in
            ' the order of the SET columns followed by the LineCounter key; the @ names are
            ' ignored.
            comm.CommandText = "UPDATE BooksToRememberInfant SET [BookName] = ?,[BookAuthor] = ?,[BookSynopsis] = ?,[BookIsbn] = ?," & _
                                "[PurchaseDate] = ?,[PurchasePrice] = ?,[WherePurchased] = ? WHERE LineCounter = ?"
            comm.Parameters.AddWithValue("@BookName", Trim(txtInfantBookName.Text))
            comm.Parameters.AddWithValue("@BookAuthor", Trim(txtInfantAuthor.Text))
            comm.Parameters.AddWithValue("@BookSynopsis", Trim(txtInfantSynop.Text))
            comm.Parameters.AddWithValue("@BookIsbn", Trim(txtInfantISBN.Text))
            ' An empty or unparsable date or price is written empty; the rest is still saved.
            comm.Parameters.AddWithValue("@PurchaseDate", DateText(txtInfantDate.Text))
            ' IsNumeric guards CDbl: "12.50" is stored as 12.5, while "abc" takes the empty-value
            ' branch.
            comm.Parameters.AddWithValue("@PurchasePrice", If(IsNumeric(txtInfantPrice.Text), CDbl(txtInfantPrice.Text), ""))
            comm.Parameters.AddWithValue("@WherePurchased", Trim(txtInfantWhere.Text))
            ' The key comes from the hidden list's current selection; with none selected,
            ' CLng(Nothing) is 0.
            comm.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))


            comm.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmBooks: UpdateFieldsInfant")
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of UpdateFieldsInfant, with the same empty-title guard, the same
    ''' positional parameters and the key from List2_1's selection.
    ''' </summary>
    Private Sub UpdateFieldsChild()

        Try

            If Len(txtChildBookName.Text) = 0 Then Exit Sub
            Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberChild")
            comm.Connection = ConKids
            comm.CommandText = "UPDATE BooksToRememberChild SET [BookName] = ?,[BookAuthor] = ?,[BookSynopsis] = ?,[BookIsbn] = ?," & _
                                "[PurchaseDate] = ?,[PurchasePrice] = ?,[WherePurchased] = ? WHERE LineCounter = ?"
            comm.Parameters.AddWithValue("@BookName", Trim(txtChildBookName.Text))
            comm.Parameters.AddWithValue("@BookAuthor", Trim(txtChildAuthor.Text))
            comm.Parameters.AddWithValue("@BookSynopsis", Trim(txtChildSynop.Text))
            comm.Parameters.AddWithValue("@BookIsbn", Trim(txtChildISBN.Text))
            comm.Parameters.AddWithValue("@PurchaseDate", DateText(txtChildDate.Text))
            comm.Parameters.AddWithValue("@PurchasePrice", If(IsNumeric(txtChildPrice.Text), CDbl(txtChildPrice.Text), ""))
            comm.Parameters.AddWithValue("@WherePurchased", Trim(txtChildWhere.Text))
            comm.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
            comm.ExecuteNonQuery()


        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a blank infant entry: saves the book on screen, clears the boxes, drops the selection
    ''' and marks an insert as pending.
    ''' </summary>
    Private Sub cmdNewBookInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBookInfant.Click
        UpdateFieldsInfant()
        ' Clearing comes before the selection change, so the UpdateFieldsInfant run by
        ' List1_SelectedIndexChanged sees an empty title and writes nothing. That handler also
        ' sets boolNewInfant to False, which is why the flag is set only after the index change.
        ClearFieldsInfant()
        ' No book stays selected, so a save before the insert finds no row to overwrite.
        List1.SelectedIndex = -1
        ' No row is written here. The INSERT happens only in dpInfantDate_LostFocus, so a new book
        ' exists only after the user opens the date picker and leaves it with a title typed. Each
        ' tab keeps its own pending flag.
        boolNewInfant = True
        txtInfantBookName.Focus()
    End Sub
    Private Sub cmdNewBookChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewBookChild.Click
        UpdateFieldsChild()
        ClearFieldsChild()
        ' Changing the index runs List2_SelectedIndexChanged, whose save finds the cleared title
        ' empty and whose reset of boolNewChild the flag assignment after it overrides.
        List2.SelectedIndex = -1
        ' As on the infant tab, no book stays selected and the row is inserted later, when
        ' dpChildDate loses focus.
        boolNewChild = True
        txtChildBookName.Focus()
    End Sub

    ''' <summary>
    ''' After a Yes, deletes the infant row keyed by List1_1's selection; No or Cancel skip the
    ''' delete. Either way the list pair is rebuilt from a fresh SelectBooksInfant with no item
    ''' reselected. MessageBox returns DialogResult.Yes, whose value equals MsgBoxResult.Yes, so the
    ''' Integer comparison matches.
    ''' </summary>
    Private Sub cmdDeleteInfantBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteInfantBook.Click

        Dim dec As Integer
        dec = MessageBox.Show("Do you really want to delete this Infant Book Record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If dec = VB.MsgBoxResult.Yes Then

                strSql = "DELETE * from BooksToRememberInfant WHERE CLng(LineCounter) = '" & CLng(List1_1.SelectedItem) & "'"
                Dim comm As New OleDb.OleDbCommand(strSql, ConKids)
                comm.ExecuteNonQuery()

            End If
            List1.Items.Clear()
            List1_1.Items.Clear()
            ' When the child has no infant books left, SelectBooksInfant returns False and both
            ' lists stay empty.
            If SelectBooksInfant() = True Then
                LoadList1()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Child-tab counterpart of cmdDeleteInfantBook_Click, keyed by List2_1 and rebuilding the
    ''' child list pair.
    ''' </summary>
    Private Sub cmdDeleteChildBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteChildBook.Click

        Dim dec As Integer
        dec = MessageBox.Show("Do you really want to delete this Child Book Record ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Try
            If dec = VB.MsgBoxResult.Yes Then

                strSql = "DELETE * from BooksToRememberChild WHERE CLng(LineCounter) = '" & CLng(List2_1.SelectedItem) & "'"
                Dim comm As New OleDb.OleDbCommand(strSql, ConKids)
                comm.ExecuteNonQuery()

            End If
            List2.Items.Clear()
            List2_1.Items.Clear()
            If SelectBooksChild() = True Then
                LoadList2()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Passes this form's name to frmHelp through its Label1 before showing it.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            .Label1.Text = "frmBooks"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Leaving the date picker copies its date into txtInfantDate and swaps the text box back in.
    ''' If a new book is pending, its row is created here: with no title it beeps, returns focus to
    ''' the title and keeps the flag so a later exit tries again; with a title it inserts ChildNo,
    ''' the trimmed title, price 0 and a date, reloads the child's infant books and selects the last
    ''' one.
    ''' </summary>
    Private Sub dpInfantDate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpInfantDate.LostFocus
        txtInfantDate.Text = dpInfantDate.Value.ToShortDateString
        dpInfantDate.Visible = False
        txtInfantDate.Visible = True

        Try

            If boolNewInfant = True Then
                If Len(txtInfantBookName.Text) = 0 Then
                    Beep()
                    txtInfantBookName.Focus()
                    Exit Sub
                End If
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberInfant")
                comm.Connection = ConKids
                comm.CommandText = "INSERT INTO BooksToRememberInfant ([ChildNo],[BookName],[PurchasePrice],[PurchaseDate]) VALUES (?,?,?,?)"
                ' txtChild must hold the current ChildNo; if it is empty, CLng throws before the
                ' insert and the pending flag stays set.
                comm.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                comm.Parameters.AddWithValue("@BookName", Trim(txtInfantBookName.Text))
                comm.Parameters.AddWithValue("@PurchasePrice", 0)
                ' PurchaseDate is taken from Now, so the value just picked is not part of the
                ' insert.
                comm.Parameters.AddWithValue("@PurchaseDate", Now.ToShortDateString)

                comm.ExecuteNonQuery()

                ' Reload Listbox
                strSql = "SELECT * FROM BooksToRememberInfant WHERE CLng(ChildNo) ="
                strSql = strSql & """" & CLng(txtChild.Text) & """"
                ' Ordering by LineCounter puts the newest row last when keys grow with each
                ' insert, which the selection below relies on.
                strSql = strSql & " ORDER BY LineCounter"
                Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
                dsBooksToRememberInfant = New DataSet()
                da.Fill(dsBooksToRememberInfant, "BooksToRememberInfant")
                LoadList1()

                ' Selecting the last item runs List1_SelectedIndexChanged, which reloads the boxes
                ' from the stored row and also resets boolNewInfant; the next line does the same
                ' explicitly.
                List1.SelectedIndex = List1.Items.Count - 1
                boolNewInfant = False

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of dpInfantDate_LostFocus, inserting into BooksToRememberChild when
    ''' boolNewChild is set and reloading List2 and List2_1.
    ''' </summary>
    Private Sub dpChildDate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpChildDate.LostFocus
        txtChildDate.Text = dpChildDate.Value.ToShortDateString
        dpChildDate.Visible = False
        txtChildDate.Visible = True

        Try

            If boolNewChild = True Then
                If Len(txtChildBookName.Text) = 0 Then
                    Beep()
                    txtChildBookName.Focus()
                    Exit Sub
                End If
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberChild")
                comm.Connection = ConKids
                comm.CommandText = "INSERT INTO BooksToRememberChild ([ChildNo],[BookName],[PurchasePrice],[PurchaseDate]) VALUES (?,?,?,?)"
                comm.Parameters.AddWithValue("@ChildNo", CLng(txtChild.Text))
                comm.Parameters.AddWithValue("@BookName", Trim(txtChildBookName.Text))
                comm.Parameters.AddWithValue("@PurchasePrice", 0)
                comm.Parameters.AddWithValue("@PurchaseDate", Now.ToShortDateString)

                comm.ExecuteNonQuery()


                ' Reload Listbox
                strSql = "SELECT * FROM BooksToRememberChild WHERE CLng(ChildNo) ="
                strSql = strSql & """" & CLng(txtChild.Text) & """"
                strSql = strSql & " ORDER BY LineCounter"
                Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
                dsBooksToRememberChild = New DataSet()
                da.Fill(dsBooksToRememberChild, "BooksToRememberChild")
                LoadList2()

                List2.SelectedIndex = List2.Items.Count - 1
                boolNewChild = False

            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the date text swaps in dpChildDate, seeded with the shown date when it parses;
    ''' otherwise the picker keeps its previous value. The swap back happens in
    ''' dpChildDate_LostFocus.
    ''' </summary>
    Private Sub txtChildDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildDate.MouseDown
        txtChildDate.Visible = False
        dpChildDate.Visible = True
        If IsDate(txtChildDate.Text) Then dpChildDate.Value = CDate(txtChildDate.Text)
    End Sub

    ''' <summary>
    ''' Infant-tab counterpart: dpInfantDate replaces the text box until it loses focus.
    ''' </summary>
    Private Sub txtInfantDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInfantDate.MouseDown
        txtInfantDate.Visible = False
        dpInfantDate.Visible = True
        If IsDate(txtInfantDate.Text) Then dpInfantDate.Value = CDate(txtInfantDate.Text)
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file through Cmd1, shows it in Picture1 and stores the file's
    ''' raw bytes in BookPicture of the book selected in List1_1. A cancelled dialog leaves FileName
    ''' empty and exits before anything changes.
    ''' </summary>
    Private Sub cmdLoadPictureInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadPictureInfant.Click

        Try

            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                Picture1.Image = System.Drawing.Image.FromFile(.FileName)
                Dim MyStream As New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' VB array bounds are inclusive, so Length - 1 gives an array exactly as long as
                ' the file: a 2048-byte file makes MyData(0 To 2047).
                Dim MyData(MyStream.Length - 1) As Byte
                MyStream.Read(MyData, 0, MyData.Length)
                MyStream.Close()


                ' Store data in Field
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberInfant")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberInfant SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", MyData)
                comm.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                comm.ExecuteNonQuery()


            End With

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of cmdLoadPictureInfant_Click, showing the file in Picture2 and
    ''' storing it on List2_1's selected row.
    ''' </summary>
    Private Sub cmdLoadPictureChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadPictureChild.Click


        Try
            With Cmd1
                .FileName = ""
                .Title = "Load Picture from disk"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                Picture2.Image = System.Drawing.Image.FromFile(.FileName)
                Dim MyStream As New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim MyData(MyStream.Length - 1) As Byte
                MyStream.Read(MyData, 0, MyData.Length)
                MyStream.Close()

                ' Store data in Field
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberChild")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberChild SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", MyData)
                comm.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                comm.ExecuteNonQuery()

            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' After a Yes, overwrites BookPicture of the selected infant book with an empty string and
    ''' removes the image from Picture1.
    ''' </summary>
    Private Sub cmdDeletePictureInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePictureInfant.Click

        Dim dec As Integer
        dec = MessageBox.Show("Do you really want to delete this Infant Book Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If dec = VB.MsgBoxResult.Yes Then
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberInfant")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberInfant SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", "")
                comm.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                comm.ExecuteNonQuery()

                ' Disposing before the box lets go frees the image's GDI+ resources at once rather
                ' than at garbage collection.
                Picture1.Image.Dispose()
                Picture1.Image = Nothing


            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

    ''' <summary>
    ''' Child-tab counterpart of cmdDeletePictureInfant_Click, clearing BookPicture on List2_1's
    ''' selected row and emptying Picture2.
    ''' </summary>
    Private Sub cmdDeletePictureChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeletePictureChild.Click

        Dim dec As Integer
        dec = MessageBox.Show("Do you really want to delete this Child Book Picture ?", Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Try
            If dec = VB.MsgBoxResult.Yes Then
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberChild")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberChild SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", "")
                comm.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                comm.ExecuteNonQuery()

                Picture2.Image.Dispose()
                Picture2.Image = Nothing


            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the image shown in Picture1, not the stored bytes, to the clipboard; an empty box
    ''' does nothing.
    ''' </summary>
    Private Sub cmdCopyPictureInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPictureInfant.Click
        If Picture1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Picture1.Image)
        End If
    End Sub
    ''' <summary>
    ''' Same clipboard copy for the image in Picture2.
    ''' </summary>
    Private Sub cmdCopyPictureChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPictureChild.Click
        If Picture2.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(Picture2.Image)
        End If
    End Sub

    ''' <summary>
    ''' Takes an image from the clipboard, shows it in Picture1 and stores it as JPEG: the image is
    ''' saved to TempPicture.jpeg under m_Path, read back as bytes and written to BookPicture of
    ''' List1_1's selected book. A pasted picture is thus stored JPEG-encoded whatever its clipboard
    ''' format, while a loaded file keeps its own bytes. Both tabs and the show-picture buttons
    ''' reuse this one temp file.
    ''' </summary>
    Private Sub cmdPastePictureInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePictureInfant.Click

        Try
            If My.Computer.Clipboard.ContainsImage Then
                Picture1.Image = My.Computer.Clipboard.GetImage
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim MyStream As New IO.FileStream(m_Path & "\TempPicture.jpeg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim FileReader As New IO.StreamReader(MyStream)
                ' Sized to the temp file's length, as in the load-picture handlers.
                Dim MyData(MyStream.Length - 1) As Byte
                MyStream.Read(MyData, 0, MyStream.Length)
                MyStream.Close()
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberInfant")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberInfant SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", MyData)
                comm.Parameters.AddWithValue("@LineCounter", CLng(List1_1.SelectedItem))
                comm.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of cmdPastePictureInfant_Click, showing the clipboard image in
    ''' Picture2 and storing its JPEG bytes on List2_1's selected row.
    ''' </summary>
    Private Sub cmdPastePictureChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPastePictureChild.Click

        Try
            If My.Computer.Clipboard.ContainsImage Then
                Picture2.Image = My.Computer.Clipboard.GetImage
                Picture2.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim MyStream As New IO.FileStream(m_Path & "\TempPicture.jpeg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim FileReader As New IO.StreamReader(MyStream)
                Dim MyData(MyStream.Length - 1) As Byte
                MyStream.Read(MyData, 0, MyStream.Length)
                MyStream.Close()
                Dim comm As New OleDb.OleDbCommand("Select * from BooksToRememberChild")
                comm.Connection = ConKids
                comm.CommandText = "UPDATE BooksToRememberChild SET [BookPicture] = ? WHERE [LineCounter] = ?"
                comm.Parameters.AddWithValue("@BookPicture", MyData)
                comm.Parameters.AddWithValue("@LineCounter", CLng(List2_1.SelectedItem))
                comm.ExecuteNonQuery()
            Else
                MsgBox("The Clipbord does not contain any valid image!")
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Saves the image in Picture1 to TempPicture.jpeg under m_Path and hands that path to
    ''' Process.Start. With no image it beeps and says so; a save or start failure is shown to the
    ''' user as well as printed.
    ''' </summary>
    Private Sub cmdShowPictureInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPictureInfant.Click

        Try
            If Not Picture1.Image Is Nothing Then
                ' Without a format argument, Save does not take the encoding from the .jpeg
                ' extension.
                Picture1.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                Dim Pic As String = m_Path & "\TempPicture.jpeg"
                Dim MyProcess As New Process()
                MyProcess.StartInfo.FileName = Pic
                MyProcess.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Child-tab counterpart of cmdShowPictureInfant_Click, writing the image from Picture2 to the
    ''' same temp file before starting it.
    ''' </summary>
    Private Sub cmdShowPictureChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPictureChild.Click

        Try
            If Not Picture2.Image Is Nothing Then
                Picture2.Image.Save(IO.Path.Combine(m_Path, "TempPicture.jpeg"))
                Dim Pic As String = m_Path & "\TempPicture.jpeg"
                Dim MyProcess As New Process()
                MyProcess.StartInfo.FileName = Pic
                MyProcess.Start()
            Else
                Beep()
                MsgBox("No Picture found !")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' All setup runs once, when the form loads, through Me_Activate.
    ''' </summary>
    Private Sub frmBooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me_Activate()
    End Sub
End Class
