''' <summary>
''' The test program's own entry point: the in-process runner, then an immediate exit with its
''' result. Mono 6.8 sometimes aborts while it finalizes the Windows Forms fonts at shutdown
''' (libgdiplus), after every test has run and the summary is printed; leaving at once keeps that
''' teardown out of the result.
''' </summary>
Friend Module ТочкаВхода
    <Runtime.InteropServices.DllImport("libc")>
    Private Sub _exit(ByVal код As Integer)
    End Sub

    Function Main(ByVal args As String()) As Integer
        Dim код As Integer = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Console.Out.Flush()
        Console.Error.Flush()
        _exit(код)
        Return код
    End Function
End Module
