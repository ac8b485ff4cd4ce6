' The forms under test share one WinForms message loop, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
