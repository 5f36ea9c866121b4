Imports System.Data
Imports System.Data.OleDb
Imports System.DirectoryServices.AccountManagement

Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region "Data Declaration"
#End Region

#Region "Sql Select"
    ''' <summary>
    ''' Loads the pictures for one birthday of the current child, ordered by picture name, where ID
    ''' selects the birthday through BirthdayField. Captions come from frmBirthDates, the same set
    ''' SelectBirthDays uses, not from frmPictures.
    ''' </summary>
    Private Function SelectBirthdayPictures(ByVal ID As Long) As Boolean
        ' CLng on the text box runs inside the Try, so text that is not a number, such as "" or
        ' "abc", throws and the method returns False before any query runs. Text with a fraction
        ' is rounded, not rejected: "12.6" becomes 13, and the query then looks up child 13.
        Try
            ' strSql is not a local; every Select method in this region reassigns it. After a call
            ' it holds the last statement that method built, which is the caption query whenever
            ' section rows were found.
            strSql = "SELECT * FROM BirthDayPictures WHERE CLng(ChildNo) ="
            ' The number is wrapped in Chr(34) double quotes, so txtChild "12" gives WHERE
            ' CLng(ChildNo) ="12".
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " AND CLng(BirthdayField) ="
            ' With ID 3 this appends AND CLng(BirthdayField) ="3".
            strSql = strSql & Chr(34) & ID & Chr(34)
            strSql = strSql & " ORDER BY PictureName"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            ' A fresh DataSet replaces the field before Fill. If Fill then throws, the field holds
            ' an empty set with no BirthDayPictures table, not the rows from the previous call.
            dsBirthDayPictures = New System.Data.DataSet
            ' Fill opens the connection if it is closed and returns it to that state afterwards,
            ' so no Open call is needed here.
            myDBDataAdapter.Fill(dsBirthDayPictures, "BirthDayPictures")
            ' Captions are fetched only when the child has rows in this section. On zero rows the
            ' method returns False and dsLanguage keeps its old contents.
            If dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count > 0 Then
                ' The caption query depends on neither the child nor the ID; only the value of
                ' MasterKid.m_FileExt picks its rows. Two birthdays of any child therefore get the
                ' same captions.
                strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                ' OLE DB binds parameters to the ? marks by position, so the name given here plays
                ' no part in matching. Appending "" makes the value an empty string when the
                ' language is Nothing, so the parameter value is never Nothing.
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                ' dsLanguage is shared by every Select method here and is replaced only after
                ' section rows are found, so it holds the captions of the last method that got
                ' this far. A caller must read the captions for one section before it starts the
                ' next Select.
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                ' True means both the section records and the captions were filled.
                Return True
            Else
                ' On zero rows dsBirthDayPictures still holds an empty BirthDayPictures table, not
                ' Nothing, so a caller must check the return value rather than test the field.
                Return False
            End If
        Catch
            ' Any failure ends here as False, including a bad child number or a failed query. If
            ' only the caption query failed, the section data set is already filled, so False does
            ' not prove the section is empty.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads every birthday row of the current child in BirthDayDate order, with captions from
    ''' frmBirthDates.
    ''' </summary>
    Public Function SelectBirthDays() As Boolean
        ' This follows the same two steps as the birthday picture loader: one query by child
        ' number, then captions only if rows came back.
        Try
            strSql = "SELECT * FROM BirthDays WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            ' ORDER BY without DESC sorts ascending, so the earliest BirthDayDate comes first.
            ' Rows with equal dates have no defined order among themselves.
            strSql = strSql & " ORDER BY BirthDayDate"
            ' Records come through ConKids, pictures through ConKidPic and captions through
            ' ConKidLang. Swapping one connection for another points the query at a different
            ' database.
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsBirthDays = New System.Data.DataSet
            ' The table name given to Fill must match the name read back on the next line. A
            ' mismatch yields Nothing there, and the call ends in the Catch as False.
            myDBDataAdapter.Fill(dsBirthDays, "BirthDays")
            ' Both branches leave dsBirthDays holding the new set, so only the return value tells
            ' an empty result from a filled one.
            If dsBirthDays.Tables("BirthDays").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the current child's FathersNotesChild rows with no ORDER BY and, when any exist, the
    ''' frmFathersNotesChild captions. False covers both zero rows and any failure, the same
    ''' contract as the other Select methods.
    ''' </summary>
    Public Function SelectFathersNotesChild() As Boolean
        Try
            strSql = "SELECT * FROM FathersNotesChild WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFathersNotesChild = New System.Data.DataSet
            myDBDataAdapter.Fill(dsFathersNotesChild, "FathersNotesChild")
            If dsFathersNotesChild.Tables("FathersNotesChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesChild WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                ' MasterKid.m_FileExt is read fresh on every call. If it changes between two
                ' Select calls, their captions come from different MyLanguage rows.
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the current child's FathersNotesInfancy rows, unordered, and the
    ''' frmFathersNotesInfancy captions when rows exist. The method name says Infant, while both of
    ''' its tables say Infancy.
    ''' </summary>
    Public Function SelectFathersNotesInfant() As Boolean
        Try
            strSql = "SELECT * FROM FathersNotesInfancy WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFathersNotesInfancy = New System.Data.DataSet
            myDBDataAdapter.Fill(dsFathersNotesInfancy, "FathersNotesInfancy")
            If dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesInfancy WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the child's FathersNotesBaptism rows in ascending NoteDate order and, when any exist,
    ''' the frmFathersNotesBaptism captions. Search for the tables by their spelling, not by the
    ''' method name.
    ''' </summary>
    Public Function SelectFathersNotesBabtism() As Boolean
        Try
            strSql = "SELECT * FROM FathersNotesBaptism WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY NoteDate"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFathersNotesBaptism = New System.Data.DataSet
            myDBDataAdapter.Fill(dsFathersNotesBaptism, "FathersNotesBaptism")
            If dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesBaptism WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Matches the baptism notes loader except for its tables: FathersNotesBirth rows in ascending
    ''' NoteDate order, then the frmFathersNotesBirth captions.
    ''' </summary>
    Public Function SelectFathersNotesBirth() As Boolean
        Try
            strSql = "SELECT * FROM FathersNotesBirth WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY NoteDate"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFathersNotesBirth = New System.Data.DataSet
            myDBDataAdapter.Fill(dsFathersNotesBirth, "FathersNotesBirth")
            If dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesBirth WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike the other Select methods, this one releases its data sets on zero rows or failure, so
    ''' callers see Nothing instead of an empty or stale set. dsLanguage is cleared as well, which
    ''' drops any captions left by an earlier section.
    ''' </summary>
    Public Function SelectWeightHeight() As Boolean
        Try
            strSql = "SELECT * FROM WeightLength WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsWeightLength = New System.Data.DataSet
            myDBDataAdapter.Fill(dsWeightLength, "WeightLength")
            If dsWeightLength.Tables("WeightLength").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmWeightLength WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                ' With the field set to Nothing, a caller that reads dsWeightLength.Tables after a
                ' False result gets a NullReferenceException, so the return value must be checked
                ' first.
                dsWeightLength.Dispose()
                dsWeightLength = Nothing
                ' dsLanguage can still be Nothing if no Select has filled it yet, hence the test
                ' before Dispose.
                If dsLanguage IsNot Nothing Then
                    dsLanguage.Dispose()
                    dsLanguage = Nothing
                End If
                Return False
            End If
        Catch ex As Exception
            ' Debug.Print writes only in builds with DEBUG defined, so release builds report
            ' nothing before returning False.
            Debug.Print(Err.Number & vbCrLf & ex.Message & vbCrLf & ex.StackTrace & " - frmPrint: SelectWeightHeight")
            ' The Catch can run before the new DataSet is assigned, for example when CLng rejects
            ' the child number. dsWeightLength then still holds the set from an earlier successful
            ' call, and that set is disposed here, so a failed call also drops data loaded before.
            If dsWeightLength IsNot Nothing Then
                dsWeightLength.Dispose()
                dsWeightLength = Nothing
            End If
            ' Clearing dsLanguage here also removes captions that another section loaded. After a
            ' failure in this method, no section has captions until the next successful Select.
            If dsLanguage IsNot Nothing Then
                dsLanguage.Dispose()
                dsLanguage = Nothing
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads FathersNotesPregnancy rows in ascending NoteDate order and the
    ''' frmFathersNotesPregnancy captions. SelectNotes, by contrast, reads PregnancyNotes with no
    ''' defined order.
    ''' </summary>
    Public Function SelectFathersNotesPregnancy() As Boolean
        Try
            strSql = "SELECT * FROM FathersNotesPregnancy WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY NoteDate"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFathersNotesPregnancy = New System.Data.DataSet
            myDBDataAdapter.Fill(dsFathersNotesPregnancy, "FathersNotesPregnancy")
            If dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesPregnancy WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Infancy pictures use the frmPictures captions, the same set both birth picture loaders use.
    ''' </summary>
    Public Function SelectPicturesInfant() As Boolean
        Try
            strSql = "SELECT * FROM InfancyPictures WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY PictureName"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            dsInfancyPictures = New System.Data.DataSet
            myDBDataAdapter.Fill(dsInfancyPictures, "InfancyPictures")
            If dsInfancyPictures.Tables("InfancyPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills dsBirthPictures ordered by PictureName. SelectBirthPictures fills the same field with
    ''' no ORDER BY, so whichever ran last decides what the field holds and in what order.
    ''' </summary>
    Public Function SelectPicturesBirth() As Boolean
        Try
            strSql = "SELECT * FROM BirthPictures WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY PictureName"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            dsBirthPictures = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBirthPictures, "BirthPictures")
            If dsBirthPictures.Tables("BirthPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the same rows as SelectPicturesBirth, but in whatever order the database returns
    ''' them, and it also overwrites dsBirthPictures.
    ''' </summary>
    Public Function SelectBirthPictures() As Boolean
        Try
            strSql = "SELECT * FROM BirthPictures WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            ' Assigning a new DataSet here discards whatever SelectPicturesBirth stored. The
            ' ordered rows are lost even if this call then fails.
            dsBirthPictures = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBirthPictures, "BirthPictures")
            If dsBirthPictures.Tables("BirthPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Toys for both ages share the frmToys captions; only the record table differs from
    ''' SelectToysInfant.
    ''' </summary>
    Public Function SelectToysChild() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsToysToRememberChild = New System.Data.DataSet
            myDBDataAdapter.Fill(dsToysToRememberChild, "ToysToRememberChild")
            If dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads ToysToRememberInfant rows for the current child with no ORDER BY and, when any exist,
    ''' the frmToys captions it shares with SelectToysChild.
    ''' </summary>
    Public Function SelectToysInfant() As Boolean
        Try
            strSql = "SELECT * FROM ToysToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsToysToRememberInfant = New System.Data.DataSet
            myDBDataAdapter.Fill(dsToysToRememberInfant, "ToysToRememberInfant")
            If dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Books for both ages share the frmBooks captions; only the record table differs from
    ''' SelectBooksInfant.
    ''' </summary>
    Public Function SelectBooksChild() As Boolean
        Try
            strSql = "SELECT * FROM BooksToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsBooksToRememberChild = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBooksToRememberChild, "BooksToRememberChild")
            If dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads BooksToRememberInfant rows, unordered, then the frmBooks captions. SelectBooksChild
    ''' loads those same captions, so either call leaves the same set in dsLanguage.
    ''' </summary>
    Public Function SelectBooksInfant() As Boolean
        Try
            strSql = "SELECT * FROM BooksToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsBooksToRememberInfant = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBooksToRememberInfant, "BooksToRememberInfant")
            If dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Declared with no access modifier, so like any method in a class it defaults to Public. Loads
    ''' the child's Birth rows, unordered, and the frmBirth captions.
    ''' </summary>
    Function SelectBirth() As Boolean
        Try
            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsBirth = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBirth, "Birth")
            ' These progress markers also appear only in DEBUG builds and show whether the caption
            ' query was reached.
            Debug.Print("1. here")
            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBirth WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                ' This marker prints only after the caption Fill succeeds. Seeing the first marker
                ' without this one means either no Birth rows or a caption query that threw.
                Debug.Print("2. here")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' This Catch does not print Err.Number, unlike the weight and height loader. It also
            ' releases neither dsBirth nor dsLanguage, so both stay assigned after a failure.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Baptism pictures take their captions from frmBaptism, the same set SelectBaptism loads, so
    ''' either call leaves the same captions in dsLanguage.
    ''' </summary>
    Private Function SelectBabtismPictures() As Boolean
        Try
            strSql = "SELECT * FROM BaptismPictures WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            strSql = strSql & " ORDER BY PictureName"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            dsBaptismPictures = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBaptismPictures, "BaptismPictures")
            If dsBaptismPictures.Tables("BaptismPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBaptism WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Baptism rows come back ordered by ChildName.
    ''' </summary>
    Public Function SelectBaptism() As Boolean
        Try
            strSql = "SELECT * FROM Baptism WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            ' ORDER BY ChildName sorts the text ascending. When one child number has several
            ' Baptism rows, they come back alphabetically by name.
            strSql = strSql & " ORDER BY ChildName"
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsBaptism = New System.Data.DataSet
            myDBDataAdapter.Fill(dsBaptism, "Baptism")
            If dsBaptism.Tables("Baptism").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBaptism WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' PregnancyNotes has no ORDER BY, so rows arrive in whatever order the database returns them.
    ''' </summary>
    Public Function SelectNotes() As Boolean
        Try
            strSql = "SELECT * FROM PregnancyNotes WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsPregnancyNotes = New System.Data.DataSet
            myDBDataAdapter.Fill(dsPregnancyNotes, "PregnancyNotes")
            If dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPregnancyNotes WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the current child's Hospital rows with no ORDER BY and, when any exist, the
    ''' frmHospital captions.
    ''' </summary>
    Public Function SelectHospital() As Boolean
        Try
            strSql = "SELECT * FROM Hospital WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsHospital = New System.Data.DataSet
            myDBDataAdapter.Fill(dsHospital, "Hospital")
            If dsHospital.Tables("Hospital").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHospital WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The record table WhenBorn and the caption table frmWhenIWasBorn do not share a base name,
    ''' unlike most pairs in this region. The caption table name cannot be formed by prefixing the
    ''' record table name with frm.
    ''' </summary>
    Public Function SelectWhenIWasBorn() As Boolean
        Try
            strSql = "SELECT * FROM WhenBorn WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CLng(Me.txtChild.Text) & Chr(34)
            Dim myDBDataAdapter = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsWhenBorn = New System.Data.DataSet
            myDBDataAdapter.Fill(dsWhenBorn, "WhenBorn")
            If dsWhenBorn.Tables("WhenBorn").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmWhenIWasBorn WHERE CStr(MyLanguage) = ?"
                Dim myDBDataAdapter_Lang = New OleDb.OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myDBDataAdapter_Lang.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New System.Data.DataSet
                myDBDataAdapter_Lang.Fill(dsLanguage, "Language")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
#End Region


End Class
