' Stand-in for Microsoft Outlook as reached through Microsoft.Office.Interop.Outlook (Outlook is
' not available on Linux/Mono). It is not Outlook: a mail item's Send writes the mail (To, Subject,
' Body) as a text file into an Outbox folder beside the exe. Only the members the program calls are
' here (frmWriteToMe.vb cmdSend_Click, early-bound, and MasterKid.SendOutlookMail, late-bound
' through Object). The enum values are Outlook's own numbers.
Option Strict On
Option Explicit On
Imports System
Imports Microsoft.VisualBasic

Namespace Global.Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlDefaultFolders
        olFolderSentMail = 5
    End Enum

    ''' <summary>The Outlook program. CreateObject("Outlook.Application") makes one through the ProgId.</summary>
    <System.Runtime.InteropServices.ProgId("Outlook.Application")>
    Public Class Application

        Public Sub New()
        End Sub

        ''' <summary>Only "MAPI" exists, as in Outlook.</summary>
        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            If Not String.Equals(Type, "MAPI", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("The only namespace is MAPI.", "Type")
            End If
            Return New [NameSpace]()
        End Function

        ''' <summary>A new, empty mail item; the stand-in makes no other kind of item.</summary>
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            If ItemType <> OlItemType.olMailItem Then
                Throw New NotSupportedException("The stand-in only makes mail items.")
            End If
            Return New MailItem()
        End Function
    End Class

    Public Class [NameSpace]

        Friend Sub New()
        End Sub

        ''' <summary>Nothing to log on to; the arguments are accepted and ignored.</summary>
        Public Sub Logon(Optional ByVal Profile As Object = Nothing, Optional ByVal Password As Object = Nothing,
                         Optional ByVal ShowDialog As Object = Nothing, Optional ByVal NewSession As Object = Nothing)
        End Sub

        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
            Return New MAPIFolder(FolderType)
        End Function
    End Class

    Public Class MAPIFolder
        Friend ReadOnly FolderType As OlDefaultFolders

        Friend Sub New(ByVal folderType As OlDefaultFolders)
            Me.FolderType = folderType
        End Sub
    End Class

    ''' <summary>A mail. Send writes it to Outbox\Mail_&lt;time&gt;.txt beside the exe.</summary>
    Public Class _MailItem
        Private m_To As String = ""
        Private m_Subject As String = ""
        Private m_Body As String = ""
        Private m_SaveSentMessageFolder As MAPIFolder

        Friend Sub New()
        End Sub

        Public Property [To]() As String
            Get
                Return m_To
            End Get
            Set(ByVal value As String)
                m_To = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return m_Subject
            End Get
            Set(ByVal value As String)
                m_Subject = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return m_Body
            End Get
            Set(ByVal value As String)
                m_Body = value
            End Set
        End Property

        ''' <summary>Kept but not used: the mail always goes to the Outbox folder beside the exe.</summary>
        Public Property SaveSentMessageFolder() As MAPIFolder
            Get
                Return m_SaveSentMessageFolder
            End Get
            Set(ByVal value As MAPIFolder)
                m_SaveSentMessageFolder = value
            End Set
        End Property

        Public Sub Send()
            Dim strFolder As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox")
            System.IO.Directory.CreateDirectory(strFolder)
            Dim strName As String = "Mail_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff")
            Dim strFile As String = System.IO.Path.Combine(strFolder, strName & ".txt")
            Dim intNo As Integer = 1
            Do While System.IO.File.Exists(strFile)
                intNo += 1
                strFile = System.IO.Path.Combine(strFolder, strName & "_" & intNo & ".txt")
            Loop
            Dim strMail As String = "To: " & m_To & vbCrLf &
                                    "Subject: " & m_Subject & vbCrLf &
                                    vbCrLf &
                                    m_Body & vbCrLf
            System.IO.File.WriteAllText(strFile, strMail, System.Text.Encoding.UTF8)
        End Sub
    End Class

    Public Class MailItem
        Inherits _MailItem

        Friend Sub New()
        End Sub
    End Class

End Namespace
