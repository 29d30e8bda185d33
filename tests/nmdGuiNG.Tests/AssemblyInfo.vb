' The tests share one deck (TMD.Instance), its disc file and the windows: they run one at a time.
' They run in the runner's own app domain (xunit.runner.json), where the entry assembly is the runner:
' the tests point the program's shared resource managers at nmdGuiNG.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
