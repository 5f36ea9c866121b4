Imports System.Net

Partial Public Class frmCompleteMemoryBook

    ''' <summary>
    ''' Uploads m_Path &amp; "\" &amp; strFileName into the chosen child's BookSetUp FTP folder with
    ''' its user and password, after deleting the remote copy. Failures are only printed.
    ''' </summary>
    Private Sub UploadFTPFile(ByVal strFileName As String)

        Try
            Call CheckIfFileExist(strFileName)

            Dim objFtp As FtpWebRequest
            objFtp = FtpWebRequest.Create(dsBookSetUp.Tables("BookSetUp").Rows(0).Item("FtpFolderPath").ToString & strFileName)
            objFtp.Credentials = New NetworkCredential( _
                    dsBookSetUp.Tables("BookSetUp").Rows(0).Item("UserName").ToString, _
                    dsBookSetUp.Tables("BookSetUp").Rows(0).Item("PassWord").ToString)
            objFtp.KeepAlive = False
            objFtp.Proxy = Nothing
            objFtp.Method = WebRequestMethods.Ftp.UploadFile
            objFtp.UseBinary = True

            Dim arrFile() As Byte = System.IO.File.ReadAllBytes(m_Path & "\" & strFileName)
            Using objStream As System.IO.Stream = objFtp.GetRequestStream
                objStream.Write(arrFile, 0, arrFile.Length)
            End Using

        Catch ex As Exception
            Debug.Print(ex.Message & vbCrLf & ex.StackTrace & " - frmCompleteMemoryBook: UploadFTPFile")
        End Try

    End Sub

End Class
