Imports MyChildren

''' <summary>The Pregnancy menu: I am Pregnant, Pregnancy Control, Pregnancy Notes, Antenatal Classes, Term, To Remember, Fathers Notes, and the alarm notice.</summary>
<Collection("Windows")>
Public Class PregnancyTests

    ''' <summary>Two children, Anna (1) chosen in MyRecord and Ben (2).</summary>
    Private Shared Sub TwoChildren()
        ' Child 1 is the current child in MyRecord, so every form opens on it; child 2 has no data
        ' and is used to see that lists are filtered by child.
        Db.Fresh()
        Db.Exec("MyChildren", "INSERT INTO Children (ChildNo, ChildCallingName) VALUES (1, 'Anna'), (2, 'Ben')")
        Db.Exec("MyChildren", "UPDATE MyRecord SET ChildID = 1, ChildName = 'Anna', DateInstalled = ?", Today.ToString("yyyy-MM-dd HH:mm:ss"))
    End Sub

    ''' <summary>Opens the main window and clicks the menu item; returns the MDI child it opened.</summary>
    Private Shared Function Open(Of T As Form)(ByVal item As Func(Of frmMyChildren, ToolStripMenuItem)) As T
        Dim main As frmMyChildren = Forms.frmMyChildren
        ' Shows the main window only when needed, so a test can open the same form several times
        ' within one run.
        If Not main.Visible Then main.Show()
        Ui.Pump()
        item(main).PerformClick()
        Ui.Pump()
        ' Single() throws unless exactly one MDI child of type T is open, so a menu that opens a
        ' second copy of an open form fails here.
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>Leaves a date picker, as the user does by clicking elsewhere.</summary>
    Private Shared Sub Leave(ByVal dp As DateTimePicker, ByVal value As Date)
        dp.Value = value
        ' OnLostFocus is protected, so reflection calls it to raise LostFocus; the forms take the
        ' picked date on that event, not on a value change.
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dp, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub PregnancyNotes_KeepsTheChosenChildsNotes()
        TwoChildren()
        Ui.Run(Sub()
                   Dim f As frmPregnancyNotes = Open(Of frmPregnancyNotes)(Function(m) m.mnuPregnancyNotes)
                   Assert.Equal("Pregnancy Notes", f.Text)
                   Assert.Equal("Anna", f.cboChild.Text)
                   f.cmdNewBaptism.PerformClick()
                   ' The date is taken on leaving the picker and the note is typed after it;
                   ' switching the child then has to save it for child 1.
                   Leave(f.dpDate, #3/5/2024#)
                   f.txtNote.Text = "First kick"
                   f.cboChild.SelectedIndex = 1
                   ' Child 2 has no notes, so its list must be empty.
                   Assert.Empty(f.ListBox1.Items)
                   f.Close()
                   Assert.Equal("First kick", Db.Scalar("MyChildren", "SELECT PregnancyNote FROM PregnancyNotes WHERE ChildNo = 1"))
                   f = Open(Of frmPregnancyNotes)(Function(m) m.mnuPregnancyNotes)
                   ' Reopening shows the current child's note in the text box without any
                   ' selection.
                   Assert.Equal("First kick", f.txtNote.Text)
                   f.txtNote.Text = "First kicks"
                   f.Close()
                   Assert.Equal("First kicks", Db.Scalar("MyChildren", "SELECT PregnancyNote FROM PregnancyNotes WHERE ChildNo = 1"))
                   f = Open(Of frmPregnancyNotes)(Function(m) m.mnuPregnancyNotes)
                   f.cmdNewBaptism.PerformClick()
                   ' A date can also be typed into txtDate as a short date text instead of using
                   ' the picker.
                   f.txtDate.Text = #4/9/2024#.ToShortDateString
                   f.txtNote.Text = "Hiccups"
                   f.Close()
                   ' The edit of the first note must not have added a copy, and the second new
                   ' note is stored for child 1.
                   Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM PregnancyNotes WHERE PregnancyNote = 'First kicks'"))
                   Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM PregnancyNotes WHERE ChildNo = 1 AND PregnancyNote = 'Hiccups'"))
                   f = Open(Of frmPregnancyNotes)(Function(m) m.mnuPregnancyNotes)
                   f.cmdDeleteBaptism.PerformClick()
                   ' One delete per note; two clicks empty the list and the table.
                   f.cmdDeleteBaptism.PerformClick()
                   Assert.Empty(f.ListBox1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM PregnancyNotes"))
    End Sub

    <Fact>
    Public Sub AntenatalClasses_CreateEditKeepAndDeleteForTheChosenChild()
        TwoChildren()
        Ui.Run(Sub()
                   Dim f As frmAntenatal = Open(Of frmAntenatal)(Function(m) m.mnuAntenatal)
                   Assert.Equal("Antenatal Classes", f.Text)
                   ' The label text comes from the language database.
                   Assert.Equal("Child Name:", f.Label4.Text)
                   f.cmdNew.PerformClick()
                   Leave(f.dpDate, #3/5/2024#)
                   f.txtNote.Text = "Breathing"
                   f.cboChild.SelectedIndex = 1
                   Assert.Empty(f.ListBox1.Items)
                   f.cboChild.SelectedIndex = 0
                   ' Back on child 1, selecting the first list entry must load the note typed
                   ' before the switch.
                   f.ListBox1.SelectedIndex = 0
                   Assert.Equal("Breathing", f.txtNote.Text)
                   f.txtNote.Text = "Breathing and pushing"
                   f.Close()
                   Assert.Equal("Breathing and pushing", Db.Scalar("MyChildren", "SELECT AntenatalNotes FROM AntenatalClasses WHERE ChildNo = 1"))
                   Assert.Equal("frmAntenatal", Db.Scalar("MyChildren", "SELECT LastForm FROM MyRecord"))
                   f = Open(Of frmAntenatal)(Function(m) m.mnuAntenatal)
                   ' The stored date is shown as the current culture's short date.
                   Assert.Equal(#3/5/2024#.ToShortDateString, f.txtDate.Text)
                   Assert.Equal("Breathing and pushing", f.txtNote.Text)
                   f.cmdDelete.PerformClick()
                   Assert.Empty(f.ListBox1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM AntenatalClasses"))
    End Sub

    <Fact>
    Public Sub ToRemember_BothMenusOpenTheRemindersOfTheChosenChild()
        TwoChildren()
        Ui.Run(Sub()
                   ' The reminder form is reached from two menus; both open the same form type.
                   Dim f As frmRemember = Open(Of frmRemember)(Function(m) m.mnuPregToRemember)
                   Assert.Equal("Purpose", f.Label1.Text)
                   f.cboChild.SelectedIndex = 1
                   f.cmdNew.PerformClick()
                   Leave(f.dpDate, #6/1/2024#)
                   f.txtPurpose.Text = "Scan"
                   f.txtNote.Text = "Bring the papers"
                   ' Opening through the second menu leaves only one frmRemember, which starts on
                   ' the current child 1, so its list is empty until child 2 is chosen.
                   f = Open(Of frmRemember)(Function(m) m.mnuBirthRem)
                   Assert.Empty(f.ListBox1.Items)
                   f.cboChild.SelectedIndex = 1
                   f.ListBox1.SelectedIndex = 0
                   Assert.Equal("Scan", f.txtPurpose.Text)
                   f.txtPurpose.Text = "Second scan"
                   f.Close()
                   ' Both the edited purpose and the earlier note are stored for child 2, the
                   ' child chosen when the reminder was made.
                   Assert.Equal("Second scan", Db.Scalar("MyChildren", "SELECT Purpose FROM ToRemember WHERE ChildNo = 2"))
                   Assert.Equal("Bring the papers", Db.Scalar("MyChildren", "SELECT ToRemember FROM ToRemember WHERE ChildNo = 2"))
                   f = Open(Of frmRemember)(Function(m) m.mnuPregToRemember)
                   f.cboChild.SelectedIndex = 1
                   f.ListBox1.SelectedIndex = 0
                   f.cmdDelete.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM ToRemember"))
    End Sub

    <Fact>
    Public Sub FathersNotes_ANewChildWithoutNotesShowsNoneOfTheOthers()
        TwoChildren()
        Ui.Run(Sub()
                   Dim f As frmFathersNotesPregnancy = Open(Of frmFathersNotesPregnancy)(Function(m) m.mnuPregFaNotes)
                   Assert.Equal("Fathers Pregnancy Notes", f.Text)
                   f.cmdNewNote.PerformClick()
                   Leave(f.dpNoteDate, #2/2/2024#)
                   f.txtNoteText.Text = "Heard the heart"
                   f.cboChild.SelectedIndex = 1
                   Assert.Empty(f.List1.Items)
                   ' Switching to a child without notes also clears the text box, not only the
                   ' list.
                   Assert.Equal("", f.txtNoteText.Text)
                   f.cboChild.SelectedIndex = 0
                   ' Switching back reloads the note typed for child 1.
                   Assert.Equal("Heard the heart", f.txtNoteText.Text)
                   f.txtNoteText.Text = "Heard the heart beat"
                   f.Close()
                   Assert.Equal("Heard the heart beat", Db.Scalar("MyChildren", "SELECT FathersNote FROM FathersNotesPregnancy WHERE ChildNo = 1"))
                   f = Open(Of frmFathersNotesPregnancy)(Function(m) m.mnuPregFaNotes)
                   Assert.Equal("Heard the heart beat", f.txtNoteText.Text)
                   f.cmdDeleteNote.PerformClick()
                   Assert.Empty(f.List1.Items)
                   Assert.Equal("", f.txtNoteText.Text)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM FathersNotesPregnancy"))
    End Sub

    <Fact>
    Public Sub PregnancyControl_KeepsMidwifeUnitsAndMeasures()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO Midwife (FirstName, LastName) VALUES ('Eva', 'Berg')")
        Ui.Run(Sub()
                   Dim f As frmPregnancyControl = Open(Of frmPregnancyControl)(Function(m) m.mnuPregnancyControl)
                   Assert.Equal("Own notes", f.Label8.Text)
                   ' The midwife list is built from FirstName and LastName of the Midwife table.
                   Assert.Equal({"Eva Berg"}, f.cboMidwife.Items.Cast(Of String))
                   ' The unit lists are fixed: weight offers g, kg and lb, belly measure offers cm
                   ' and inch.
                   Assert.Equal({"g", "kg", "lb"}, f.cboWeightDim.Items.Cast(Of String))
                   Assert.Equal({"cm", "inch"}, f.cboTommyDim.Items.Cast(Of String))
                   f.cmdNew.PerformClick()
                   Leave(f.dpDate, #4/10/2024#)
                   f.cboMidwife.SelectedIndex = 0
                   f.txtResults.Text = "All well"
                   f.txtComments.Text = "Rest"
                   ' The weight is typed in the current culture's number format, so the decimal
                   ' separator matches whatever the form parses.
                   f.txtWeight.Text = (68.5).ToString
                   f.cboWeightDim.Text = "kg"
                   f.txtTommy.Text = "92"
                   f.cboTommyDim.Text = "cm"
                   f.txtQuestions.Text = "Iron?"
                   f.txtOwnNotes.Text = "Tired"
                   f.Close()
                   f = Open(Of frmPregnancyControl)(Function(m) m.mnuPregnancyControl)
                   Assert.Equal("Eva Berg", f.cboMidwife.Text)
                   Assert.Equal((68.5).ToString, f.txtWeight.Text)
                   Assert.Equal("Tired", f.txtOwnNotes.Text)
                   f.txtTommy.Text = ""
                   f.cboChild.SelectedIndex = 1
                   Assert.Empty(f.ListBox1.Items)
                   ' Emptying txtTommy and then switching child saves MyTommy as NULL rather than
                   ' zero or an empty string.
                   Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT MyTommy FROM PregnancyControl"))
                   ' The weight is stored as a number, not as the typed text.
                   Assert.Equal(68.5, Db.Scalar("MyChildren", "SELECT MyWeight FROM PregnancyControl"))
                   f.cboChild.SelectedIndex = 0
                   f.ListBox1.SelectedIndex = 0
                   f.cmdDelete.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM PregnancyControl"))
    End Sub

    <Fact>
    Public Sub IamPregnant_OneRecordPerChildWithItsScanPicture()
        TwoChildren()
        ' A 40 by 30 PNG is written to the application folder as the scan file the dialog will
        ' return.
        Dim file As String = Path.Combine(Db.AppDir, "scan.png")
        Using b As New Drawing.Bitmap(40, 30)
            b.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   Dim f As frmIamPregnant = Open(Of frmIamPregnant)(Function(m) m.mnuIamPregnant)
                   Assert.Equal("Scan picture", f.TabPage2.Text)
                   f.cmdNewRecord.PerformClick()
                   ' Clicking cmdNewRecord twice must still leave one record for the child, as the
                   ' count after the run checks.
                   f.cmdNewRecord.PerformClick()
                   Leave(f.dpConfirmationDate, #1/15/2024#)
                   f.txtFirstPersonToKnow.Text = "Tom"
                   Ui.ChooseFile(f.Cmd1, file)
                   f.Tab1.SelectedTab = f.TabPage2
                   ' The scan is loaded from the file chosen through Cmd1 while TabPage2 is shown.
                   f.cmdNewPic.PerformClick()
                   Assert.NotNull(f.picScan.Image)
                   f.cboChild.SelectedIndex = 1
                   Assert.Equal("", f.txtFirstPersonToKnow.Text)
                   ' Child 2 has no record, so its fields and scan picture are empty.
                   Assert.Null(f.picScan.Image)
                   f.cboChild.SelectedIndex = 0
                   Assert.Equal(#1/15/2024#.ToShortDateString, f.txtConfirmationDate.Text)
                   ' Clearing the confirmation date text stores ConfirmationDate as NULL on close.
                   f.txtConfirmationDate.Text = ""
                   f.Close()
               End Sub)
        Assert.Equal(1L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM IamPregnant"))
        Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT ConfirmationDate FROM IamPregnant WHERE ChildNo = 1"))
        Assert.Equal("Tom", Db.Scalar("MyChildren", "SELECT FirstPersonToKnow FROM IamPregnant WHERE ChildNo = 1"))
        ' The stored scan must equal the file's bytes exactly, so the file is stored as is, not
        ' re-encoded.
        Assert.Equal(IO.File.ReadAllBytes(file), Db.Scalar("MyChildren", "SELECT ScanPicture FROM IamPregnant"))
        Ui.Run(Sub()
                   Dim f As frmIamPregnant = Open(Of frmIamPregnant)(Function(m) m.mnuIamPregnant)
                   Assert.Equal("Tom", f.txtFirstPersonToKnow.Text)
                   Assert.NotNull(f.picScan.Image)
                   f.Tab1.SelectedTab = f.TabPage2
                   f.cmdDeletePic.PerformClick()
                   Assert.Null(f.picScan.Image)
                   ' Deleting the scan clears ScanPicture in the database at once, before the form
                   ' is closed.
                   Assert.Equal(DBNull.Value, Db.Scalar("MyChildren", "SELECT ScanPicture FROM IamPregnant"))
                   f.Tab1.SelectedTab = f.TabPage1
                   ' Deleting the record clears the form fields and removes the row.
                   f.cmdDeleteRecord.PerformClick()
                   Assert.Equal("", f.txtFirstPersonToKnow.Text)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM IamPregnant"))
    End Sub

    <Fact>
    Public Sub FertilityCalc_OpensFromIamPregnantAndTakesTheCycleLength()
        TwoChildren()
        Ui.Run(Sub()
                   Open(Of frmIamPregnant)(Function(m) m.mnuIamPregnant).cmdFertility.PerformClick()
                   Dim c As frmFertilityCalc = Forms.frmFertilityCalc
                   Assert.True(c.Visible)
                   c.numYear.Value = 2024
                   c.numMonth.Value = 3
                   c.numDay.Value = 1
                   c.numCyklus.Value = 28
                   c.cmdCalc.PerformClick()
                   ' With a 28-day cycle, ovulation is expected 14 days after the first day, the
                   ' fertile window the 5 days before it up to ovulation, and the due date 280
                   ' days after the first day.
                   Assert.Equal(#3/15/2024#.ToShortDateString, c.lblOvulation.Text)
                   Assert.Equal(#3/10/2024#.ToShortDateString & " - " & #3/15/2024#.ToShortDateString, c.lblFertility.Text)
                   Assert.Equal(#12/6/2024#.ToShortDateString, c.lblTerm.Text)
                   c.numCyklus.Value = 35
                   c.cmdCalc.PerformClick()
                   ' A 35-day cycle is 7 days longer, and both ovulation and the due date move 7
                   ' days later.
                   Assert.Equal(#3/22/2024#.ToShortDateString, c.lblOvulation.Text)
                   Assert.Equal(#12/13/2024#.ToShortDateString, c.lblTerm.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Term_ShowsTheSignOnItsFirstDayAndAcrossNewYearAndStoresTheDueDate()
        Db.Fresh()
        ' The stream stays open so ToArray can read it after the bitmap is disposed.
        Dim png As New MemoryStream()
        Using b As New Drawing.Bitmap(20, 20)
            b.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Only the Capricorn rows get a picture, so Picture1 shows for that sign and is hidden for
        ' the sign tested last.
        Db.Exec("MyChildren", "UPDATE Horoscope SET ZodiacSignPicture = ? WHERE HoroscopeShort LIKE 'Capricorn%'", png.ToArray())
        Ui.Run(Sub()
                   Dim f As frmTerm = Open(Of frmTerm)(Function(m) m.mnuTerm)
                   f.MonthCalendar1.SetDate(#3/15/2024#)
                   f.cmdCalc.PerformClick()
                   ' Both expected due dates fall 282 days after the chosen day; the second one
                   ' crosses into the next year and must still give Capricorn.
                   Assert.EndsWith(#12/22/2024#.ToShortDateString, f.Label5.Text)
                   Assert.Equal("Capricorn, the Goat", f.Label6.Text)
                   Assert.True(f.Picture1.Visible)
                   f.cmdStore.PerformClick()
                   ' cmdStore writes the calculated due date into MyRecord.TermDueDate.
                   Assert.Equal(#12/22/2024#, CDate(Db.Scalar("MyChildren", "SELECT TermDueDate FROM MyRecord")))
                   f.MonthCalendar1.SetDate(#4/1/2024#)
                   f.cmdCalc.PerformClick()
                   Assert.EndsWith(#1/8/2025#.ToShortDateString, f.Label5.Text)
                   Assert.Equal("Capricorn, the Goat", f.Label6.Text)
                   f.MonthCalendar1.SetDate(#7/12/2023#)
                   f.cmdCalc.PerformClick()
                   ' This due date falls under a sign without a stored picture, so Picture1 is
                   ' hidden.
                   Assert.Equal("Aries, the Ram", f.Label6.Text)
                   Assert.False(f.Picture1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_ShowsEachDueAlarmOnceInTheNotice()
        Db.Fresh()
        Dim before As String = Today.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss")
        Dim after As String = Today.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss")
        ' One alarm is due yesterday and one tomorrow; only the past one should raise a notice at
        ' start.
        Db.Exec("MyChildren", "INSERT INTO Alarm (AlarmDate, RealAlarmDate, AlarmTimeSet, RealAlarmTime, AlarmNote) VALUES (?, ?, ?, ?, 'Vitamins'), (?, ?, ?, ?, 'Later')", before, before, before, before, after, after, after, after)
        Dim seen As New List(Of String)
        Ui.Run(Sub()
                   ' The timer runs on the UI thread while the start-up pumps messages, records
                   ' each visible notice and clicks OK, since the notice would otherwise wait for
                   ' a user.
                   Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
                   AddHandler t.Tick, Sub()
                                          For Each n As frmNotice In Application.OpenForms.OfType(Of frmNotice).Where(Function(x) x.Visible).ToList()
                                              seen.Add(n.Text & "|" & n.txtDate.Text & "|" & n.txtNote.Text)
                                              n.cmdOK.PerformClick()
                                          Next
                                      End Sub
                   t.Start()
                   Forms.frmMyChildren.Show()
                   Ui.Pump()
                   t.Stop()
               End Sub)
        ' Exactly one entry shows that the due alarm was noticed once, and that the future alarm
        ' raised none.
        Assert.Equal({"Notice|" & Today.AddDays(-1).ToShortDateString & "|Vitamins"}, seen)
        ' group_concat is an SQLite aggregate; only "Later" remains, so the acknowledged alarm was
        ' removed.
        Assert.Equal("Later", Db.Scalar("MyChildren", "SELECT group_concat(AlarmNote) FROM Alarm"))
    End Sub

    <Fact>
    Public Sub Print_ReadsTheChildsReminders()
        TwoChildren()
        Db.Exec("MyChildren", "INSERT INTO ToRemember (ChildNo, WhenToRember, Purpose, ToRemember) VALUES (1, '2024-06-01 00:00:00', 'Scan', 'Papers')")
        Ui.Run(Sub()
                   Dim main As frmMyChildren = Forms.frmMyChildren
                   main.Show()
                   Ui.Pump()
                   Dim p As frmPrint = Forms.frmPrint
                   ' txtChild holds the child number as text; SelectRemember reports whether that
                   ' child has reminders.
                   p.txtChild.Text = "1"
                   Assert.True(p.SelectRemember())
                   p.txtChild.Text = "2"
                   ' Child 2 has no reminders, so the selection returns False.
                   Assert.False(p.SelectRemember())
               End Sub)
    End Sub
End Class
