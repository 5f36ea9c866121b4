Imports System.IO.Compression

''' <summary>UpdateExe: lists the update archive, extracts it into the program folder, refuses an escaping entry.</summary>
<Collection("Windows")>
Public Class UpdateExeTests

    ''' <summary>
    ''' Without the trailing slash, Path.GetDirectoryName gives the parent of the program folder:
    ''' for "/app/bin/" it would give "/app/bin", but for "/app/bin" it gives "/app", where an
    ''' escaping entry would land.
    ''' </summary>
    Private ReadOnly m_Dir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    ''' <summary>
    ''' Each entry's text is "update " plus its own name, so an extracted file shows which entry it
    ''' came from. ZipArchiveMode.Create makes a new file and fails if one already exists.
    ''' </summary>
    Private Sub MakeZip(ByVal ParamArray names() As String)
        Using archive As ZipArchive = ZipFile.Open(Path.Combine(m_Dir, "MyChildren_update.zip"), ZipArchiveMode.Create)
            For Each name As String In names
                Using w As New StreamWriter(archive.CreateEntry(name).Open())
                    w.Write("update " & name)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Update_ListsAndExtractsTheArchive()
        ' The old archive is deleted first because MakeZip's Create mode will not overwrite it.
        File.Delete(Path.Combine(m_Dir, "MyChildren_update.zip"))
        MakeZip("upd_a.txt", "upd_sub/upd_b.txt")
        Ui.Run(Sub()
                   Dim f As New UpdateExe.frmUpdateExe
                   f.Show()
                   Assert.Equal({"upd_a.txt", "upd_sub/upd_b.txt"}, f.List1.Items.Cast(Of String).ToArray())
                   f.cmdUpdate.PerformClick()
                   ' The form's timer is stopped straight after the click, so nothing it does on a
                   ' tick can run while the checks read the folder.
                   f.Timer1.Stop()
                   Assert.True(f.Label2.Visible)
                   Assert.Equal("update upd_sub/upd_b.txt", File.ReadAllText(Path.Combine(m_Dir, "upd_sub", "upd_b.txt")))
                   ' A finished update removes the archive it extracted.
                   Assert.False(File.Exists(Path.Combine(m_Dir, "MyChildren_update.zip")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Update_RefusesAnEntryOutsideTheProgramFolder()
        File.Delete(Path.Combine(m_Dir, "MyChildren_update.zip"))
        ' "../upd_evil.txt" resolves to the parent of the program folder. It comes after a
        ' harmless entry, and that entry must not be written either, so the whole archive is
        ' refused before anything is extracted.
        MakeZip("upd_ok.txt", "../upd_evil.txt")
        Ui.Run(Sub()
                   Dim f As New UpdateExe.frmUpdateExe
                   f.Show()
                   f.cmdUpdate.PerformClick()
                   Assert.Contains(Ui.Answered, Function(t) t.Contains("Invalid entry path"))
                   Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(m_Dir), "upd_evil.txt")))
                   Assert.False(File.Exists(Path.Combine(m_Dir, "upd_ok.txt")))
               End Sub)
    End Sub
End Class
