' The screens are the program's shared default instances, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
