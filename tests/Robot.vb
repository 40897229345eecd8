''' <summary>
''' Works the windows that the program opens while a test runs. Each step waits on a timer tick
''' for its window and acts on it. A dialog left open, or a step whose window does not come,
''' for five seconds is noted in Failures and the windows are closed.
''' </summary>
Friend Class Robot
    Implements IDisposable

    Private ReadOnly steps As New Queue(Of Func(Of Boolean))
    Private posted As Boolean
    Private candidate As Form
    Private WithEvents ticker As New Timer With {.Interval = 20}
    Private waitingSince As Date = Now
    Friend ReadOnly Messages As New List(Of String)
    Friend ReadOnly Failures As New List(Of String)

    Friend Sub New()
        ticker.Start()
    End Sub

    ''' <summary>
    ''' Waits for a visible window of type T and acts on it from the message loop, so that a
    ''' dialog the act opens is worked by the next steps.
    ''' </summary>
    Friend Function OnWindow(Of T As Form)(act As Action(Of T)) As Robot
        Return Expect(Function(window) TypeOf window Is T, Sub(window) act(DirectCast(window, T)))
    End Function

    ''' <summary>
    ''' Waits for a message box, keeps its text and answers it.
    ''' </summary>
    Friend Function Answer(Optional result As DialogResult = DialogResult.OK) As Robot
        Return Expect(Function(window) window.GetType().Name = "MessageBoxForm",
                      Sub(box)
                          Messages.Add(MessageText(box))
                          box.DialogResult = result
                      End Sub)
    End Function

    Private Function Expect(match As Func(Of Form, Boolean), act As Action(Of Form)) As Robot
        steps.Enqueue(Function()
                          Dim window As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Enabled AndAlso match(f))
                          ' A window is acted on once a second tick still finds it, after the loop
                          ' of a dialog that has just closed has ended.
                          If window Is Nothing OrElse window IsNot candidate Then
                              candidate = window
                              Return False
                          End If
                          candidate = Nothing
                          posted = True
                          window.BeginInvoke(New Action(Sub()
                                                            posted = False
                                                            act(window)
                                                        End Sub))
                          Return True
                      End Function)
        Return Me
    End Function

    Private Shared Function MessageText(box As Form) As String
        Dim field As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field Is Nothing Then Return box.GetType().Name & ": " & box.Text
        Return CStr(field.GetValue(box))
    End Function

    Private Sub ticker_Tick(sender As Object, e As EventArgs) Handles ticker.Tick
        If Not posted AndAlso steps.Count > 0 AndAlso steps.Peek()() Then
            steps.Dequeue()
            waitingSince = Now
        End If
        Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If modal Is Nothing AndAlso steps.Count = 0 Then
            waitingSince = Now
        ElseIf Now - waitingSince > TimeSpan.FromSeconds(5) Then
            If steps.Count > 0 Then Failures.Add(steps.Count & " steps did not run")
            steps.Clear()
            If modal IsNot Nothing Then
                Failures.Add("window left open: " & MessageText(modal))
                modal.Close()
            Else
                Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(window) window.Close())
            End If
            waitingSince = Now
        End If
    End Sub

    ''' <summary>
    ''' Lets the program handle what is queued until every step has run.
    ''' </summary>
    Friend Sub Finish()
        Dim deadline As Date = Now.AddSeconds(10)
        While steps.Count > 0 AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Application.DoEvents()
        Assert.Empty(Failures)
        Assert.Empty(steps)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            window.Close()
        Next
    End Sub
End Class
