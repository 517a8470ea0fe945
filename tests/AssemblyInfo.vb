' The tests share process-wide state (the configuration system, the AppDomain's loaded
' assemblies, static caches, loopback servers), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
