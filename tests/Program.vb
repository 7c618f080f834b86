''' <summary>
''' Starts the test run as xUnit's generated start does, without the watchdog that its Run queues on the
''' thread pool as it ends: under Mono 6.8 that work item can start its timer as the runtime shuts down,
''' and Mono then aborts the process after every test has passed.
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        Using runner As New Xunit.Runner.InProc.SystemConsole.ConsoleRunner(args)
            Return runner.EntryPoint().GetAwaiter().GetResult()
        End Using
    End Function
End Module
