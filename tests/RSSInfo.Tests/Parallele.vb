' The tests share the working folder and the program's module variables.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
