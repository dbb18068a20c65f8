' The tests share the program's module state (Programm, Sp, the registry, the CAD stand-in's
' drawing): they run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
