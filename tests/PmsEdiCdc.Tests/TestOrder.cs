// The jobs work in the process's working folder and on files beside the program: tests run one at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
