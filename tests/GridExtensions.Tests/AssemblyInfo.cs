// Windows Forms controls under Mono are kept to one test at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
