' The program keeps its race state in module variables: its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
