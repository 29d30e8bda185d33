' The tests share one deck (TMD.Instance), its disc file and the windows: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module ProgramStrings
    Private hooked As Boolean

    ''' <summary>
    ''' The tests run in the runner's app domain (xunit.runner.json), where the entry assembly is the
    ''' runner: the program's resource managers, which ask the entry assembly, find its strings
    ''' through this.
    ''' </summary>
    Sub Hook()
        If hooked Then Return
        hooked = True
        AddHandler AppDomain.CurrentDomain.ResourceResolve, Function(s, e) GetType(nmdGuiNG.winNMD.FormMain).Assembly
    End Sub
End Module
