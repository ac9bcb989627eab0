' The forms share one display and one working directory, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
