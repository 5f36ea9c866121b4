' Turns the user's report choice into output for the child whose number is in txtChild. A radio
' button handler stores a report number in lngPrint, and cmdPrint_Click dispatches on that number.
' For most reports, a Select function first loads the child's rows into a form-level DataSet and
' the localized labels into the shared dsLanguage. Only when that function returns True does the
' click produce output, in the form picked by CheckBox1, CheckBox2 or CheckBox3: print preview, a
' Write routine or a WriteHTML routine. Every Select function shares strSql, txtChild and
' m_FileExt, and none of them raises; each reports any failure or empty result as False.
Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when this button becomes checked. When another button takes over, this handler
    ''' receives a CheckedChanged with Checked False and leaves lngPrint untouched.
    ''' </summary>
    Private Sub RadioButton36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked = True Then
            ' lngPrint is the number cmdPrint_Click dispatches on, and 36 is the midwife case
            ' there.
            lngPrint = 36
            ' The other report buttons are cleared one by one, so one choice stays selected across
            ' all of them. Each assignment that changes a button's state raises that button's own
            ' CheckedChanged event with Checked False.
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton11.Checked = False
            RadioButton14.Checked = False
            RadioButton15.Checked = False
            RadioButton16.Checked = False
            RadioButton17.Checked = False
            RadioButton20.Checked = False
            RadioButton20.Checked = False
            RadioButton21.Checked = False
            RadioButton22.Checked = False
            RadioButton23.Checked = False
            RadioButton24.Checked = False
            RadioButton25.Checked = False
            RadioButton26.Checked = False
            RadioButton27.Checked = False
            RadioButton28.Checked = False
            RadioButton29.Checked = False
            RadioButton30.Checked = False
            RadioButton31.Checked = False
            RadioButton32.Checked = False
            RadioButton33.Checked = False
            RadioButton34.Checked = False
            RadioButton35.Checked = False
            ' CheckBox1 is the first output option tested in cmdPrint_Click and leads to
            ' PrintPreview, so enabling it makes preview reachable for the midwife report.
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Produces the report chosen through lngPrint. A value with no matching Case, such as 12,
    ''' passes through the Select Case with no output and no message.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The Select functions catch their own errors and return False, so most exceptions that
        ' arrive here come from the output routines or from showing frmCompleteMemoryBook.
        Try
            Select Case lngPrint
                ' Pattern used by most cases: the Select call must return True before any output
                ' runs, otherwise the click ends silently. The checkboxes are tested in order, so
                ' if several are checked, CheckBox1 wins over CheckBox2, which wins over
                ' CheckBox3; with none checked nothing is produced.
                Case Is = 1 'I am Pregnant
                    ' SelectPregnancy is not among the functions below, but it is used the same
                    ' way, as a True/False gate for this report.
                    If SelectPregnancy() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteIamPregnant()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLIamPregnant()
                        End If
                    End If
                Case Is = 2 'Pregnancy Control
                    ' Loads PregnancyControl rows and frmPregnancyControl labels; see
                    ' SelectControl below.
                    If SelectControl() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WritePregnancyControl()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLPregnancyControl()
                        End If
                    End If
                Case Is = 3 'Pregnancy Notes
                    If SelectNotes() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WritePregnancyNotes()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLPregnancyNotes()
                        End If
                    End If
                Case Is = 4 'Antenatal class
                    ' Gate is SelectAntenatal, which loads the classes ordered by date.
                    If SelectAntenatal() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteAntenatal()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLAntenatal()
                        End If
                    End If
                Case Is = 5 'Remember
                    ' Gate is SelectRemember, which loads ToRemember rows ordered by WhenToRember.
                    If SelectRemember() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteRemember()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLRember()
                        End If
                    End If
                Case Is = 6 'Father Notes Pregnancy
                    If SelectFathersNotesPregnancy() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFatherNotesPregnancy()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFathersNotesPregnancy()
                        End If
                    End If
                ' Report 7 takes the same Remember loading and output path as report 5, so both
                ' numbers give identical results.
                Case Is = 7 'Remember
                    If SelectRemember() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteRemember()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLRember()
                        End If
                    End If
                Case Is = 8 'BirthDay
                    If SelectBirth() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteBirth()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLBirth()
                        End If
                    End If
                Case Is = 9 'Hospital 
                    If SelectHospital() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteHospital()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLHospital()
                        End If
                    End If
                Case Is = 10 'Pictures BirthDay
                    ' Picture reports follow the same gate-then-output pattern as the text
                    ' reports.
                    If SelectPicturesBirth() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WritePicturesBirth()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLPicturesBirth()
                        End If
                    End If
                Case Is = 11 'Pictures Infant
                    If SelectPicturesInfant() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WritePicturesInfant()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLPicturesInfant()
                        End If
                    End If
                Case Is = 14 'Pram
                    If SelectPram() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFirstPram()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFirstPram()
                        End If
                    End If
                Case Is = 15 'When I was born
                    If SelectWhenIWasBorn() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteWhenIWasBorn()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLWhenIWasBorn()
                        End If
                    End If
                Case Is = 16 'Father Notes Birth
                    If SelectFathersNotesBirth() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFatherNotesBirth()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFathersNotesBirth()
                        End If
                    End If
                Case Is = 17 'Baptism
                    If SelectBaptism() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteBaptism()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLBabtism()
                        End If
                    End If
                Case Is = 20 'Father Notes Babtism
                    If SelectFathersNotesBabtism() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFatherNotesBabtism()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFathersNotesBabtism()
                        End If
                    End If
                Case Is = 21 'Growth
                    ' Growth is gated by SelectWeightHeight, and its output routines are the
                    ' WeightHeight pair.
                    If SelectWeightHeight() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteWeightHeight()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLWeightHeight()
                        End If
                    End If
                Case Is = 22 'Teeth
                    If SelectTeeth() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteTeeth()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLTeeth()
                        End If
                    End If
                Case Is = 23 'First time
                    If SelectFirstTime() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFirstTimes()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFirstTime()
                        End If
                    End If
                Case Is = 24 'Food habits
                    If SelectFoodHabits() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFoodHabits()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFoodhabits()
                        End If
                    End If
                ' Babies health combines three sources, so each Select result is kept in
                ' boolPrint1, boolPrint2 or boolPrint3 instead of gating the output. All three
                ' loaders reload dsLanguage from frmHealth, so whichever one finds rows last
                ' leaves the same labels behind.
                Case Is = 25 'Babies health
                    If SelectHealthInfant() = True Then
                        boolPrint1 = True
                    Else
                        boolPrint1 = False
                    End If
                    ' Runs even when the health query found nothing; each source is checked on its
                    ' own.
                    If SelectVaccinationInfant() = True Then
                        boolPrint2 = True
                    Else
                        boolPrint2 = False
                    End If
                    ' The third source is illness rows; its flag is boolPrint3.
                    If SelectIllnessInfant() = True Then
                        boolPrint3 = True
                    Else
                        boolPrint3 = False
                    End If
                    ' Unlike the other cases, output is attempted whatever the three flags hold,
                    ' including when all three are False.
                    If CheckBox1.Checked = True Then
                        PrintPreview()
                    ElseIf CheckBox2.Checked = True Then
                        WriteHealthInfant()
                    ElseIf CheckBox3.Checked = True Then
                        WriteHTMLHealthInfant()
                    End If
                Case Is = 26 'Books
                    If SelectBooksInfant() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteBooksInfant()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLBooksInfant()
                        End If
                    End If
                Case Is = 27 'Toys
                    If SelectToysInfant() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteToysInfant()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLToysInfant()
                        End If
                    End If
                Case Is = 28 'Father Notes Infant
                    If SelectFathersNotesInfant() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFatherNotesInfant()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFathersNotesInfant()
                        End If
                    End If
                Case Is = 29 'Birth days
                    If SelectBirthDays() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteBirthdays()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLBirthdays()
                        End If
                    End If
                ' Same three-source pattern as case 25, using the child tables instead of the
                ' infant tables.
                Case Is = 30 'Health
                    If SelectHealthChild() = True Then
                        boolPrint1 = True
                    Else
                        boolPrint1 = False
                    End If
                    ' SelectVaccinationChild reloads the same frmHealth labels as
                    ' SelectHealthChild.
                    If SelectVaccinationChild() = True Then
                        boolPrint2 = True
                    Else
                        boolPrint2 = False
                    End If
                    If SelectIllnessChild() = True Then
                        boolPrint3 = True
                    Else
                        boolPrint3 = False
                    End If
                    ' Output again runs regardless of boolPrint1 to boolPrint3.
                    If CheckBox1.Checked = True Then
                        PrintPreview()
                    ElseIf CheckBox2.Checked = True Then
                        WriteHealthChild()
                    ElseIf CheckBox3.Checked = True Then
                        WriteHTMLHealthChild()
                    End If
                Case Is = 31 'Books
                    If SelectBooksChild() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteBooksChild()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLBooksChild()
                        End If
                    End If
                Case Is = 32 'Toys
                    If SelectToysChild() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteToysChild()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLToysChild()
                        End If
                    End If
                Case Is = 33 'Pictures
                    If SelectPicturesChild() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WritePicturesChild()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLPicturesChild()
                        End If
                    End If
                Case Is = 34 'Father Notes Child
                    If SelectFathersNotesChild() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteFatherNotesChild()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLFathersNotesChild()
                        End If
                    End If
                ' The complete memory book loads no data and ignores the three checkboxes; it only
                ' shows frmCompleteMemoryBook.
                Case Is = 35 'Complete Memory Books
                    frmCompleteMemoryBook.Show()
                Case Is = 36 'Midwife
                    ' SortMidwifes acts as the gate for this case in place of a Select function,
                    ' and output happens only on True.
                    If SortMidwifes() = True Then
                        If CheckBox1.Checked = True Then
                            PrintPreview()
                        ElseIf CheckBox2.Checked = True Then
                            WriteMidwife()
                        ElseIf CheckBox3.Checked = True Then
                            WriteHTMLMidwife()
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Any exception raised by an output routine ends up here and goes to the debug
            ' output. The user is shown the error message.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the child's ToRemember rows into dsToRember. If there are any, it also loads the
    ''' frmRemember labels for the current language (m_FileExt) into dsLanguage. Returns True only
    ''' when rows were found and both queries succeeded.
    ''' </summary>
    Public Function SelectRemember() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            ' Builds the child filter from txtChild. For the text "7" the statement becomes SELECT
            ' * FROM ToRemember WHERE CLng(ChildNo) ="7" ORDER BY WhenToRember.
            strSql = "SELECT * FROM ToRemember WHERE CLng(ChildNo) ="
            ' CLng throws on empty or non-numeric text, and the Catch below turns that into False,
            ' the same result as a child with no rows.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            strSql = strSql & " ORDER BY WhenToRember"

            ' DataAdapter.Fill opens ConKids if it is closed and restores it afterwards, so the
            ' caller need not manage the connection.
            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            ' A fresh DataSet replaces the previous one, so rows from an earlier child or an
            ' earlier call are not merged into the new result.
            dsToRember = New DataSet
            data.Fill(dsToRember, "ToRember")
            ' Labels load only when the child has rows. On a False result, dsLanguage keeps
            ' whatever an earlier Select call left in it.
            If dsToRember.Tables("ToRember").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmRemember WHERE CStr(MyLanguage) ="
                ' OleDb binds ? placeholders by position. The "@MyLanguage" name given below only
                ' labels the single parameter.
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                ' m_FileExt is the language key that picks which label rows are read.
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                ' True does not require any label rows. A language with no frmRemember entries
                ' still returns True, with an empty Language table.
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same two-step load as SelectRemember, reading AntenatalClasses ordered by AntenatalDate and
    ''' labels from frmAntenatal; cmdPrint_Click uses it as the gate for report 4.
    ''' </summary>
    Public Function SelectAntenatal() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM AntenatalClasses WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            ' Ordering by AntenatalDate gives the classes in date order in the loaded table.
            strSql = strSql & " ORDER BY AntenatalDate"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsAntenatalClasses = New DataSet
            data.Fill(dsAntenatalClasses, "AntenatalClasses")
            ' An empty result returns False, so report 4 produces nothing for a child with no
            ' classes.
            If dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmAntenatal WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the child's HealthControlChild rows without an ORDER BY, so row order is whatever the
    ''' provider returns. In case 30 its result only sets boolPrint1 and does not stop the output.
    ''' </summary>
    Public Function SelectHealthChild() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM HealthControlChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsHealthControlChild = New DataSet
            data.Fill(dsHealthControlChild, "HealthControlChild")
            If dsHealthControlChild.Tables("HealthControlChild").Rows.Count > 0 Then
                ' frmHealth labels are shared by the health, vaccination and illness loaders, so
                ' case 30 may fill dsLanguage up to three times with the same rows.
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Infant version of SelectHealthChild, reading HealthControlInfant with the same frmHealth
    ''' labels; case 25 stores its result in boolPrint1.
    ''' </summary>
    Public Function SelectHealthInfant() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM HealthControlInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            ' dsHealthControlInfant is replaced even if the query then finds no rows, so an
            ' earlier child's data does not survive a False result.
            dsHealthControlInfant = New DataSet
            data.Fill(dsHealthControlInfant, "HealthControlInfant")
            If dsHealthControlInfant.Tables("HealthControlInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads PregnancyControl rows for the child and frmPregnancyControl labels, with no ordering;
    ''' report 2 prints only when this returns True.
    ''' </summary>
    Public Function SelectControl() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM PregnancyControl WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsPregnancyControl = New DataSet
            data.Fill(dsPregnancyControl, "PregnancyControl")
            ' The label query runs only after this count check, so labels are never loaded for an
            ' empty control table.
            If dsPregnancyControl.Tables("PregnancyControl").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPregnancyControl WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads VaccinationChild rows and the shared frmHealth labels; case 30 keeps its result in
    ''' boolPrint2.
    ''' </summary>
    Public Function SelectVaccinationChild() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM VaccinationChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsVaccinationChild = New DataSet
            data.Fill(dsVaccinationChild, "VaccinationChild")
            ' Zero rows here only clears boolPrint2 in case 30; the other two sources can still
            ' carry the report.
            If dsVaccinationChild.Tables("VaccinationChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Infant counterpart of SelectVaccinationChild, reading VaccinationInfant; case 25 keeps its
    ''' result in boolPrint2.
    ''' </summary>
    Public Function SelectVaccinationInfant() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            ' Same quoted numeric filter as the other loaders, so a non-numeric child number ends
            ' in the Catch and returns False.
            strSql = "SELECT * FROM VaccinationInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsVaccinationInfant = New DataSet
            data.Fill(dsVaccinationInfant, "VaccinationInfant")
            If dsVaccinationInfant.Tables("VaccinationInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads IllnessChild rows and frmHealth labels; case 30 records the result in boolPrint3.
    ''' </summary>
    Public Function SelectIllnessChild() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM IllnessChild WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsIllnessChild = New DataSet
            data.Fill(dsIllnessChild, "IllnessChild")
            ' Because the label load sits behind this check, a child with only illness data still
            ' gets frmHealth labels from this call.
            If dsIllnessChild.Tables("IllnessChild").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Loads FoodHabits rows and frmFoodHabits labels; report 24 prints only when this returns
    ''' True.
    ''' </summary>
    Public Function SelectFoodHabits() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM FoodHabits WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsFoodHabits = New DataSet
            data.Fill(dsFoodHabits, "FoodHabits")
            ' No ORDER BY is used, so the food rows keep the provider's order.
            If dsFoodHabits.Tables("FoodHabits").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFoodHabits WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads FirstTime rows and frmFirstTimes labels; it is the gate for report 23.
    ''' </summary>
    Public Function SelectFirstTime() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM FirstTime WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsFirstTime = New DataSet
            data.Fill(dsFirstTime, "FirstTime")
            ' The data table is named "FirstTime" while the label table is frmFirstTimes; both
            ' names must match the database exactly, or the Catch returns False.
            If dsFirstTime.Tables("FirstTime").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFirstTimes WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads IllnessInfant rows and frmHealth labels; case 25 records the result in boolPrint3.
    ''' </summary>
    Public Function SelectIllnessInfant() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM IllnessInfant WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            data = New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsIllnessInfant = New DataSet
            data.Fill(dsIllnessInfant, "IllnessInfant")
            ' If this is the last of the three case-25 loaders to find rows, its frmHealth fill is
            ' the one left in dsLanguage.
            If dsIllnessInfant.Tables("IllnessInfant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHealth WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Private loader for BirthDayPictures. Unlike the other loaders, it reads the data through
    ''' ConKidPic, and its labels come from frmBirthDates.
    ''' </summary>
    Private Function SelectBirthdayPicturesNo() As Boolean
        Dim data As OleDb.OleDbDataAdapter
        Try
            strSql = "SELECT * FROM BirthDayPictures WHERE CLng(ChildNo) ="
            strSql = strSql & """" & CLng(txtChild.Text) & """"

            ' ConKidPic replaces ConKids here, so this table is read through a separate connection
            ' from the other child data.
            data = New OleDb.OleDbDataAdapter(strSql, ConKidPic)
            dsBirthDayPictures = New DataSet
            data.Fill(dsBirthDayPictures, "BirthDayPictures")
            ' Returns True only when picture rows exist and the frmBirthDates label query
            ' succeeds.
            If dsBirthDayPictures.Tables("BirthDayPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBirthDates WHERE CStr(MyLanguage) ="
                strSql = strSql & " ?"

                data = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                data.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt)
                dsLanguage = New DataSet
                data.Fill(dsLanguage, "Language")

                Return True
            Else
                Return False
            End If
        Catch
            ' Any failure, including a ConKidPic that cannot be opened, is reported as False, just
            ' as in the other loaders.
            Return False
        End Try
    End Function
End Class
