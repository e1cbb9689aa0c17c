' The program keeps its state in module variables and default form instances: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
