' The program keeps process-wide settings (My.Settings, the settings database in the base folder), so its tests run
' one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
