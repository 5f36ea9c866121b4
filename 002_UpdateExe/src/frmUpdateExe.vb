Imports Ionic.Zip
Imports System.IO

Public Class frmUpdateExe
    ''' <summary>
    ''' Application folder, set in Load and then used by the update click and the timer to find the
    ''' archive and the program to launch.
    ''' </summary>
    Private m_Path As String

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            'first un-zip the re-downloaded zip file
            Dim zip_path As String = m_Path & "\MyChildren_update.zip"
            Dim zip_extract_path As String = m_Path


            Using zip As ZipFile = ZipFile.Read(zip_path)
                For Each entry As ZipEntry In zip.Entries
                    ' Every entry is checked before any extraction starts, so one entry that
                    ' resolves outside the folder throws and nothing from the archive is written.
                    If Not IsInsideFolder(zip_extract_path, entry.FileName) Then
                        Throw New InvalidDataException("Invalid entry path in update archive: " & entry.FileName)
                    End If
                Next
                For entry_index As Integer = 0 To zip.Count
                    zip.ExtractAll(zip_extract_path, ExtractExistingFileAction.OverwriteSilently)
                Next
            End Using

            ' Reached only when the check and extraction finished without an exception.
            cmdUpdate.Enabled = False

            'now kill the zip file
            If System.IO.File.Exists(m_Path & "\MyChildren_update.zip") = True Then
                Kill(m_Path & "\MyChildren_update.zip")
            End If

            Label2.Visible = True
            ' The timer's tick does the launch, so the restart happens only after the label has
            ' been shown.
            Timer1.Enabled = True
        Catch ex As Exception
            Beep()
            MsgBox("Error: " & ex.Message)
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            ' After any failure the form closes without starting the timer, so nothing is
            ' launched.
            Close()
        End Try
    End Sub

    Private Shared Function IsInsideFolder(ByVal base_path As String, ByVal entry_name As String) As Boolean
        ' A trailing separator is forced so a sibling folder cannot match by prefix; with base
        ' C:\App this gives C:\App\, and C:\App2\x.exe does not start with it.
        Dim base_full As String = Path.GetFullPath(base_path).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        ' GetFullPath resolves ".." segments, so with base C:\App the entry ..\x.exe becomes
        ' C:\x.exe and fails the test.
        Dim target_full As String = Path.GetFullPath(Path.Combine(base_path, entry_name))
        Return target_full.StartsWith(base_full, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub frmUpdateExe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load runs before the button can be clicked, so m_Path is set before the other
            ' handlers read it.
            m_Path = My.Application.Info.DirectoryPath
            'open up the zip file to see all the entries
            Dim zip_path As String = m_Path & "\MyChildren_update.zip"
            Using zip As ZipFile = ZipFile.Read(zip_path)
                'list them for the user
                For Each entry As ZipEntry In zip.Entries
                    List1.Items.Add(entry.FileName)
                Next
            End Using
        Catch ex As Exception
            Beep()
            MsgBox(ex.Message)
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Close()
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'launch myChildren
        Try
            Dim myChildren_path As String = Path.Combine(m_Path, "MyChildren.exe")

            Dim zProcess As New Process
            With zProcess
                .StartInfo.FileName = myChildren_path
                .Start()
            End With
            Close()

        Catch ex As Exception
            ' Stops the timer so it does not tick again and retry the launch while the error is
            ' shown.
            Timer1.Enabled = False
            Beep()
            MsgBox("Error: " & ex.Message)
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
            Close()
        End Try
    End Sub
End Class
