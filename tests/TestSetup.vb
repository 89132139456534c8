Imports Xunit

' The data server stand-in and the program's globals are shared: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
