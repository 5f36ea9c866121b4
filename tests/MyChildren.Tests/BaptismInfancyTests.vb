Imports MyChildren

''' <summary>The Baptism and Infancy menus: names, christening, fathers notes, weight and height,
''' teeth, first times, food habits, health, books and toys.</summary>
<Collection("Windows")>
Public Class BaptismInfancyTests

    Private Shared Function Main() As frmMyChildren
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Ui.Pump()
        Return Global.MyChildren.My.MyProject.Forms.frmMyChildren.MdiChildren.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub Names_AnExplanationIsSavedAndShownAgain()
        Db.Fresh()
        Db.Exec("MyChildrenLang", "INSERT INTO KidNames (FirstName) VALUES ('Zoe')")
        Ui.Run(Sub()
                   Main().mnuBapNames.PerformClick()
                   Dim f As frmAllNameExplanation = Open(Of frmAllNameExplanation)()
                   Assert.Empty(f.MdiParent.MdiChildren.OfType(Of frmNames))
                   f.List1.SelectedItem = "Emma"
                   Assert.StartsWith("From the Germanic", f.txtExplanation.Text)
                   f.txtExplanation.Text = "Whole."
                   f.List1.SelectedItem = "Zoe"
                   Assert.False(f.txtExplanation.Visible)
                   f.cmdNewExplanation.PerformClick()
                   f.txtExplanation.Text = "Life."
                   f.List1.SelectedItem = "Emma"
                   Assert.Equal("Whole.", f.txtExplanation.Text)
                   f.List1.SelectedItem = "Zoe"
                   Assert.Equal("Life.", f.txtExplanation.Text)
                   f.List1.SelectedItem = "Anna"
                   f.cmdDeleteExplanation.PerformClick()
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildrenLang", "SELECT COUNT(*) FROM NamesExplanation WHERE FirstName='Anna'"))
        Assert.Equal("Whole.", Db.Scalar("MyChildrenLang", "SELECT NameExplanation FROM NamesExplanation WHERE FirstName='Emma'"))
        Assert.Equal(8L, Db.Scalar("MyChildrenLang", "SELECT RecordId FROM NamesExplanation WHERE FirstName='Zoe'"))
    End Sub
End Class
