' The tests share one display and the program's settings, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
