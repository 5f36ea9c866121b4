' Loads, for the child chosen on the form, the rows of one record kind (pictures, teeth, first
' pram or pregnancy) plus that kind's language captions, and keeps the print option controls
' consistent. Picking a child in cboChild puts its number in txtChild, which every Select function
' reads. Each Select function fills its own dataset and then replaces the shared dsLanguage, so
' the caller must use dsLanguage before calling another one. A False result means either no rows
' or an error. The option handlers set lngPrint and clear competing checks, acting only when a
' control becomes checked.
#Region " Imports "

Imports System.Drawing.Printing
Imports System.Data.OleDb
#End Region


Partial Public Class frmPrint
    Inherits System.Windows.Forms.Form

#Region " Globale Variabler "

    Private cPrint As New cPrintClass

    '>> Nye datasets til Pictures.
    Private WithEvents mPD As New Printing.PrintDocument

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because the handlers below read and set designer
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ' Pictures.
    Public Function SelectPicturesChild() As Boolean
        Try
            Dim myAdapt As OleDbDataAdapter

            ' The child number goes through CLng and back to text, so only a whole number reaches
            ' the quoted value: txtChild " 12" gives ...WHERE CLng(ChildNo) ="12" ORDER BY
            ' PictureName. Non-numeric text throws and ends in the Catch, returning False.
            strSql = "SELECT * FROM ChildPictures WHERE CLng(ChildNo) ="

            strSql &= """" & CStr(CLng(txtChild.Text)) & """"
            strSql &= " ORDER BY PictureName"
            myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKidPic)
            dsChildPictures = New DataSet()
            myAdapt.Fill(dsChildPictures, "ChildPictures")

            ' The language captions are loaded only when the child has at least one picture; with
            ' none, dsLanguage keeps whatever an earlier call left in it.
            If dsChildPictures.Tables("ChildPictures").Rows.Count > 0 Then
                '--Første billede findes.
                '-- nu finder vi sproget.
                strSql = "SELECT * FROM frmPictures WHERE CStr(MyLanguage) ="
                strSql &= "?"
                myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                ' Concatenating "" turns a Nothing m_FileExt into an empty string, so the
                ' parameter always has a value.
                myAdapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New DataSet()
                myAdapt.Fill(dsLanguage, "Language")
                Return True

            Else
                Return False
            End If
        Catch
            ' Any failure here returns False. If it happens during the language query,
            ' dsChildPictures has already been replaced.
            Return False
        End Try


    End Function

    '--'- Teeth
    Public Function SelectTeeth() As Boolean
        Try
            Dim myAdapt As OleDbDataAdapter

            ' Same steps as SelectPicturesChild, but the rows come from ConKids and the query has
            ' no ORDER BY.
            strSql = "SELECT * FROM Teeth WHERE CLng(ChildNo) ="

            strSql &= """" & CStr(CLng(txtChild.Text)) & """"

            myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsTeeth = New DataSet()
            myAdapt.Fill(dsTeeth, "Teeth")

            ' A child without teeth rows returns False without touching dsLanguage.
            If dsTeeth.Tables("Teeth").Rows.Count > 0 Then
                '-- nu finder vi sproget.
                strSql = "SELECT * FROM frmTeeth WHERE CStr(MyLanguage) ="
                strSql &= "?"
                myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myAdapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New DataSet()
                myAdapt.Fill(dsLanguage, "Language")
                Return True

            Else
                Return False
            End If


        Catch
            Return False
        End Try


    End Function

    '-- Giver første endehank og afslutning på den.
    Public Function SelectPram() As Boolean
        Try
            Dim myAdapt As OleDbDataAdapter

            ' Same two-step load for FirstPram: the child's rows first, then the frmFirstPram
            ' captions into the shared dsLanguage.
            strSql = "SELECT * FROM FirstPram WHERE CLng(ChildNo) ="

            strSql &= """" & CStr(CLng(txtChild.Text)) & """"
            myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsFirstPram = New DataSet()
            myAdapt.Fill(dsFirstPram, "FirstPram")

            If dsFirstPram.Tables("FirstPram").Rows.Count > 0 Then
                '-- nu finder vi sproget.
                strSql = "SELECT * FROM frmFirstPram WHERE CStr(MyLanguage) ="
                strSql &= "?"
                myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myAdapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New DataSet()
                myAdapt.Fill(dsLanguage, "Language")
                Return True

            Else
                Return False
            End If


        Catch
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Same pattern for IamPregnant; the extra spaces in the SQL text have no effect.
    ''' </summary>
    Public Function SelectPregnancy() As Boolean
        Try
            Dim myAdapt As OleDbDataAdapter

            strSql = "SELECT * FROM  IamPregnant  WHERE CLng(ChildNo) ="


            strSql &= """" & CStr(CLng(txtChild.Text)) & """"
            myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKids)
            dsIamPregnant = New DataSet()
            myAdapt.Fill(dsIamPregnant, "IamPregnant")

            If dsIamPregnant.Tables("IamPregnant").Rows.Count > 0 Then
                '-- nu finder vi sproget.
                strSql = "SELECT * FROM frmIamPregnant WHERE CStr(MyLanguage) ="
                strSql &= "?"
                myAdapt = New OleDbDataAdapter(strSql, MasterKid.ConKidLang)
                myAdapt.SelectCommand.Parameters.AddWithValue("@MyLanguage", MasterKid.m_FileExt & "")
                dsLanguage = New DataSet()
                myAdapt.Fill(dsLanguage, "Language")
                Return True

            Else
                Return False
            End If


        Catch
            Return False
        End Try


    End Function

    Private Sub cboChild_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChild.SelectedIndexChanged


        Try

            ' lstChild holds the child numbers at the same indexes as the names in cboChild, so
            ' both lists must be filled in the same order.
            lstChild.SelectedIndex = cboChild.SelectedIndex
            txtChild.Text = CStr(CLng(lstChild.SelectedItem))
            strChildName = cboChild.Text
            lngChildID = CLng(txtChild.Text)
            ' Builds a name fit for file and folder paths: "Søren Ås" becomes "Soeren_Aas".
            strChildName = Replace(strChildName, " ", "_")
            strChildName = Replace(strChildName, "ø", "oe")
            strChildName = Replace(strChildName, "æ", "ae")
            strChildName = Replace(strChildName, "å", "aa")

            strChildName = Replace(strChildName, "Ø", "Oe")
            strChildName = Replace(strChildName, "Æ", "Ae")
            strChildName = Replace(strChildName, "Å", "Aa")

            ' The web folder is the chosen child's, from its book (BookSetUp row).
            Dim drBook As DataRow = ChildBookSetUp()
            ' With no book row for the child, the web folder becomes empty rather than keeping the
            ' previous child's path.
            If drBook Is Nothing Then strHtmlFolderPath = "" Else strHtmlFolderPath = drBook.Item("HtmlFolderPath").ToString
        Catch ex As Exception
            ' Errors are only printed to the debug output. Fields set before the failing step,
            ' such as txtChild and lngChildID, keep their new values.
            Debug.Print(ex.Message & vbNewLine & ex.StackTrace)
        End Try


    End Sub


#Region " Print indstillinger "


    ''' <summary>
    ''' Checking PDF forces CheckBox2 on and CheckBox1 off; unchecking PDF changes nothing.
    ''' </summary>
    Private Sub chkPDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPDF.CheckedChanged
        If chkPDF.Checked = True Then
            CheckBox1.Checked = False
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' CheckBox3 clears the other three. Clearing chkPDF fires its handler, which does nothing
    ''' because it only acts when checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            chkPDF.Checked = False
        End If
    End Sub


#Region " Radiobutton markering "


    ''' <summary>
    ''' Selecting option 10 stores 10 in lngPrint and clears every listed button so only this one
    ''' stays selected. Each cleared button fires its own handler, but those handlers act only when
    ''' checked, so no loop follows.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked = True Then

            lngPrint = 10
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
            RadioButton36.Checked = False

            ' Pictures have no printer page: options 10 and 11 switch CheckBox1 off and force
            ' CheckBox2 on. The other section buttons enable CheckBox1 again.
            CheckBox1.Enabled = False
            CheckBox1.Checked = False
            CheckBox2.Checked = True


        End If

    End Sub



    ''' <summary>
    ''' Mirror of option 10: it stores 11 in lngPrint, clears the same buttons (with RadioButton10
    ''' instead of 11) and applies the same CheckBox1/CheckBox2 settings.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            lngPrint = 11
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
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
            RadioButton36.Checked = False
            CheckBox1.Enabled = False
            CheckBox1.Checked = False
            CheckBox2.Checked = True
        End If

    End Sub
#End Region

#End Region

End Class
