Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>A local SMTP sink on 127.0.0.2:25 that keeps the one mail it is sent.</summary>
Friend Class SmtpSink
    Private ReadOnly listener As New TcpListener(IPAddress.Parse("127.0.0.2"), 25)
    Private ReadOnly worker As Thread
    ''' <summary>
    ''' Collects the DATA lines of the one mail, each ended by a line feed; the worker thread writes
    ''' it and Received reads it.
    ''' </summary>
    Friend Mail As String = ""

    Friend Sub New()
        listener.Start()
        ' A background thread, so a sink that is never contacted does not keep the test process
        ' alive.
        worker = New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Serve()
        ' Accepts a single client and closes it when the exchange ends; later connections are not
        ' served.
        Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
            writer.WriteLine("220 sink")
            Dim line As String = reader.ReadLine()
            Do While line IsNot Nothing
                ' After DATA, every line up to the lone "." that ends the message is kept, and
                ' then one 250 reply is sent.
                If line.StartsWith("DATA", StringComparison.OrdinalIgnoreCase) Then
                    writer.WriteLine("354 go on")
                    line = reader.ReadLine()
                    Do While line <> "."
                        Mail &= line & vbLf
                        line = reader.ReadLine()
                    Loop
                    writer.WriteLine("250 kept")
                ElseIf line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase) Then
                    writer.WriteLine("221 bye")
                    Exit Do
                Else
                    ' Every other command, such as HELO, MAIL or RCPT, gets a plain 250 so the
                    ' client carries on.
                    writer.WriteLine("250 ok")
                End If
                line = reader.ReadLine()
            Loop
        End Using
        listener.Stop()
    End Sub

    Friend Function Received(Optional ByVal seconds As Integer = 10) As String
        ' Waits up to the given number of seconds for the exchange to end, then returns whatever
        ' has been kept, which is empty if nothing arrived.
        worker.Join(seconds * 1000)
        Return Mail
    End Function
End Class
