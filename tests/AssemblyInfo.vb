' The programs' windows share one X11 connection, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
