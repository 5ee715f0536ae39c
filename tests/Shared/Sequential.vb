' The forms share the session's globals and Mono's one display connection: tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
