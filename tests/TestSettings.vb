' The forms under test share Mono's one Windows Forms driver, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
