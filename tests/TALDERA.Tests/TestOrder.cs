// The form and its data are process-wide (global): tests run one at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
