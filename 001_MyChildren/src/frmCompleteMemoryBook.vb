' Queries a child's memory-book data over OLE DB into class-level datasets and shows the book's
' front picture on the form. Me_Activate runs LoadMyRec, LoadKids, ReadText and ShowColors, then
' looks up the book setup for the child number in txtChild and draws its picture. Every query
' method overwrites the shared strSql and replaces its own dataset on each call. Errors are not
' raised: procedures print them to debug output, and functions return False.
Option Explicit On
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports System.Windows.forms.Application
Imports System.DirectoryServices.AccountManagement
Imports System.Diagnostics
Partial Public Class frmCompleteMemoryBook

    'Metod Definitions
    Dim strSql As String, strText As String, strName As String
    ''' <summary>
    ''' The Word objects below are not used by the methods here.
    ''' </summary>
    Dim Doc As Word.Document 'The document to insert the image in
    Dim intLine As Integer
    Dim oTable1 As Word.Table
    Dim oTable2 As Word.Table
    Dim oTable3 As Word.Table
    Dim oTable4 As Word.Table
    Dim Range As Microsoft.Office.Interop.Word.Range
    ''' <summary>
    ''' The heading and normal styles are held As Object, holding the Word style names as text.
    ''' </summary>
    Dim styleHeading0 As Object = "Heading 1"
    Dim styleHeading1 As Object = "Heading 2"
    Dim styleNormal As Object = "Normal"
    Dim strSourceFile As String, strDocumentName As String, strChildName As String
    Dim strHTMLDocument As String, strHtmlFolderPath As String
    Dim dsMyRec As DataSet, dsChildren As DataSet, dsBookSetUp As DataSet, dsIamPregnant As DataSet
    Dim dsPregnancyControl As DataSet, dsPregnancyNotes As DataSet, dsFathersNotesPregnancy As DataSet
    Dim dsAntenatalClasses As DataSet, dsToRember As DataSet, dsBirth As DataSet, dsBirthPictures As DataSet
    Dim dsHospital As DataSet, dsFirstPram As DataSet, dsWhenBorn As DataSet, dsFathersNotesBirth As DataSet
    Dim dsBaptism As DataSet, dsFathersNotesBaptism As DataSet, dsBaptismPictures As DataSet
    Dim dsWeightLength As DataSet, dsTeeth As DataSet, dsFirstTime As DataSet, dsFoodHabits As DataSet
    Dim dsHealthControlInfant As DataSet, dsVaccinationInfant As DataSet, dsIllnessInfant As DataSet
    Dim dsBooksToRememberInfant As DataSet, dsToysToRememberInfant As DataSet, dsFathersNotesInfancy As DataSet
    Dim dsInfancyPictures As DataSet, dsBirthDays As DataSet, dsBirthDayPictures As DataSet
    Dim dsHealthControlChild As DataSet, dsVaccinationChild As DataSet, dsIllnessChild As DataSet
    Dim dsBooksToRememberChild As DataSet, dsToysToRememberChild As DataSet, dsChildPictures As DataSet
    Dim dsFathersNotesChild As DataSet
    Dim dsLanguage As DataSet, dsLanguage2 As DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub LoadMyRec()
        'Initialize the the table
        Try
            ' Every column of MyRecord is loaded, with no filter by child.
            strSql = "SELECT * from MyRecord"
            Dim dataAdapter1 As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsMyRec = New DataSet
            dataAdapter1.Fill(dsMyRec, "MyRecord")
        Catch ex As Exception
            ' A failure is only printed, so dsMyRec may be an empty DataSet with no MyRecord
            ' table.
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    'This function selects book set by child
    Private Function SelectbookSetUp() As Boolean
        Try
            strSql = "SELECT * FROM BookSetUp WHERE CLng(ChildNo) ="
            ' The child number is put in double quotes, so txtChild "7" gives ...CLng(ChildNo)
            ' ="7". Text that CLng cannot convert throws, and the Catch below returns False.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dataAdapter1 As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsBookSetUp = New DataSet
            dataAdapter1.Fill(dsBookSetUp, "BookSetUp")
            'Initialize the BookSetUp Table
            If dsBookSetUp.Tables("BookSetUp").Rows.Count > 0 Then
                ' True means at least one setup row exists for the child, and callers read row 0.
                Return True
            End If
            Return False
        Catch
            Return False
        End Try
    End Function
    Private Sub Me_Activate()

        'This procedure will shows form for record manipulation
        Try
            LoadMyRec()
            LoadKids()
            ReadText()
            'Set color settings for screen appearence
            ShowColors()
            If SelectbookSetUp() Then
                ' A DBNull picture field gives an empty string from ToString, so a child with no
                ' front picture is skipped.
                If Not dsBookSetUp.Tables("BookSetUp").Rows(0)("FrontPagePicture").ToString = "" Then
                    Dim bytes() As Byte
                    ' The field is taken as raw image bytes and decoded through a MemoryStream.
                    bytes = dsBookSetUp.Tables("BookSetUp").Rows(0)("FrontPagePicture")
                    Dim im As Image
                    Dim ms As New System.IO.MemoryStream(bytes)
                    im = Bitmap.FromStream(ms)
                    picFrontPicture.Image = im
                    ' This bitmap, copied from that image, replaces the image assigned just
                    ' above as the picture that is shown and stretched.
                    Dim bmpImage As Bitmap = New System.Drawing.Bitmap(im)
                    ' The stream is closed and im disposed only after the copy in bmpImage exists,
                    ' so the picture box keeps an image that does not depend on either.
                    ms.Close()
                    picFrontPicture.Image = bmpImage
                    im.Dispose()
                    picFrontPicture.Refresh()
                    ' The copied bitmap is passed on together with the picture box that shows it.
                    StretchSourcePictureFromPicture(bmpImage, picFrontPicture)
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the child has notes. The language rows are loaded only in that case.
    ''' </summary>
    Public Function SelectFathersNotesChild() As Boolean
        'This function selects father's notes for a selected child by child No
        Try
            strSql = "SELECT * FROM FathersNotesChild WHERE CLng(ChildNo) ="
            ' Like the book-setup query, a non-numeric txtChild makes CLng throw, and the function
            ' returns False.
            strSql = strSql & """" & CLng(txtChild.Text) & """"
            Dim dataAdapter1 As New OleDb.OleDbDataAdapter(strSql, ConKids)
            dsFathersNotesChild = New DataSet
            dataAdapter1.Fill(dsFathersNotesChild, "FathersNotesChild")
            If dsFathersNotesChild.Tables("FathersNotesChild").Rows.Count > 0 Then
                'Initialize the table
                strSql = "SELECT * FROM frmFathersNotesChild WHERE CStr(MyLanguage) = ?"
                ' The language table comes from ConKidLang, not ConKids, and dataAdapter1 is
                ' reused for it.
                dataAdapter1 = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                ' Concatenating with "" turns a Nothing m_FileExt into an empty string, so the
                ' positional ? parameter always gets text.
                dataAdapter1.SelectCommand.Parameters.AddWithValue("MyLanguage", m_FileExt & "")
                dsLanguage2 = New DataSet
                dataAdapter1.Fill(dsLanguage2, "Language2")
                ' On a False return dsLanguage2 is not refreshed and keeps whatever an earlier
                ' call left in it.
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
End Class
