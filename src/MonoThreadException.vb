''' <summary>
''' What .NET Framework's Windows Forms do by default with an exception a handler does not catch:
''' show it in a ThreadExceptionDialog, go on with Continue (Ignore here) and quit with Quit (Abort).
''' Mono's default without a ThreadException handler prints it and ends the application, as Mono
''' counts no program as interactive outside Windows (Environment.UserInteractive is False).
''' </summary>
Public Module MonoThreadException

    ''' <summary>Handles Application.ThreadException, which Sub main joins before the log-in opens.</summary>
    Public Sub ShowDialog(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then End
    End Sub
End Module
