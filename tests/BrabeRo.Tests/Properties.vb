' The program runs as its own process and holds the screen's focus for its message boxes, so the
' runs go one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
