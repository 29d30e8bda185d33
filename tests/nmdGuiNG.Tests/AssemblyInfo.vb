' The tests share one deck (TMD.Instance), its disc file and the windows: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
