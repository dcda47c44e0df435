' One window at a time: the program keeps its state in modules.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
