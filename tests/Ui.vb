Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the tests' window work on one STA thread with its own message loop, since the program's
''' default form instances belong to the thread that made them. Modal dialogs and message boxes
''' that open meanwhile are answered, in order, by the answers queued with Expect.
''' </summary>
Friend NotInheritable Class Ui

    Private Shared ReadOnly Host As Control = StartThread()
    Private Shared ReadOnly Answers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly Answered As New HashSet(Of Form)
    Private Shared ReadOnly Failures As New List(Of Exception)

    ''' <summary>The text of every message box answered, in order.</summary>
    Friend Shared ReadOnly Messages As New List(Of String)

    Private Shared Function StartThread() As Control
        Dim ready As New ManualResetEventSlim()
        Dim made As Control = Nothing
        Dim thread As New Thread(
            Sub()
                AddHandler Application.ThreadException, Sub(sender, e) Failures.Add(e.Exception)
                made = New Control()
                Dim handle As IntPtr = made.Handle
                Dim answerTimer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler answerTimer.Tick, AddressOf AnswerOpenDialog
                answerTimer.Start()
                ready.Set()
                ' The program's exit ends the message loop; the next test needs it again.
                Do
                    Application.Run()
                Loop
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.Wait()
        Return made
    End Function

    ''' <summary>
    ''' Runs action on the UI thread, then fails with the first exception that it or any event
    ''' handler raised, or with any dialog that opened without an answer.
    ''' </summary>
    Friend Shared Sub Run(ByVal action As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Host.Invoke(New MethodInvoker(
            Sub()
                Answers.Clear()
                Answered.Clear()
                Messages.Clear()
                Failures.Clear()
                Try
                    action()
                    If Failures.Count = 0 AndAlso Answers.Count > 0 Then
                        Failures.Add(New InvalidOperationException(Answers.Count & " expected dialog(s) did not open."))
                    End If
                    If Failures.Count > 0 Then failure = ExceptionDispatchInfo.Capture(Failures(0))
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub))
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Queues answers for the next modal windows, one each, in the order they open.
    ''' </summary>
    Friend Shared Sub Expect(ByVal ParamArray answers As Action(Of Form)())
        For Each answer As Action(Of Form) In answers
            Ui.Answers.Enqueue(answer)
        Next
    End Sub

    ''' <summary>An answer that closes a message box with the given button.</summary>
    Friend Shared Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(box)
                   Messages.Add(MessageText(box))
                   box.DialogResult = result
               End Sub
    End Function

    Friend Shared Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or
                                           Reflection.BindingFlags.NonPublic).GetValue(box))
    End Function

    Private Shared Sub AnswerOpenDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' A dialog that closed may open again, as the same default instance.
        Answered.RemoveWhere(Function(answeredForm) Not answeredForm.Visible)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.Visible AndAlso open.Modal AndAlso Answered.Add(open) Then
                If Answers.Count = 0 Then
                    Dim text As String = open.Text
                    If open.GetType().Name = "MessageBoxForm" Then text = MessageText(open)
                    Failures.Add(New InvalidOperationException("Unexpected dialog: " & text))
                    open.DialogResult = DialogResult.Cancel
                Else
                    Try
                        Answers.Dequeue()(open)
                    Catch ex As Exception
                        Failures.Add(ex)
                        open.DialogResult = DialogResult.Cancel
                    End Try
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Pumps messages until condition holds, failing after the given seconds.</summary>
    Friend Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("The condition did not come true.")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Raises one of a control's events as the user's mouse or keyboard would, through its
    ''' protected On... method, e.g. Raise(list, "OnItemActivate", EventArgs.Empty).
    ''' </summary>
    Friend Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic,
                                   Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Delivers a key press to a control as its window would get it, so that the form sees it first
    ''' when it previews keys.
    ''' </summary>
    Friend Shared Sub PressKey(ByVal target As Control, ByVal key As Keys)
        Dim message As Message = Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(target, {message})
    End Sub

    ''' <summary>Pumps messages for the given time.</summary>
    Friend Shared Sub Pump(ByVal milliseconds As Integer)
        Dim deadline As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < deadline
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

End Class
