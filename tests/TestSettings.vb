' The app's tests share the forms' default instances and My.Settings: run them one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
