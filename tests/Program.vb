' Entry point of the test exe in place of xunit's generated one: it runs the same in-process console
' runner, then leaves through Environment.Exit. On a plain return Mono 6.8 aborts the background
' threads, and an abort that lands while its timer thread sorts ends a passed run with an unhandled
' InvalidOperationException (mono/mono#15418); Environment.Exit suspends them instead.
Module Program
    Sub Main(args As String())
        Environment.Exit(Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult())
    End Sub
End Module
