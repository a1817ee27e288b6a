' Windows Forms tests share one display and its keyboard focus, so test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
