''' <summary>
''' Drives modal forms from a test: a timer in the modal loop finds the form that opened and handles it.
''' </summary>
Module Ui

    ''' <summary>
    ''' Runs action, which opens a form of type T; handle (by default Close) is applied to that form.
    ''' Returns the form, or Nothing when none opened.
    ''' </summary>
    Function WhenOpened(Of T As Form)(action As Action, Optional handle As Action(Of T) = Nothing) As T
        Dim found As T = Nothing
        Dim finished = False
        Dim timer As New Timer With {.Interval = 50}
        ' A tick still queued once the action is over must not touch the forms of a later test.
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing OrElse found IsNot Nothing OrElse finished Then Return
                                   timer.Stop()
                                   found = f
                                   If handle Is Nothing Then f.Close() Else handle(f)
                               End Sub
        timer.Start()
        action()
        finished = True
        timer.Dispose()
        Return found
    End Function

    ''' <summary>
    ''' Runs the posts of awaits in PumpUntil, on the test's thread, as the program's window thread does.
    ''' </summary>
    Class PumpContext
        Inherits Threading.SynchronizationContext
        Public ReadOnly Posts As New Concurrent.ConcurrentQueue(Of Action)

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Posts.Enqueue(Sub() d(state))
        End Sub
    End Class

    Sub PumpUntil(condition As Func(Of Boolean))
        Dim context = TryCast(Threading.SynchronizationContext.Current, PumpContext)
        Dim deadline = Date.Now.AddSeconds(20)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Dim post As Action = Nothing
            Do While context IsNot Nothing AndAlso context.Posts.TryDequeue(post)
                post()
            Loop
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Gives the program a new settings file, as its start does with its own.
    ''' </summary>
    Function UseNewSettingsFile() As String
        Dim file = Path.Combine(NewFolder(), "Settings.ini")
        DuplicateFinder.Setting = New Configuration.SettingsStore
        DuplicateFinder.Setting.Load(file)
        Return file
    End Function

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module
