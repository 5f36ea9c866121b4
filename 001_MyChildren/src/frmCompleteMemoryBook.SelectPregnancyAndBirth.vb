' Loads one child's memory-book data from the OleDb databases into the form's DataSets and applies
' the form's colours, captions and front-page picture. Most Select functions share one pattern:
' they query a table for the child whose number is in txtChild, and only when rows come back do
' they fill dsLanguage2 with that section's captions for the language in m_FileExt, then return
' True. strSql and dsLanguage2 are shared by all of these functions, so each call overwrites the
' captions loaded by the one before. txtChild must hold a number before any Select call; LoadKids
' and cboChild_SelectedIndexChanged set it. Errors are caught and turned into False or a Debug
' line.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmCompleteMemoryBook
    Inherits System.Windows.Forms.Form


    Private Function SelectPram() As Boolean
        Try
            ' The child number is written into the SQL as a double-quoted literal. For example,
            ' txtChild "12" gives WHERE CLng(ChildNo) ="12". CLng throws on empty or non-numeric
            ' text; the Catch turns that into False. CLng also rounds, so "2.5" becomes 2 and
            ' "3.5" becomes 4.
            strSql = "SELECT * FROM FirstPram" & " WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsFirstPram = New DataSet
            ' Replaces dsFirstPram with a new DataSet, so a failed or empty query never leaves the
            ' previous child's rows in it.
            da.Fill(dsFirstPram, "FirstPram")

            ' The caption query runs only when the child has rows. A False result therefore leaves
            ' dsLanguage2 holding whatever an earlier Select loaded.
            If dsFirstPram.Tables("FirstPram").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFirstPram WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                ' OleDb binds "?" placeholders by position, not by name. Appending "" turns a
                ' Nothing m_FileExt into an empty string, so a value is always bound.
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")
                ' True means both the child rows and the caption table were filled. The caption
                ' query may still return no rows for this language; that is not checked here.
                SelectPram = True
            Else
                SelectPram = False
            End If

        Catch ex As Exception
            SelectPram = False
        End Try
    End Function

    Private Function SelectHospital() As Boolean

        Try
            ' Same pattern as SelectPram, using the Hospital table for the data and frmHospital
            ' for the captions.
            strSql = "SELECT * FROM Hospital WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsHospital = New DataSet
            da.Fill(dsHospital, "Hospital")

            If dsHospital.Tables("Hospital").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmHospital WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")


                SelectHospital = True
            Else
                SelectHospital = False
            End If

        Catch ex As Exception
            SelectHospital = False
        End Try
    End Function

    Public Function SelectBirthPictures() As Boolean
        Try
            strSql = "SELECT * FROM BirthPictures" & " WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            ' Birth pictures are read through ConKidPic, not ConKids, while the captions still
            ' come from ConKidLang.
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidPic)
            dsBirthPictures = New DataSet
            da.Fill(dsBirthPictures, "BirthPictures")

            If dsBirthPictures.Tables("BirthPictures").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")

                SelectBirthPictures = True
            Else
                SelectBirthPictures = False
            End If

        Catch ex As Exception
            SelectBirthPictures = False
        End Try
    End Function

    Public Function SelectBirth() As Boolean
        Try
            strSql = "SELECT * FROM Birth WHERE CLng(ChildNo) ="
            ' Same quoted-number filter as above, so a non-numeric txtChild ends in the Catch and
            ' returns False.
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBirth = New DataSet
            da.Fill(dsBirth, "Birth")

            If dsBirth.Tables("Birth").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBirth WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")

                SelectBirth = True
            Else
                SelectBirth = False
            End If

        Catch ex As Exception
            SelectBirth = False
        End Try
    End Function


    Private Function SelectBabtismPictures() As Boolean
        Try
            ' Unlike the other Select functions, this one loads no captions. dsLanguage2 stays as
            ' the previous call left it, and True depends only on the picture rows.
            strSql = "SELECT * FROM BaptismPictures" & " WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            ' Sorting by PictureName gives the rows in name order.
            strSql = strSql & " ORDER BY PictureName"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidPic)
            dsBaptismPictures = New DataSet
            da.Fill(dsBaptismPictures, "BaptismPictures")

            If dsBaptismPictures.Tables("BaptismPictures").Rows.Count > 0 Then
                SelectBabtismPictures = True
            Else
                SelectBabtismPictures = False
            End If

        Catch ex As Exception
            SelectBabtismPictures = False
        End Try
    End Function

    Public Function SelectBaptism() As Boolean
        Try
            strSql = "SELECT * FROM Baptism WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            ' Baptism rows are sorted by ChildName before the frmBaptism captions are fetched.
            strSql = strSql & " ORDER BY ChildName"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBaptism = New DataSet
            da.Fill(dsBaptism, "Baptism")

            If dsBaptism.Tables("Baptism").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmBaptism WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")

                SelectBaptism = True
            Else
                SelectBaptism = False
            End If

        Catch ex As Exception
            SelectBaptism = False
        End Try
    End Function

    Public Function SelectFathersNotesPregnancy() As Boolean
        Try
            ' Same pattern, reading FathersNotesPregnancy from ConKids and the
            ' frmFathersNotesPregnancy captions from ConKidLang.
            strSql = "SELECT * FROM FathersNotesPregnancy WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsFathersNotesPregnancy = New DataSet
            da.Fill(dsFathersNotesPregnancy, "FathersNotesPregnancy")

            If dsFathersNotesPregnancy.Tables("FathersNotesPregnancy").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmFathersNotesPregnancy WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")

                SelectFathersNotesPregnancy = True
            Else
                SelectFathersNotesPregnancy = False
            End If

        Catch ex As Exception
            SelectFathersNotesPregnancy = False
        End Try
    End Function

    Private Function SelectRemember() As Boolean
        Try
            strSql = "SELECT * FROM ToRemember WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            ' Rows come back in WhenToRember order; the column name is used exactly as spelled
            ' here.
            strSql = strSql & " ORDER BY WhenToRember"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsToRember = New DataSet
            da.Fill(dsToRember, "ToRemember")
            If dsToRember.Tables("ToRemember").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmRemember WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")
                SelectRemember = True
            Else
                SelectRemember = False
            End If

        Catch ex As Exception
            SelectRemember = False
        End Try


    End Function

    Private Function SelectAntenatalChild() As Boolean

        Try
            strSql = "SELECT * FROM AntenatalClasses WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)
            ' Antenatal class rows are sorted by AntenatalDate, and the captions come from
            ' frmAntenatal.
            strSql = strSql & " ORDER BY AntenatalDate"

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsAntenatalClasses = New DataSet
            da.Fill(dsAntenatalClasses, "AntenatalClasses")

            If dsAntenatalClasses.Tables("AntenatalClasses").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmAntenatal WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")

                SelectAntenatalChild = True
            Else
                SelectAntenatalChild = False
            End If

        Catch ex As Exception
            SelectAntenatalChild = False
        End Try
    End Function

    Private Function SelectNotes() As Boolean

        Try
            ' Same pattern as the others, loading PregnancyNotes into dsPregnancyNotes.
            strSql = "SELECT * FROM PregnancyNotes WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsPregnancyNotes = New DataSet
            da.Fill(dsPregnancyNotes, "PregnancyNotes")
            If dsPregnancyNotes.Tables("PregnancyNotes").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPregnancyNotes WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")
                SelectNotes = True
            Else
                SelectNotes = False
            End If

        Catch ex As Exception
            SelectNotes = False
        End Try

    End Function

    ''' <summary>
    ''' Fills cboChild with calling names and lstChild with the matching child numbers in the same
    ''' order. That lets an index in one list find the same child in the other, and
    ''' cboChild_SelectedIndexChanged depends on this.
    ''' </summary>
    Sub LoadKids()
        Try
            strSql = "SELECT * FROM Children ORDER BY ChildCallingName"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet
            da.Fill(ds, "Children")
            If ds.Tables("Children").Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables("Children").Rows.Count - 1
                    ' Items are added to whatever the lists already hold.
                    cboChild.Items.Add(ds.Tables("Children").Rows(i)("ChildCallingName").ToString)
                    ' The number is stored as a Long so the selection handler can turn it straight
                    ' back into txtChild text.
                    lstChild.Items.Add(CLng(ds.Tables("Children").Rows(i)("ChildNo")))
                Next i
            End If


            ' dsMyRec must already be filled. If MyRecord has no row, Rows(0) throws and the Catch
            ' only prints it. A blank ChildName leaves txtChild and cboChild unchanged.
            If dsMyRec.Tables("MyRecord").Rows(0)("ChildName").ToString <> "" Then
                ' ChildID becomes the child number used by every Select function's WHERE clause.
                txtChild.Text = CLng(dsMyRec.Tables("MyRecord").Rows(0)("ChildID"))
                cboChild.Text = dsMyRec.Tables("MyRecord").Rows(0)("ChildName").ToString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with a doubled space before WHERE that the SQL engine ignores.
    ''' </summary>
    Function SelectPregnancy() As Boolean
        Try
            strSql = "SELECT * FROM  IamPregnant "
            strSql = strSql & " WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsIamPregnant = New DataSet
            da.Fill(dsIamPregnant, "IamPregnant")
            If dsIamPregnant.Tables("IamPregnant").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmIamPregnant WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")
                SelectPregnancy = True
            Else
                SelectPregnancy = False
            End If

        Catch ex As Exception
            SelectPregnancy = False
        End Try
    End Function

    Private Function SelectPregnancyControl() As Boolean
        Try

            ' Same pattern, loading PregnancyControl data and frmPregnancyControl captions.
            strSql = "SELECT * FROM PregnancyControl WHERE CLng(ChildNo) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtChild.Text)) & Chr(34)

            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsPregnancyControl = New DataSet
            da.Fill(dsPregnancyControl, "PregnancyControl")
            If dsPregnancyControl.Tables("PregnancyControl").Rows.Count > 0 Then
                strSql = "SELECT * FROM frmPregnancyControl WHERE CStr(MyLanguage) ="
                strSql = strSql & "?"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                da.Fill(dsLanguage2, "Language2")
                SelectPregnancyControl = True
            Else
                SelectPregnancyControl = False
            End If

        Catch ex As Exception
            SelectPregnancyControl = False
        End Try
    End Function

    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged
        ' Keeping the two lists on the same index makes lstChild.SelectedItem the child number
        ' that belongs to the chosen name.
        lstChild.SelectedIndex = cboChild.SelectedIndex
        ' The Long is converted to text on assignment. This runs before the Try, so any error here
        ' is not caught in this method.
        txtChild.Text = CLng(lstChild.SelectedItem)
        Try

            ' The picture is shown only when SelectbookSetUp returns True and the first BookSetUp
            ' row has a non-empty FrontPagePicture.
            If SelectbookSetUp() Then
                If dsBookSetUp.Tables("BookSetUp").Rows(0)("FrontPagePicture").ToString <> "" Then
                    ' The field is taken to hold the raw image bytes; any other type makes the
                    ' assignment throw into the Catch.
                    Dim myImage() As Byte = dsBookSetUp.Tables("BookSetUp").Rows(0)("FrontPagePicture")
                    Dim disImage As Image
                    Dim nms As New MemoryStream(myImage)
                    ' An image made by Image.FromStream needs its stream to stay open for as long
                    ' as the image is used.
                    disImage = Image.FromStream(nms)
                    ' The current image is kept so it can be disposed only after the PictureBox
                    ' stops referring to it.
                    Dim oldImage As Image = picFrontPicture.Image
                    picFrontPicture.Image = disImage
                    ' The new Bitmap copies the pixels, so it does not depend on nms. This is why
                    ' the stream can be closed and disImage disposed straight afterwards.
                    Dim myBmp As New Bitmap(disImage)
                    nms.Close()
                    ' The Bitmap copied from that image replaces the image set just above, and
                    ' it is the one passed on for stretching.
                    picFrontPicture.Image = myBmp
                    disImage.Dispose()
                    ' The replaced image is disposed only after the control holds myBmp. Disposing
                    ' it earlier could leave the PictureBox painting a disposed image.
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    picFrontPicture.Refresh()
                    StretchSourcePictureFromPicture(myBmp, picFrontPicture)
                End If
            End If

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace, "frmCompletememoryBook - cboChild_SelectedIndexChanged")
        End Try

    End Sub
    ''' <summary>
    ''' Only the first FormSetUp row is used. With no rows the form keeps its designer colours.
    ''' </summary>
    Private Sub ShowColors()
        Try
            strSql = "SELECT * FROM FormSetUp"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
            Dim ds As New DataSet()
            da.Fill(ds, "FormSetUp")
            If ds.Tables("FormSetUp").Rows.Count > 0 Then
                With ds.Tables("FormSetUp").Rows(0)
                    ' The text-colour setting is read once and applied to all four labels.
                    Dim strFormBackColor As String = .Item("FormBackColor").ToString
                    Dim strFormTextForeColor As String = .Item("FormTextForeColor").ToString
                    Me.BackColor = SelectColors(strFormBackColor)
                    Label1.ForeColor = SelectColors(strFormTextForeColor)
                    Label2.ForeColor = SelectColors(strFormTextForeColor)
                    Label3.ForeColor = SelectColors(strFormTextForeColor)
                    Label4.ForeColor = SelectColors(strFormTextForeColor)
                    Frame1.ForeColor = SelectColors(.Item("FrameForegroundColor").ToString)
                    Frame1.BackColor = SelectColors(.Item("FrameBackgroundColor").ToString)
                    ' Appending "" keeps the argument a string even when the value is empty.
                    cmdStartPrint.ForeColor = SelectColors(.Item("ButtonForeColor").ToString & "")
                    ' The button shares the same Image object as frmMyChildren's picture box
                    ' rather than a copy of it.
                    cmdStartPrint.BackgroundImage = frmMyChildren.picButtonBackPicture.Image
                End With
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace, "frmCompletememoryBook - ShowColors")
        End Try
    End Sub

    ''' <summary>
    ''' Loads this form's own captions into dsLanguage, separate from the section captions the
    ''' Select functions put in dsLanguage2.
    ''' </summary>
    Private Sub ReadText()
        Try
            strSql = "SELECT * FROM frmCompleteMemoryBook WHERE CStr(MyLanguage) ="
            strSql = strSql & "?"
            Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
            da.SelectCommand.Parameters.AddWithValue("@MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")
            ' When m_FileExt matches no row, the query is repeated for the fixed language
            ' 'English'.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmCompleteMemoryBook WHERE CStr(MyLanguage) ="
                strSql = strSql & "'English'"

                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")

            End If
            ' If the English row is missing too, Rows(0) throws and the Catch only prints it,
            ' leaving the designer captions in place.
            With dsLanguage.Tables("Language").Rows(0)
                Me.Text = .Item("Form").ToString
                Label1.Text = .Item("label1").ToString
                Label2.Text = .Item("label2").ToString
                Label3.Text = .Item("label3").ToString
                Label4.Text = .Item("label4").ToString
                Frame1.Text = .Item("Frame1").ToString
                cmdStartPrint.Text = .Item("cmdStartPrint").ToString

            End With
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace, "frmCompletememoryBook - ReadText")
        End Try
    End Sub
End Class
