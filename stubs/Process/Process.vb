' Stand-in for System.Diagnostics.Process, for the members the program calls (New, StartInfo,
' Start, Shared Start). Mono 6.8 does not hand a document or a web address to the desktop's
' opener as Windows' shell does, so such a target is handed to xdg-open (Debian's xdg-utils); an
' .exe is started by the framework's own Process.

Namespace Global.System.Diagnostics

    Public Class Process

        ' The framework's Process, which this class stands in front of.
        Private Shared ReadOnly Real As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Property StartInfo As New ProcessStartInfo

        Public Function Start() As Boolean
            Dim info As ProcessStartInfo = StartInfo
            Dim target As String = info.FileName
            If IO.Path.GetExtension(target).ToLower <> ".exe" Then
                info = New ProcessStartInfo("xdg-open", """" & target.Replace("\"c, "/"c) & """") With {.UseShellExecute = False}
            End If
            Return Real.GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {info}) IsNot Nothing
        End Function

        Public Shared Function Start(ByVal fileName As String) As Process
            Dim p As New Process
            p.StartInfo.FileName = fileName
            p.Start()
            Return p
        End Function
    End Class
End Namespace
