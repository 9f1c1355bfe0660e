' WinForms tests share one UI state and one database session: they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
