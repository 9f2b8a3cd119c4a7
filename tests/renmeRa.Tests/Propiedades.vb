' The screens share one message loop and one SQL Server stand-in, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
