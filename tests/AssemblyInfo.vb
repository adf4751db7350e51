' The forms share the program's module state (g_frmMain, the item collections), so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
