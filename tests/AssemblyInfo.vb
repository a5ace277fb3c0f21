' The program keeps its data in module globals (Blgdata, Pile, PIR_PATH), as it does when it runs: the tests
' share them, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
