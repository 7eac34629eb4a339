' Two forms on two threads crash Mono, so the tests never run in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
