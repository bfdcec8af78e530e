' Stand-in for the host programs that this machine lacks and the program only starts: the build
' copies it as RunDll32.exe and ipconfig (Windows) and as MzUltimateToolsUpdater.exe (the updater,
' another program). It reports what it was asked to do and exits.
Module Reporter
    Sub Main(ByVal args As String())
        Console.WriteLine(IO.Path.GetFileName(Environment.GetCommandLineArgs()(0)) & " " & String.Join(" ", args))
    End Sub
End Module
