''' <summary>
''' First names and what they mean: the Baptism menu's Names item. The names browser is
''' frmAllNameExplanation, so this window opens it beside the others and closes once shown.
''' </summary>
Public Class frmNames

	Private Sub frmNames_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Shown
		Try
			Dim frm As New frmAllNameExplanation
			frm.MdiParent = Me.MdiParent
			frm.Show()
		Catch ex As System.Exception
			System.Diagnostics.Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
		Me.Close()
	End Sub

End Class
