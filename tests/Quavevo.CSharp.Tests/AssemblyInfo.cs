// Forms share one UI thread: test classes run one after another.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
