' One program runs at a time, so the test collections run one after the other.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
