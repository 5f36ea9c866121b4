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
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The windows were still waiting after two minutes.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>The program's default form instances (My.Forms) on this thread.</summary>
    Friend Function Forms() As Global.MyChildren.My.MyProject.MyForms
        Return Global.MyChildren.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Raises a control's event through its On method, as Windows would (a click on a window
    ''' that Xvfb without a window manager never activates, a focus leaving a box).
    ''' </summary>
    Friend Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        c.GetType().GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Lets the message loop run for a while, as a user waiting would.</summary>
    Friend Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The timer of the last ChooseFile.</summary>
    Private chooser As System.Windows.Forms.Timer

    ''' <summary>
    ''' Answers the next showing of a file dialog (Mono's own dialog) with the names typed into
    ''' its file name box and Open, or with none and Cancel, clicking again until the dialog has gone.
    ''' </summary>
    Friend Sub ChooseFile(ByVal dialog As FileDialog, ByVal names As String)
        ' The last answer's timer would otherwise answer this showing too, before it sees its own dialog gone.
        chooser?.Stop()
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
        ' A click while Mono's dialog still makes the folder's picture thumbnails hangs it.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 500}
        chooser = t
        Dim clicked As Boolean = False
        ' Mono opens the dialog in the folder it last used, which may be gone or very large.
        If names <> "" Then dialog.InitialDirectory = Path.GetDirectoryName(names.Split(""""c).First(Function(n) n.Trim() <> ""))
        AddHandler t.Tick, Sub()
                               Dim open As Button = CType(field("openSaveButton"), Button)
                               If open Is Nothing OrElse open.FindForm() Is Nothing OrElse Not open.FindForm().Visible Then
                                   If clicked Then t.Stop()
                                   Return
                               End If
                               CType(field("fileNameComboBox"), ComboBox).Text = names
                               CType(field(If(names = "", "cancelButton", "openSaveButton")), Button).PerformClick()
                               clicked = True
                           End Sub
        t.Start()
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
