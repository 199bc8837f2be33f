' Every part keeps its state in shared fields of NorleNix.Common, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
