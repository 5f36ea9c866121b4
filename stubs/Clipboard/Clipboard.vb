' Stand-in for the picture side of My.Computer.Clipboard. Mono's X11 clipboard takes a picture
' (SetImage, and ContainsImage is True afterwards) but cannot hand it back: GetImage returns
' Nothing. The program's copy and paste of pictures go through here: SetImage puts the picture on
' the system clipboard and keeps it, and GetImage gives the kept picture back while the system
' clipboard still reports an image but returns none. Everything else goes to the system clipboard
' unchanged. Only the members the program calls: Clear, ContainsImage, GetImage, SetImage,
' ContainsText, GetText, SetText.
Option Strict On
Option Explicit On

Imports System.Drawing

Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly m_Clipboard As New ClipboardStandIn

        ''' <summary>Shadows Computer.Clipboard for the program's code.</summary>
        Public Shadows ReadOnly Property Clipboard As ClipboardStandIn
            Get
                Return m_Clipboard
            End Get
        End Property
    End Class

    Friend NotInheritable Class ClipboardStandIn
        Private m_Image As Image

        Public Sub Clear()
            System.Windows.Forms.Clipboard.Clear()
            m_Image = Nothing
        End Sub

        Public Sub SetImage(ByVal image As Image)
            System.Windows.Forms.Clipboard.SetImage(image)
            m_Image = New Bitmap(image)
        End Sub

        Public Function ContainsImage() As Boolean
            Return System.Windows.Forms.Clipboard.ContainsImage()
        End Function

        Public Function GetImage() As Image
            Dim image As Image = System.Windows.Forms.Clipboard.GetImage()
            If image Is Nothing AndAlso m_Image IsNot Nothing AndAlso ContainsImage() Then image = New Bitmap(m_Image)
            Return image
        End Function

        Public Function ContainsText() As Boolean
            Return System.Windows.Forms.Clipboard.ContainsText()
        End Function

        Public Function GetText() As String
            Return System.Windows.Forms.Clipboard.GetText()
        End Function

        Public Sub SetText(ByVal text As String)
            System.Windows.Forms.Clipboard.SetText(text)
        End Sub
    End Class
End Namespace
