''' <summary>
''' The test program's start. As xunit's runner returns, it queues a check for threads left
''' running; Mono, shutting down while that check is starting, at times aborts it and crashes. A
''' short wait lets the check start first.
''' </summary>
Friend Module Program
    Function Main(ByVal args() As String) As Integer
        Dim result As Integer = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Threading.Thread.Sleep(500)
        Return result
    End Function
End Module
