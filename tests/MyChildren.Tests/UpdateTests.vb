Imports System.Net
Imports System.Threading
Imports MyChildren

''' <summary>
''' Update Program: MyChildren_update.zip downloaded through WebFileDownloader from a local web
''' server (the UpdateAddress setting), the progress in the main window, and the hand-over to
''' UpdateExe, which starts MyChildren again.
''' </summary>
<Collection("Windows")>
Public Class UpdateTests

    ''' <summary>
    ''' One fixed port serves both the listener prefix and the UpdateAddress setting that the
    ''' program downloads from.
    ''' </summary>
    Private Const Address As String = "http://127.0.0.1:20601/"
    ''' <summary>
    ''' The archive's place in the program folder, where the download saves it and UpdateExe reads
    ''' it.
    ''' </summary>
    Private ReadOnly m_Zip As String = Path.Combine(Db.AppDir, "MyChildren_update.zip")
    ''' <summary>
    ''' xUnit makes a new class instance for each test, so the archive is built again for each one.
    ''' </summary>
    Private ReadOnly m_Data As Byte() = Archive()

    ''' <summary>An update archive of some 40 KB.</summary>
    Private Shared Function Archive() As Byte()
        Using ms As New MemoryStream
            Using zip As New IO.Compression.ZipArchive(ms, IO.Compression.ZipArchiveMode.Create)
                ' NoCompression keeps the stored entry at its full 40000 bytes. The values are i
                ' Mod 251, so they run 0 to 250 and repeat, with i = 251 giving 0 again.
                Using w As New BinaryWriter(zip.CreateEntry("upd_net.bin", IO.Compression.CompressionLevel.NoCompression).Open())
                    w.Write(Enumerable.Range(0, 40000).Select(Function(i) CByte(i Mod 251)).ToArray())
                End Using
            End Using
            ' ToArray comes after the ZipArchive's Using ends, because the archive writes its
            ' central directory only when it is disposed.
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>A web server on 127.0.0.1:20601 serving the files given; any other name gets 404.</summary>
    Private Class WebServer
        Implements IDisposable
        Private ReadOnly listener As New HttpListener

        Friend Sub New(ByVal files As Dictionary(Of String, Byte()))
            listener.Prefixes.Add(Address)
            listener.Start()
            Dim worker As New Thread(Sub()
                                         Try
                                             Do
                                                 ' GetContext blocks until a request comes. Dispose
                                                 ' closes the listener, which makes it throw, and the
                                                 ' empty Catch turns that into the end of the worker.
                                                 Dim c As HttpListenerContext = listener.GetContext()
                                                 ' "/MyChildren_update.zip" becomes
                                                 ' "MyChildren_update.zip", the key used in the files
                                                 ' dictionary.
                                                 Dim name As String = c.Request.Url.AbsolutePath.TrimStart("/"c)
                                                 If files.ContainsKey(name) Then
                                                     ' ContentLength64 is set before writing, so the
                                                     ' client knows the full length in advance; the test
                                                     ' expects the progress bar's Maximum to equal it.
                                                     c.Response.ContentLength64 = files(name).Length
                                                     c.Response.OutputStream.Write(files(name), 0, files(name).Length)
                                                 Else
                                                     ' Any name not in the dictionary gets 404, which the
                                                     ' download test expects to see inside a message box
                                                     ' text.
                                                     c.Response.StatusCode = 404
                                                 End If
                                                 c.Response.Close()
                                             Loop
                                         Catch
                                         End Try
                                     End Sub) With {.IsBackground = True}
            worker.Start()
            ' The program's setting is changed in memory for the whole test process, pointing it
            ' at this server.
            Global.MyChildren.My.MySettings.Default("UpdateAddress") = Address
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class

    ''' <summary>
    ''' Ends the processes of the program folder's exe that are still running 3 s after the
    ''' start (a failed start has ended by then), returning how many there were.
    ''' </summary>
    Private Shared Function EndStarted(ByVal exe As String) As Integer
        ' Waiting 3 s lets a start that failed end by itself, so only processes still alive are
        ' counted and ended.
        Thread.Sleep(3000)
        Dim n As Integer = 0
        ' Folders under /proc with all-digit names are process ids; each one's cmdline holds the
        ' command it was started with.
        For Each dir As String In Directory.GetDirectories("/proc").Where(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit))
            Dim cmd As String = ""
            Try
                ' A process may end, or its cmdline may not be readable, between listing and
                ' reading; cmd then stays empty and matches nothing.
                cmd = File.ReadAllText(Path.Combine(dir, "cmdline"))
            Catch
            End Try
            ' Matching the exe's full path in the program folder counts only processes started
            ' from this build.
            If cmd.Contains(Path.Combine(Db.AppDir, exe)) Then
                n += 1
                Try
                    Shell("kill " & Path.GetFileName(dir))
                Catch
                End Try
            End If
        Next
        Return n
    End Function

    Private Shared Function Main() As frmMyChildren
        Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
        f.Show()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub UpdateProgram_DownloadsTheArchiveAndHandsItToUpdateExe()
        Db.Fresh()
        File.Delete(m_Zip)
        Dim started As Integer
        Try
            ' EndStarted runs in Finally, so an UpdateExe started by the download is ended even
            ' when an assertion fails; the web server is already closed by then.
            Using New WebServer(New Dictionary(Of String, Byte()) From {{"MyChildren_update.zip", m_Data}})
                Ui.Run(Sub()
                           Dim f As frmMyChildren = Main()
                           ' The menu item opens frmUpdate as an MDI child of the main window;
                           ' Single also checks that exactly one opened.
                           f.ToolStripMenuItem3.PerformClick()
                           Dim upd As frmUpdate = f.MdiChildren.OfType(Of frmUpdate).Single()
                           Assert.False(upd.chkFromfrmMyChildren.Checked)
                           Assert.Equal(Db.Scalar("MyChildrenLang", "SELECT Text1 FROM frmUpdate WHERE MyLanguage='English'"), upd.Text1.Text)
                           upd.btnDownload.PerformClick()
                           Assert.Equal(m_Data.Length, f.ToolStripProgressBar1.Maximum)
                           ' Value equal to Maximum, both at the archive length, shows that every
                           ' byte was counted.
                           Assert.Equal(m_Data.Length, f.ToolStripProgressBar1.Value)
                           Assert.Contains("Download Finished!", Ui.Answered)
                           ' The main window is expected to be disposed once it hands the update
                           ' over to UpdateExe.
                           Assert.True(f.IsDisposed)
                       End Sub)
            End Using
        Finally
            started = EndStarted("UpdateExe.exe")
        End Try
        ' Exactly one UpdateExe process must have been started, and the saved file must equal the
        ' served bytes.
        Assert.Equal(1, started)
        Assert.Equal(m_Data, File.ReadAllBytes(m_Zip))
        File.Delete(m_Zip)
    End Sub

    <Fact>
    Public Sub UpdateProgram_AMissingArchiveFailsAndKeepsTheProgram()
        Db.Fresh()
        File.Delete(m_Zip)
        ' An empty dictionary makes the server answer every request with 404.
        Using New WebServer(New Dictionary(Of String, Byte()))
            Ui.Run(Sub()
                       Dim f As frmMyChildren = Main()
                       f.ToolStripMenuItem3.PerformClick()
                       f.MdiChildren.OfType(Of frmUpdate).Single().btnDownload.PerformClick()
                       Assert.Contains(Ui.Answered, Function(t) t.Contains("404"))
                       Assert.True(f.Visible)
                   End Sub)
        End Using
        Assert.False(File.Exists(m_Zip))
        ' A failed download must start no UpdateExe.
        Assert.Equal(0, EndStarted("UpdateExe.exe"))
    End Sub

    <Fact>
    Public Sub UpdateExe_StartsMyChildrenAgainAfterTheUpdate()
        File.Delete(m_Zip)
        ' One empty entry is enough for UpdateExe to extract something and carry on.
        Using archive As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(m_Zip, IO.Compression.ZipArchiveMode.Create)
            archive.CreateEntry("upd_again.txt")
        End Using
        Ui.Run(Sub()
                   Dim f As New UpdateExe.frmUpdateExe
                   f.Show()
                   f.cmdUpdate.PerformClick()
                   ' Pumping for 3.5 s lets the form's later steps run on this thread's loop; the
                   ' test expects them to end with the form disposed.
                   Ui.Pump(3500)
                   Assert.True(f.IsDisposed)
               End Sub)
        ' One MyChildren process must be running from the program folder; EndStarted also ends it.
        Assert.Equal(1, EndStarted("MyChildren.exe"))
        File.Delete(Path.Combine(Db.AppDir, "upd_again.txt"))
    End Sub

    <Fact>
    Public Sub FormatFileSize_GivesBytesKilobytesAndMegabytes()
        ' 1023 is below 1024 and stays in bytes; 1536 / 1024 = 1.5 KB and 3407872 / 1048576 = 3.25
        ' MB. The expected numbers use ToString("N") because that format depends on the culture.
        Assert.Equal("1023 bytes", WebFileDownloader.FormatFileSize(1023))
        Assert.Equal((1.5).ToString("N") & " KB", WebFileDownloader.FormatFileSize(1536))
        Assert.Equal((3.25).ToString("N") & " MB", WebFileDownloader.FormatFileSize(3407872))
    End Sub
End Class
