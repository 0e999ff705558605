Imports Xunit.Runner.InProc.SystemConsole

Module Program
    ' ConsoleRunner.Run leaves a watchdog timer starting as Main returns; Mono 6.8 aborts it and exits with 1.
    Function Main(ByVal args As String()) As Integer
        Using runner As New ConsoleRunner(args)
            Return runner.EntryPoint().GetAwaiter().GetResult()
        End Using
    End Function
End Module
