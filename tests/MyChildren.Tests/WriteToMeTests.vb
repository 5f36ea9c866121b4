Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports MyChildren

''' <summary>Write Mail To the maker (frmWriteToMe): over SMTP, with the Supplier's server as fallback, or through Outlook.</summary>
<Collection("Windows")>
Public Class WriteToMeTests

    ''' <summary>A local SMTP sink on 127.0.0.16:25 that keeps the one mail it is sent.</summary>
    Private Class Sink
        Implements IDisposable
        Private ReadOnly listener As New TcpListener(IPAddress.Parse("127.0.0.16"), 25)
        Private ReadOnly worker As Thread
        ''' <summary>
        ''' Written only by the worker thread and read by Received after joining it.
        ''' </summary>
        Private Mail As String = ""

        Friend Sub New()
            listener.Start()
            ' Serves one client with a minimal SMTP dialogue: 220 on connect and 250 for every
            ' command. DATA gets 354, then the lines up to "." are collected, and QUIT gets 221.
            worker = New Thread(Sub()
                                    Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                                        Dim reader As New StreamReader(stream)
                                        Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                        writer.WriteLine("220 sink")
                                        Dim line As String = reader.ReadLine()
                                        Do While line IsNot Nothing AndAlso Not line.StartsWith("QUIT")
                                            If line.StartsWith("DATA") Then
                                                writer.WriteLine("354 go on")
                                                line = reader.ReadLine()
                                                Do While line <> "."
                                                    ' Lines are stored joined by a line feed, so the
                                                    ' tests can search the headers and body as one
                                                    ' string.
                                                    Mail &= line & vbLf
                                                    line = reader.ReadLine()
                                                Loop
                                            End If
                                            writer.WriteLine("250 ok")
                                            line = reader.ReadLine()
                                        Loop
                                        writer.WriteLine("221 bye")
                                    End Using
                                    ' The listener stops after the first session, so the sink
                                    ' keeps only one mail.
                                    listener.Stop()
                                End Sub) With {.IsBackground = True}
            worker.Start()
        End Sub

        Friend Function Received() As String
            ' Waits up to 10 s for the session to end, then returns what was collected, which is
            ' empty if no mail came.
            worker.Join(10000)
            Return Mail
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the listener too when no client ever connected.
            listener.Stop()
        End Sub
    End Class

    ''' <summary>Opens Write Mail from the Files menu, types the text and presses Send.</summary>
    Private Shared Sub SendFromTheMenu(ByVal text As String)
        Ui.Run(Sub()
                   Dim f As frmMyChildren = Global.MyChildren.My.MyProject.Forms.frmMyChildren
                   f.Show()
                   Ui.Pump()
                   ' This menu item opens frmWriteToMe. The test reaches it as the default
                   ' instance, types the body and presses Send. Success is judged by the "Mail
                   ' Send !" message box that Ui answered.
                   f.ToolStripMenuItem4.PerformClick()
                   Dim mail As frmWriteToMe = Global.MyChildren.My.MyProject.Forms.frmWriteToMe
                   mail.txtBody.Text = text
                   mail.cmdSend.PerformClick()
                   Assert.Contains("Mail Send !", Ui.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteMail_GoesThroughTheSmtpServerOfMyRecord()
        Db.Fresh()
        ' SMPTServerName is the column's name as spelled in the table; pointing it at the sink's
        ' address sends the mail there.
        Db.Exec("MyChildren", "UPDATE MyRecord SET SMPTServerName = '127.0.0.16', EMail = 'kari@example.org'")
        Dim text As String
        Using sink As New Sink
            SendFromTheMenu("Please add a page for grandparents.")
            ' Received is called after Ui.Run has returned, when sending is already over.
            text = sink.Received()
        End Using
        Assert.Contains("From: kari@example.org", text)
        Assert.Contains("To: mail@ralvarix.example", text)
        Assert.Contains("Please add a page for grandparents.", text)
    End Sub

    <Fact>
    Public Sub WriteMail_WithNoServerSetUsesTheSuppliersServer()
        Db.Fresh()
        Db.Exec("MyChildren", "UPDATE MyRecord SET SMPTServerName = '', EMail = 'kari@example.org'")
        ' With the record's server empty, the Supplier's server is the only one pointed at the
        ' sink.
        Db.Exec("MyChildren", "UPDATE Supplier SET SupplierSMTPServer = '127.0.0.16'")
        Using sink As New Sink
            SendFromTheMenu("Sent through the supplier.")
            Assert.Contains("Sent through the supplier.", sink.Received())
        End Using
    End Sub

    <Fact>
    Public Sub WriteMail_WithOutlookGoesToTheOutbox()
        Db.Fresh()
        Db.Exec("MyChildren", "UPDATE MyRecord SET UseOutlook = 1")
        Dim outbox As String = Path.Combine(Db.AppDir, "Outbox")
        ' The Outbox is cleared first so that Single finds only the file this send writes; it
        ' fails on none or more than one.
        If Directory.Exists(outbox) Then Directory.Delete(outbox, True)
        SendFromTheMenu("Sent through Outlook.")
        Dim text As String = File.ReadAllText(Directory.GetFiles(outbox).Single())
        Assert.Contains("To: mail@ralvarix.example", text)
        Assert.Contains("Sent through Outlook.", text)
    End Sub
End Class
