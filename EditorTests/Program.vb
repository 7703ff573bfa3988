''' <summary>
''' The test program's entry point, as xunit generates it, with one addition: the runner finishes
''' work of its own on the thread pool after it returns, and Mono 6.8 aborts with a native crash
''' when the process exits while that work creates a timer. The program waits for it to end.
''' </summary>
Friend Module Program

    Function Main(ByVal args As String()) As Integer
        Dim result = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Threading.Thread.Sleep(1000)
        Return result
    End Function

End Module
