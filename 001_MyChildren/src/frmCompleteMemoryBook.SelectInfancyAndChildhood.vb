' Loads one memory-book section at a time into form-level DataSets, for the child whose number is
' typed in txtChild, together with that section's caption texts for the current language. Every
' Select function follows the same path: it builds a SQL string in the shared strSql field and
' fills a fresh DataSet for its section. Only when that section has at least one row does it run a
' parameterised query on ConKidLang, whose result replaces the shared dsLanguage2. The Boolean
' result tells the caller whether there is anything to show, and any exception, including a
' non-numeric child number, also yields False. Because dsLanguage2 is shared, a caller must read
' it after each call and before the next Select call.
Imports System
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form

#Region "Declaration"

#End Region

#Region "Control InFant And Child"
    ''' <summary>
    ''' This selects the pictures of the Child
    ''' </summary>
    Public Function SelectPicturesChild() As Boolean
        ' Returns True only when the child has at least one picture row. Captions are loaded only
        ' in that case, so after a False result dsLanguage2 still holds whatever the previous
        ' successful Select call left there.
        Try
            strSql = "SELECT * FROM ChildPictures WHERE CLng(ChildNo) ="
            ' CLng throws on empty or non-numeric text, and the Catch turns that into False. A
            ' fractional entry is rounded, so "12.6" queries child 13. Each doubled quote emits
            ' one double-quote character, so for "12" the command becomes SELECT * FROM
            ' ChildPictures WHERE CLng(ChildNo) ="12" ORDER BY PictureName.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " ORDER BY PictureName"
            ' Pictures come through ConKidPic, while the captions below come through ConKidLang.
            ' If a connection is closed, Fill opens it for the query and closes it again
            ' afterwards.
            Dim dtaPictures As New OleDbDataAdapter(strSql, ConKidPic)
            ' A new DataSet is assigned before filling, so every call discards this section's
            ' earlier rows, even when Fill then throws.
            dsChildPictures = New DataSet
            dtaPictures.Fill(dsChildPictures, "ChildPictures")
            If dsChildPictures.Tables("ChildPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaPictures = New OleDbDataAdapter(strSql, ConKidLang)
                ' The positional ? placeholder binds to this single parameter. Concatenating with
                ' an empty string turns a Nothing m_FileExt into a string value rather than a null
                ' parameter.
                dtaPictures.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")

                ' dsLanguage2 is replaced, not merged, so it holds only the captions of the latest
                ' section that had rows. If the Fill below throws, the result is False, yet
                ' dsChildPictures is already filled and dsLanguage2 is a new DataSet with no
                ' captions.
                dsLanguage2 = New DataSet
                dtaPictures.Fill(dsLanguage2, "Language2")

                ' True means both queries ran: the section rows are in dsChildPictures and the
                ' matching captions are in dsLanguage2.
                Return True
            Else
                Return False
            End If
        Catch
            ' Conversion, connection and SQL failures are all reported the same way as an empty
            ' section, so a False result alone does not show which of these happened.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Toys To Remember of the Child
    ''' </summary>
    Public Function SelectToysChild() As Boolean
        ' Same two-step pattern as the picture query, but against ConKids and with no ORDER BY
        ' clause. The captions come from frmToys, which SelectToysInfant also reads.
        Try
            strSql = "SELECT * FROM ToysToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaToysReMember As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberChild = New DataSet
            dtaToysReMember.Fill(dsToysToRememberChild, "ToysToRememberChild")
            ' The table name looked up here must match the name passed to Fill. Otherwise Tables
            ' returns Nothing, reading Rows throws, and the Catch returns False.
            If dsToysToRememberChild.Tables("ToysToRememberChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaToysReMember = New OleDbDataAdapter(strSql, ConKidLang)
                dtaToysReMember.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaToysReMember.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Books To Remember of the Child
    ''' </summary>
    Public Function SelectBooksChild() As Boolean
        ' Books are read from ConKids without ordering. Captions come from frmBooks, which
        ' SelectBooksInfant shares, so for the same language either call leaves the same caption
        ' rows in dsLanguage2.
        Try
            strSql = "SELECT * FROM BooksToRememberChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaBooksReMember As New OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberChild = New DataSet
            dtaBooksReMember.Fill(dsBooksToRememberChild, "BooksToRememberChild")
            If dsBooksToRememberChild.Tables("BooksToRememberChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaBooksReMember = New OleDbDataAdapter(strSql, ConKidLang)
                dtaBooksReMember.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaBooksReMember.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Ilness of the Child
    ''' </summary>
    Public Function SelectIllnessChild() As Boolean
        ' The illness, vaccination and health-control sections, for both the child and infant
        ' stages, all take their captions from frmHealth. Any of these six calls therefore leaves
        ' the same caption rows in dsLanguage2 while m_FileExt is unchanged.
        Try
            strSql = "SELECT * FROM IllnessChild WHERE CLng(ChildNo) ="
            ' For txtChild holding "7" the filter reads CLng(ChildNo) ="7"; the value is converted
            ' with CLng before it is wrapped in quotes.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaIllness As New OleDbDataAdapter(strSql, ConKids)
            dsIllnessChild = New DataSet
            dtaIllness.Fill(dsIllnessChild, "IllnessChild")
            If dsIllnessChild.Tables("IllnessChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaIllness = New OleDbDataAdapter(strSql, ConKidLang)
                dtaIllness.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaIllness.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Vaccinations of the Child
    ''' </summary>
    Public Function SelectVaccinationChild() As Boolean
        ' Differs from SelectIllnessChild only in the data table read and the DataSet filled.
        ' Callers find the rows in dsVaccinationChild.
        Try
            strSql = "SELECT * FROM VaccinationChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaVaccination As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationChild = New DataSet
            dtaVaccination.Fill(dsVaccinationChild, "VaccinationChild")
            If dsVaccinationChild.Tables("VaccinationChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaVaccination = New OleDbDataAdapter(strSql, ConKidLang)
                dtaVaccination.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaVaccination.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Health of the Child
    ''' </summary>
    Public Function SelectHealthChild() As Boolean
        ' A True result means dsHealthControlChild has at least one HealthControlChild row and
        ' dsLanguage2 holds the frmHealth captions.
        Try
            strSql = "SELECT * FROM HealthControlChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaHealth As New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlChild = New DataSet
            dtaHealth.Fill(dsHealthControlChild, "HealthControlChild")
            If dsHealthControlChild.Tables("HealthControlChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaHealth = New OleDbDataAdapter(strSql, ConKidLang)
                dtaHealth.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaHealth.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Pictures
    ''' </summary>
    Private Function SelectBirthdayPictures(ByVal ID As Long) As Boolean
        ' Narrows the picture query to one birthday and, unlike the other functions, loads no
        ' captions, so dsLanguage2 keeps what the previous call left there.
        Try
            strSql = "SELECT * FROM BirthDayPictures WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " AND CLng(BirthdayField) ="
            ' ID is already a Long and is appended without conversion. For child 3 and ID 5 the
            ' filter reads CLng(ChildNo) ="3" AND CLng(BirthdayField) ="5", followed by the
            ' PictureName ordering.
            strSql = strSql & """" & ID & """"
            strSql = strSql & " ORDER BY PictureName"
            Dim dtaPictures As New OleDbDataAdapter(strSql, ConKidPic)
            dsBirthDayPictures = New DataSet
            dtaPictures.Fill(dsBirthDayPictures, "BirthDayPictures")
            ' Each call replaces dsBirthDayPictures, so only the pictures for the most recently
            ' requested ID remain available.
            If dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the BirthDays
    ''' </summary>
    Private Function SelectBirthDays() As Boolean
        ' Birthdays are read ordered by BirthDayDate from ConKids. Captions come from
        ' frmBirthDates and are loaded only when at least one birthday exists.
        Try
            strSql = "SELECT * FROM BirthDays WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " ORDER BY BirthDayDate"
            Dim dtaBirthDay As New OleDbDataAdapter(strSql, ConKids)
            dsBirthDays = New DataSet
            dtaBirthDay.Fill(dsBirthDays, "BirthDays")
            ' On False, the BirthDays table is empty or the query failed, and dsLanguage2 is left
            ' as it was.
            If dsBirthDays.Tables("BirthDays").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaBirthDay = New OleDbDataAdapter(strSql, ConKidLang)
                dtaBirthDay.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaBirthDay.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the pictures of the Infant
    ''' </summary>
    Public Function SelectPicInfant() As Boolean
        ' Infancy counterpart of SelectPicturesChild: it uses the same ConKidPic connection,
        ' PictureName ordering and frmPictures captions, but its rows go to dsInfancyPictures.
        Try
            strSql = "SELECT * FROM InfancyPictures WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " ORDER BY PictureName"
            Dim dtaPictures As New OleDbDataAdapter(strSql, ConKidPic)
            dsInfancyPictures = New DataSet
            dtaPictures.Fill(dsInfancyPictures, "InfancyPictures")
            If dsInfancyPictures.Tables("InfancyPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaPictures = New OleDbDataAdapter(strSql, ConKidLang)
                dtaPictures.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")

                dsLanguage2 = New DataSet
                dtaPictures.Fill(dsLanguage2, "Language2")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Fathers notes of Infant
    ''' </summary>
    Private Function SelectFathersNotesInfancy() As Boolean
        ' The infancy notes are read without an ORDER BY clause, whereas SelectFathersNotesBirth
        ' orders by NoteDate. Captions come from frmFathersNotesInfancy.
        Try
            strSql = "SELECT * FROM FathersNotesInfancy WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaFathersNotes As New OleDbDataAdapter(strSql, ConKids)
            dsFathersNotesInfancy = New DataSet
            dtaFathersNotes.Fill(dsFathersNotesInfancy, "FathersNotesInfancy")
            If dsFathersNotesInfancy.Tables("FathersNotesInfancy").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesInfancy WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaFathersNotes = New OleDbDataAdapter(strSql, ConKidLang)
                dtaFathersNotes.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaFathersNotes.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Toys To Remember of the Infant
    ''' </summary>
    Public Function SelectToysInfant() As Boolean
        ' Infant counterpart of SelectToysChild: it reads ToysToRememberInfant into
        ' dsToysToRememberInfant and loads the same frmToys captions.
        Try
            strSql = "SELECT * FROM ToysToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaToysReMember As New OleDbDataAdapter(strSql, ConKids)
            dsToysToRememberInfant = New DataSet
            dtaToysReMember.Fill(dsToysToRememberInfant, "ToysToRememberInfant")
            If dsToysToRememberInfant.Tables("ToysToRememberInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmToys WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaToysReMember = New OleDbDataAdapter(strSql, ConKidLang)
                dtaToysReMember.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaToysReMember.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Books To Remember of the Infant
    ''' </summary>
    Public Function SelectBooksInfant() As Boolean
        ' Infant counterpart of SelectBooksChild: it fills dsBooksToRememberInfant and loads the
        ' frmBooks captions when the infant has at least one book.
        Try
            strSql = "SELECT * FROM BooksToRememberInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaBooksRemember As New OleDbDataAdapter(strSql, ConKids)
            dsBooksToRememberInfant = New DataSet
            dtaBooksRemember.Fill(dsBooksToRememberInfant, "BooksToRememberInfant")
            If dsBooksToRememberInfant.Tables("BooksToRememberInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBooks WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaBooksRemember = New OleDbDataAdapter(strSql, ConKidLang)
                dtaBooksRemember.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaBooksRemember.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Ilness of the Infant
    ''' </summary>
    Private Function SelectIllnessInfant() As Boolean
        ' Reads IllnessInfant into dsIllnessInfant. The frmHealth captions it loads are the same
        ' ones the other health-related calls use.
        Try
            strSql = "SELECT * FROM IllnessInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaIllness As New OleDbDataAdapter(strSql, ConKids)
            dsIllnessInfant = New DataSet
            dtaIllness.Fill(dsIllnessInfant, "IllnessInfant")
            If dsIllnessInfant.Tables("IllnessInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaIllness = New OleDbDataAdapter(strSql, ConKidLang)
                dtaIllness.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaIllness.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Vaccinations of the Infant
    ''' </summary>
    Public Function SelectVaccinationInfant() As Boolean
        ' Reads VaccinationInfant into dsVaccinationInfant. True requires at least one row plus a
        ' successful frmHealth caption query.
        Try
            strSql = "SELECT * FROM VaccinationInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaVaccination As New OleDbDataAdapter(strSql, ConKids)
            dsVaccinationInfant = New DataSet
            dtaVaccination.Fill(dsVaccinationInfant, "VaccinationInfant")
            If dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaVaccination = New OleDbDataAdapter(strSql, ConKidLang)
                dtaVaccination.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaVaccination.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Health of the Infant
    ''' </summary>
    Private Function SelectHealthInfant() As Boolean
        ' Reads HealthControlInfant into dsHealthControlInfant, with the shared frmHealth captions
        ' loaded only when rows exist.
        Try
            strSql = "SELECT * FROM HealthControlInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaHealth As New OleDbDataAdapter(strSql, ConKids)
            dsHealthControlInfant = New DataSet
            dtaHealth.Fill(dsHealthControlInfant, "HealthControlInfant")
            If dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaHealth = New OleDbDataAdapter(strSql, ConKidLang)
                dtaHealth.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaHealth.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

#End Region

#Region "Control InFant"
    ''' <summary>
    ''' This selects the Food Habits 
    ''' </summary>
    Public Function SelectFoodHabits() As Boolean
        ' Food habits have a single data table, read without ordering, with captions in
        ' frmFoodHabits. Even on an empty result, dsFoodHabits has been replaced, so earlier rows
        ' are gone.
        Try
            strSql = "SELECT * FROM FoodHabits WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaFoodHabits As New OleDbDataAdapter(strSql, ConKids)
            dsFoodHabits = New DataSet
            dtaFoodHabits.Fill(dsFoodHabits, "FoodHabits")
            If dsFoodHabits.Tables("FoodHabits").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFoodHabits WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaFoodHabits = New OleDbDataAdapter(strSql, ConKidLang)
                dtaFoodHabits.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaFoodHabits.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the FirstTime of the Child
    ''' </summary>
    Private Function SelectFirstTime() As Boolean
        ' Reads FirstTime into dsFirstTime. Captions come from frmFirstTimes, which differs in
        ' spelling from the data table's name.
        Try
            strSql = "SELECT * FROM FirstTime WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaFirstTime As New OleDbDataAdapter(strSql, ConKids)
            dsFirstTime = New DataSet
            dtaFirstTime.Fill(dsFirstTime, "FirstTime")
            If dsFirstTime.Tables("FirstTime").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFirstTimes WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaFirstTime = New OleDbDataAdapter(strSql, ConKidLang)
                dtaFirstTime.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaFirstTime.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Teeth of the Child
    ''' </summary>
    Private Function SelectTeeth() As Boolean
        ' Reads Teeth into dsTeeth and, when rows exist, the frmTeeth captions into dsLanguage2.
        Try
            strSql = "SELECT * FROM Teeth WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaTeeth As New OleDbDataAdapter(strSql, ConKids)
            dsTeeth = New DataSet
            dtaTeeth.Fill(dsTeeth, "Teeth")
            If dsTeeth.Tables("Teeth").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmTeeth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaTeeth = New OleDbDataAdapter(strSql, ConKidLang)
                dtaTeeth.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaTeeth.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Weight and Length of the Child
    ''' </summary>
    Public Function SelectWeightLength() As Boolean
        ' Reads WeightLength rows into dsWeightLength without ordering. The frmWeightLength
        ' captions follow only when the child has at least one entry.
        Try
            strSql = "SELECT * FROM WeightLength WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaWeightLength As New OleDbDataAdapter(strSql, ConKids)
            dsWeightLength = New DataSet
            dtaWeightLength.Fill(dsWeightLength, "WeightLength")
            If dsWeightLength.Tables("WeightLength").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmWeightLength WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaWeightLength = New OleDbDataAdapter(strSql, ConKidLang)
                dtaWeightLength.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaWeightLength.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Fathers notes of Babtism
    ''' </summary>
    Public Function SelectFathersNotesBabtism() As Boolean
        ' Reads FathersNotesBaptism into dsFathersNotesBaptism; the SQL string ends with an ORDER
        ' BY NoteDate clause. Captions come from frmFathersNotesBaptism.
        Try
            strSql = "SELECT * FROM FathersNotesBaptism WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & "ORDER BY NoteDate"
            Dim dtaFathersNotes As New OleDbDataAdapter(strSql, ConKids)
            dsFathersNotesBaptism = New DataSet
            dtaFathersNotes.Fill(dsFathersNotesBaptism, "FathersNotesBaptism")
            If dsFathersNotesBaptism.Tables("FathersNotesBaptism").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesBaptism WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaFathersNotes = New OleDbDataAdapter(strSql, ConKidLang)
                dtaFathersNotes.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaFathersNotes.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects the Fathers notes of Birth
    ''' </summary>
    Private Function SelectFathersNotesBirth() As Boolean
        ' Birth notes are read ordered by NoteDate. Captions come from frmFathersNotesBirth and
        ' are loaded only when at least one note exists.
        Try
            strSql = "SELECT * FROM FathersNotesBirth WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " ORDER BY NoteDate"
            Dim dtaFathersNotes As New OleDbDataAdapter(strSql, ConKids)
            dsFathersNotesBirth = New DataSet
            dtaFathersNotes.Fill(dsFathersNotesBirth, "FathersNotesBirth")
            If dsFathersNotesBirth.Tables("FathersNotesBirth").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesBirth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaFathersNotes = New OleDbDataAdapter(strSql, ConKidLang)
                dtaFathersNotes.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaFathersNotes.Fill(dsLanguage2, "Language2")
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This selects when i was born of the Child
    ''' </summary>
    Private Function SelectWhenIWasBorn() As Boolean
        ' Reads WhenBorn into dsWhenBorn, with captions from frmWhenIWasBorn. As in every other
        ' function here, a False result leaves dsLanguage2 untouched unless the caption query
        ' itself failed.
        Try
            strSql = "SELECT * FROM WhenBorn WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dtaWhenBorn As New OleDbDataAdapter(strSql, ConKids)
            dsWhenBorn = New DataSet
            dtaWhenBorn.Fill(dsWhenBorn, "WhenBorn")
            If dsWhenBorn.Tables("WhenBorn").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmWhenIWasBorn WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"
                dtaWhenBorn = New OleDbDataAdapter(strSql, ConKidLang)
                dtaWhenBorn.SelectCommand.Parameters.AddWithValue("?", m_FileExt & "")
                dsLanguage2 = New DataSet
                dtaWhenBorn.Fill(dsLanguage2, "Language2")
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
