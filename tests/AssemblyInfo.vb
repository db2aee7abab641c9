' The wizard's tests drive one WinForms message loop and share SqlHelper's settings: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
