''' <summary>
''' Answers the modal windows (file dialogs and message boxes) that an action opens, the way a user
''' would, so that no test waits on a window.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs the action and gives each modal window it opens the next reply in turn: OK presses the
    ''' window's accept button where it has one, any other reply closes it with that result.
    ''' Returns the captions of the windows answered.
    ''' </summary>
    Function Answer(action As Action, ParamArray replies As DialogResult()) As List(Of String)
        Dim captions As New List(Of String)
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If top Is Nothing OrElse top Is answered OrElse captions.Count >= replies.Length Then Return
                Dim reply = replies(captions.Count)
                captions.Add(top.Text)
                answered = top
                If reply = DialogResult.OK AndAlso top.AcceptButton IsNot Nothing Then
                    top.AcceptButton.PerformClick()
                Else
                    top.DialogResult = reply
                End If
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return captions
    End Function

    ''' <summary>
    ''' Runs a test body on a thread of its own. Under Mono, Application.Exit posts a quit message to
    ''' the thread that opened the first window, and the next dialog opened there closes at once;
    ''' when every test opens its windows on a thread that ends with it, no later test gets it.
    ''' </summary>
    Sub OnOwnThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Picks a file in the dialog that a button or menu item opens.</summary>
    Sub Pick(dialog As FileDialog, file As String, click As Action)
        dialog.FileName = file
        Answer(click, DialogResult.OK)
    End Sub
End Module
