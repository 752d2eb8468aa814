' The tests drive one program's windows and its shared state (the signed-in user, the server stand-in):
' they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("ObreRo.Tests.ByNameOrderer", "ObreRo.Tests")>
<Assembly: TestCaseOrderer("ObreRo.Tests.ByNameOrderer", "ObreRo.Tests")>
