' The program's state lives in shared fields (Sistema) and its windows share one message loop,
' so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
