Imports System.Threading

''' <summary>
''' Runs a test's windows as the program runs them: on an STA thread with Windows Forms'
''' message loop, answering the message boxes that come up with their first button.
''' </summary>
Friend Module Ui

    ''' <summary>The texts of the message boxes answered since the last Run.</summary>
    Friend ReadOnly Answered As New List(Of String)

    Friend Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Answered.Clear()
        Dim t As New Thread(Sub()
                                Dim answerer As New System.Windows.Forms.Timer With {.Interval = 200}
                                AddHandler answerer.Tick, AddressOf AnswerMessageBoxes
                                answerer.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    answerer.Stop()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Lets the message loop run for a while, as a user waiting would.</summary>
    Friend Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Answered.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                Dim button As Button = f.Controls.OfType(Of Button).FirstOrDefault()
                If button IsNot Nothing Then button.PerformClick() Else f.Close()
            End If
        Next
    End Sub
End Module
