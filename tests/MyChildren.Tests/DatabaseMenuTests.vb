Imports System.Reflection
Imports MyChildren

''' <summary>The Database menu: Children, Dimensions, Midwife, Horoscope, Internet Addresses, Compact / back-Up.</summary>
<Collection("Windows")>
Public Class DatabaseMenuTests

    Private Shared Function OpenMain() As frmMyChildren
        Db.Exec("MyChildren", "UPDATE MyRecord SET DateInstalled = ?", Today.ToString("yyyy-MM-dd HH:mm:ss"))
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Global.MyChildren.My.MyProject.Forms.frmRegister.Close()
        Return f
    End Function

    ''' <summary>The child window of type T that a menu opened.</summary>
    Private Shared Function Child(Of T As Form)(ByVal main As frmMyChildren) As T
        Ui.Pump()
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its On... method.</summary>
    Friend Shared Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    <Fact>
    Public Sub Children_AddRenameReopenAndDelete()
        Db.Fresh()
        Ui.Run(Sub()
                   Dim main As frmMyChildren = OpenMain()
                   main.mnuChildren.PerformClick()
                   Dim kids As frmKids = Child(Of frmKids)(main)
                   kids.cmdNew.PerformClick()
                   kids.Text1.Text = "Emma"
                   Raise(kids.Text1, "LostFocus")
                   Assert.Equal("Emma", kids.List1.SelectedItem)
                   kids.Text1.Text = "Emmy"
                   kids.Close()
                   main.mnuChildren.PerformClick()
                   kids = Child(Of frmKids)(main)
                   Assert.Equal({"Emmy"}, kids.List1.Items.Cast(Of String).ToArray)
                   kids.List1.SelectedIndex = 0
                   kids.cmdDelete.PerformClick()
                   Assert.Empty(kids.List1.Items)
               End Sub)
        Assert.Equal(0L, Db.Scalar("MyChildren", "SELECT COUNT(*) FROM Children"))
    End Sub
End Class
