' The site keeps the logged-in user in a shared module variable, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
