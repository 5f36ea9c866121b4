Imports System.IO
Imports System.Net
''' <summary>
''' Downloads a file from a URL to a local file and reports the size, the progress, the end
''' and any failure through its events.
''' </summary>
Public Class WebFileDownloader

    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event FileDownloadComplete()
    Public Event FileDownloadFailed(ByVal ex As Exception)

    Private mCurrentFile As String = String.Empty

    Public ReadOnly Property CurrentFile() As String
        Get
            Return mCurrentFile
        End Get
    End Property

    Public Function DownloadFileWithProgress(ByVal URL As String, ByVal Location As String) As Boolean
        Dim FS As FileStream = Nothing
        Try
            mCurrentFile = URL.Substring(URL.LastIndexOf("/"c) + 1)
            Dim wRemote As WebRequest = WebRequest.Create(URL)
            Using myWebResponse As WebResponse = wRemote.GetResponse
                ' ContentLength can be -1 when the server sends no length, and handlers receive
                ' that value as it is.
                RaiseEvent FileDownloadSizeObtained(myWebResponse.ContentLength)
                Using sChunks As Stream = myWebResponse.GetResponseStream
                    ' FileMode.Create overwrites an existing file. FS lives outside the Try so
                    ' that the Catch can close it.
                    FS = New FileStream(Location, FileMode.Create, FileAccess.Write)
                    Dim bBuffer(16383) As Byte
                    Dim iTotalBytesRead As Long = 0
                    Dim iBytesRead As Integer
                    Do
                        iBytesRead = sChunks.Read(bBuffer, 0, bBuffer.Length)
                        If iBytesRead = 0 Then Exit Do
                        FS.Write(bBuffer, 0, iBytesRead)
                        iTotalBytesRead += iBytesRead
                        ' Reports the running total, not the chunk size. Handlers run
                        ' synchronously on this thread, so slow handlers slow the copy.
                        RaiseEvent AmountDownloadedChanged(iTotalBytesRead)
                    Loop
                    FS.Close()
                    ' Clearing FS keeps the Catch from closing the stream a second time.
                    FS = Nothing
                End Using
            End Using
            RaiseEvent FileDownloadComplete()
            Return True
        Catch ex As Exception
            ' A partly written file stays on disk at Location.
            If FS IsNot Nothing Then FS.Close()
            RaiseEvent FileDownloadFailed(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' VB's / gives a Double, and "N" formats with the current culture's two decimals. For example,
    ''' 1536 gives "1.50 KB" and 1048576 gives "1.00 MB". Negative sizes such as -1 fall into the
    ''' bytes branch.
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        Try
            Const KB As Integer = 1024
            Const MB As Integer = KB * KB
            If Size < KB Then
                Return Size.ToString("D") & " bytes"
            ElseIf Size < MB Then
                Return (Size / KB).ToString("N") & " KB"
            Else
                Return (Size / MB).ToString("N") & " MB"
            End If
        Catch ex As Exception
            Return Size.ToString
        End Try
    End Function
End Class
