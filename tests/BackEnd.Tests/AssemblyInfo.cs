// The operations share one static stand-in database: the tests run one at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
