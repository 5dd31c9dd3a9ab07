' The screens and the business object share one configuration file and message boxes: tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
