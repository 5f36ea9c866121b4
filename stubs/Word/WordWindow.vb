' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word), part 3: the window that
' Application.Visible = True shows in place of Word's. It is a plain form with a read-only text box
' holding the active document as text; a page break shows as a line of dashes.
Option Strict On
Option Explicit On
Imports System
Imports Microsoft.VisualBasic

Namespace Global.Microsoft.Office.Interop.Word

    Friend Class DocumentWindow
        Inherits System.Windows.Forms.Form

        Private ReadOnly txtDocument As New System.Windows.Forms.TextBox

        Friend Sub New()
            txtDocument.Multiline = True
            txtDocument.ReadOnly = True
            txtDocument.WordWrap = False
            txtDocument.ScrollBars = System.Windows.Forms.ScrollBars.Both
            txtDocument.Dock = System.Windows.Forms.DockStyle.Fill
            txtDocument.BackColor = System.Drawing.SystemColors.Window
            txtDocument.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0F)
            Me.ClientSize = New System.Drawing.Size(800, 600)
            Me.Controls.Add(txtDocument)
        End Sub

        Friend Sub ShowDocument(ByVal strCaption As String, ByVal strText As String)
            Me.Text = strCaption
            txtDocument.Text = strText.Replace(vbFormFeed, New String("-"c, 80))
        End Sub

        ''' <summary>The text shown, for tests.</summary>
        Friend ReadOnly Property DocumentText() As String
            Get
                Return txtDocument.Text
            End Get
        End Property
    End Class

End Namespace
