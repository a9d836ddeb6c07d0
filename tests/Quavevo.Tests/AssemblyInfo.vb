' Forms and message boxes share one UI thread: test classes run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
